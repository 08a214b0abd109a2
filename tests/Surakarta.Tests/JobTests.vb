Imports System.ComponentModel

''' <summary>
''' One test a job of the program, each through the handler or routine that the user's action reaches.
''' </summary>
<Collection("Board")>
Public Class JobTests

    ''' <summary>
    ''' A left press with one click at (5,5). It is Shared and ReadOnly so that every test can pass
    ''' the same arguments to the hint handlers' MouseDown and MouseUp.
    ''' </summary>
    Private Shared ReadOnly LeftButton As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)

    Private Shared Function Rows(Table As String, GameId As Integer) As Integer
        Return CInt(Scalar("select count(*) from " & Table & " where " & If(Table = "SaveGames", "ID", "GME_ID") & " = @p0", GameId))
    End Function

    <Fact>
    Public Sub Start_OpensTheBoardWithPlayersPawnsAndNeighbours()
        ' Calls the application's protected OnCreateMainForm by reflection on the board's thread,
        ' where Frm was taken. The assert then checks that startup hands back that same default
        ' MainFrm, not a second one.
        Run(Sub()
                Dim Program As New Surakarta.My.MyApplication()
                Dim Hidden = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
                Program.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(Program, Nothing)
                Assert.Same(Frm, Program.GetType().GetProperty("MainForm", Hidden).GetValue(Program))
                Assert.True(Frm.Visible)
                ' The counts and places checked here come from the start-up routines: 36 Buren,
                ' pawn 23 based on pb_F6, the second seat human, and the hint box following the
                ' stored Hint setting of "1".
                Assert.Equal(36, Buren.Count)
                Assert.Same(Frm.pb_F6, Pawns(23).MyBaseLocation)
                Assert.Equal(HumanOpponent, PlayerSequence(1).myTypeOfPlayer)
                Assert.Equal(Surakarta.My.MySettings.Default.Hint = "1", Frm.chk_hint.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub ThrowTheDice_HigherTotalStartsAndTheComputerThrowsByItself()
        ' Seat 1 is made the computer and SetUpNewGame starts from Idle, so the game waits for the
        ' first seat to throw.
        Run(Sub()
                Initplayers()
                PlayerSequence(1).myTypeOfPlayer = ComputerOpponent
                GameStage = "Idle"
                SetUpNewGame()
                Assert.Equal("Player1 throw the dice.", Art.txt_info.Text)
            End Sub)
        ' Each round clears the info line and clicks the dice once, and the computer seat throws
        ' by itself. A tie clears the totals and asks again, so up to ten rounds are tried until
        ' the stage turns Running.
        For Throws = 1 To 10
            Run(Sub()
                    Art.txt_info.Text = ""
                    Raise(Art.pb_cast, "Click", EventArgs.Empty)
                End Sub)
            WaitFor(Function() GameStage = "Running" OrElse Art.txt_info.Text.StartsWith("Both players threw"))
            If GameStage = "Running" Then Exit For
        Next
        Run(Sub()
                ' By the time this runs the computer may already have started and moved, passing
                ' the turn. So the starter is read from the first history entry when there is one,
                ' and otherwise from CurrentPlayer.
                Dim Starter = If(MoveHistory Is Nothing, CurrentPlayer, MoveHistory(0).PlayerInx)
                Assert.True(PlayerSequence(Starter).DobbelstenenTotaal > PlayerSequence(1 - Starter).DobbelstenenTotaal)
            End Sub)
    End Sub

    <Fact>
    Public Sub StepAPawn_MovesItAndPassesTheTurn()
        Run(Sub()
                ' With no Placed entries the full start layout stands. Dropping E1 on D1 moves
                ' pawn 12, and D1's Tag takes the pawn's base name "pb_E1" while E1's Tag empties.
                ' The move is listed as move 1 and the turn passes to seat 1.
                Position(HumanOpponent, HumanOpponent)
                Drop("pb_E1", "pb_D1")
                Assert.Equal("pb_E1", Frm.pb_D1.Tag)
                Assert.Equal("", Frm.pb_E1.Tag)
                Assert.Same(Frm.pb_D1, Pawns(12).MyCurrentLocation)
                Assert.Equal("Move 1 - E1 to D1", Frm.green_moves.Text)
                Assert.Equal(1, CurrentPlayer)
            End Sub)
    End Sub

    <Fact>
    Public Sub Capture_TravelsTheLoopAndSendsTheVictimToTheWasteBin()
        Run(Sub()
                ' Only green pawn 12 on B2 and yellow pawns 0 on E2 and 1 on A6 stand, so the drop
                ' from B2 on E2 is a capture along a loop. The victim goes to WasteBin, E2's Tag
                ' becomes the winner's base name, and the latest KilledPawns and MoveHistory
                ' entries record it.
                Position(HumanOpponent, HumanOpponent, "12:pb_B2", "0:pb_E2", "1:pb_A6")
                Drop("pb_B2", "pb_E2")
                Assert.Same(Frm.WasteBin, Pawns(0).MyCurrentLocation)
                Assert.Same(Frm.pb_E2, Pawns(12).MyCurrentLocation)
                Assert.Equal("pb_E1", Frm.pb_E2.Tag)
                Assert.Equal(0, KilledPawns(KilledPawnInx).PawnInx)
                Assert.Equal(1, MoveHistory(MoveHistoryInx).KillCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub ComputerOpponent_PlaysItsCaptureAfterTheHumanMoves()
        Run(Sub()
                ' Seat 1 is the computer. After the human's step F1 to F2, the computer's reply is
                ' played before Drop returns: pawn 0 takes pawn 13 on E2 from B2, it is listed
                ' under yellow, and the turn is back with seat 0.
                Position(HumanOpponent, ComputerOpponent, "12:pb_F1", "13:pb_E2", "0:pb_B2")
                Drop("pb_F1", "pb_F2")
                Assert.Same(Frm.WasteBin, Pawns(13).MyCurrentLocation)
                Assert.Same(Frm.pb_E2, Pawns(0).MyCurrentLocation)
                Assert.Equal("Move 1 - B2 to E2", Frm.yellow_moves.Text)
                Assert.Equal(0, CurrentPlayer)
            End Sub)
    End Sub

    <Fact>
    Public Sub Hints_MarkDestinationsAndTheChoiceIsSavedAtClose()
        Dim Settings = Surakarta.My.MySettings.Default
        Run(Sub()
                Position(HumanOpponent, HumanOpponent)
                ' With hints on, a left press on E1 paints the pointer image on its destination
                ' D1, and the release clears it again.
                Frm.chk_hint.Checked = True
                Raise(Frm.pb_E1, "MouseDown", LeftButton)
                Assert.Same(Art.pb_pointer.Image, Frm.pb_D1.Image)
                Raise(Frm.pb_E1, "MouseUp", LeftButton)
                Assert.Null(Frm.pb_D1.Image)
                ' Raising Closing stores the hint choice. Setting Hint to "0" in memory and then
                ' calling Reload reads back the stored "1", which shows the choice was saved.
                Raise(Frm, "Closing", New CancelEventArgs())
                Settings.Hint = "0"
                Settings.Reload()
                Assert.Equal("1", Settings.Hint)
                ' Closes again with the box unchecked, so the stored choice does not stay at
                ' checked for the tests that follow.
                Frm.chk_hint.Checked = False
                Raise(Frm, "Closing", New CancelEventArgs())
            End Sub)
    End Sub

    <Fact>
    Public Sub OfferADraw_AcceptedEndsTheGameDeniedGoesOn()
        Run(Sub()
                Position(HumanOpponent, HumanOpponent)
                Frm.txt_info.Text = ""
                ' The answers go in order: "No" to the draw offer, then "OK" to the box that
                ' follows. The info line stays empty because the game goes on.
                Raise(Frm.draw, "Click", EventArgs.Empty)
                Assert.Equal("", Frm.txt_info.Text)
            End Sub, Press("No"), Press("OK"))
        ' Messages(0) is the offer's own question, so the denial is the second box answered.
        Assert.Equal("Draw has been denied, the Game continues.", Messages(1))
        Run(Sub()
                ' This time "Yes" accepts: the info line reports the draw and the current-player
                ' picture turns grey.
                Raise(Frm.draw, "Click", EventArgs.Empty)
                Assert.Equal("Game ended in draw.", Frm.txt_info.Text)
                Assert.Same(Art.pb_grey_75.Image, Frm.pctCurrPlayer.Image)
            End Sub, Press("Yes"))
    End Sub


    <Fact>
    Public Sub Surrender_NamesTheOtherPlayerTheWinner()
        Run(Sub()
                Position(HumanOpponent, HumanOpponent)
                ' Seat 0 surrenders and confirms with "Yes", which names Player2 the winner and
                ' shows the crown.
                Raise(Frm.yield, "Click", EventArgs.Empty)
                Assert.Equal("Player1 has surrendered." & vbCrLf & "Player2 has won.", Frm.txt_info.Text)
                Assert.True(Frm.crown.Visible)
            End Sub, Press("Yes"))
    End Sub

    <Fact>
    Public Sub GameEnd_DeclaresTheOtherSideTheWinnerWhenASideCannotMove()
        Run(Sub()
                ' Green pawns 13, 14 and 15 fill A2, B1 and B2 around yellow pawn 0 on A1. After
                ' green's step F6 to F5, yellow has no playable piece, so the winner is declared
                ' in a box answered "OK" and the stage returns to Idle.
                Position(HumanOpponent, HumanOpponent, "12:pb_F6", "13:pb_A2", "14:pb_B1", "15:pb_B2", "0:pb_A1")
                Drop("pb_F6", "pb_F5")
                Assert.True(Frm.crown.Visible)
                Assert.Equal("Idle", GameStage)
            End Sub, Press("OK"))
        Assert.Equal("Player2 has no more playable pieces." & vbNewLine & "Player1 wins the game.", Messages(0))
    End Sub

    <Fact>
    Public Sub Autoplay_ComputersPlayOnUntilAClickStopsTheGame()
        ' Both seats are computers, so once the dice are thrown the game plays itself.
        Run(Sub()
                Initplayers()
                PlayerSequence(0).myTypeOfPlayer = ComputerOpponent
                PlayerSequence(1).myTypeOfPlayer = ComputerOpponent
                GameStage = "Idle"
                SetUpNewGame()
            End Sub)
        ' Idle is False because the computers keep play going through DoEvents, so the program
        ' would never be idle before they stop. The wait ends once the history index has reached
        ' 1.
        WaitFor(Function() MoveHistoryInx >= 1, Idle:=False)
        ' Interrupt acts at once in the middle of play, as a user's click would. Run would wait
        ' for play to end first. The autoplay button is shown while computers play, and its click
        ' breaks the game off.
        Interrupt(Sub()
                      Assert.True(Frm.autoplay.Visible)
                      Raise(Frm.autoplay, "Click", EventArgs.Empty)
                  End Sub)
        WaitFor(Function() Frm.txt_info.Text = "Game broken off by user...")
        ' Records the history index after the break, waits a second and checks that no further
        ' move was played.
        Dim Moves = MoveHistoryInx
        Threading.Thread.Sleep(1000)
        Run(Sub() Assert.Equal(Moves, MoveHistoryInx))
    End Sub

    <Fact>
    Public Sub SaveGame_WritesTheGameUnderTheNextId()
        Dim Ids As New List(Of Integer)
        ' SaveAs answers the save dialog and adds the id it shows to Ids, which is read once Run
        ' is over.
        Run(Sub()
                Position(HumanOpponent, HumanOpponent)
                Drop("pb_E1", "pb_D1")
                Frm.SaveCurrentGameToolStripMenuItem.PerformClick()
            End Sub, SaveAs("after one move", Ids))
        Dim Id = Ids(0)
        ' One move by two players gives one SaveGames row, 2 Player rows, 24 Pawns rows and 1
        ' MoveHistory row under the id.
        Assert.Equal(1, Rows("SaveGames", Id))
        Assert.Equal(2, Rows("Player", Id))
        Assert.Equal(24, Rows("Pawns", Id))
        Assert.Equal(1, Rows("MoveHistory", Id))

        ' A first step that fails, on an id that a save already holds, leaves the dialog closable and
        ' that save in place.
        Dim Taken = CInt(Scalar("select ifnull(max(NEXTVAL), 0) + 1 from GME_SEQ1"))
        ' Taken is the id the next save dialog will offer: one above the highest NEXTVAL, as the
        ' GameSequence test in RulesTests shows for 4100 giving 4101. A row put there first makes
        ' the dialog's first insert fail.
        Scalar("insert into SaveGames (ID, TIMESTAMP, DESCRIPTION) values (@p0, '2026-01-01 00:00:00', 'already there')", Taken)
        Dim Closable As Boolean
        ' Answers go in turn to the save dialog and then to two message boxes. The second box is
        ' the one checked below.
        Run(Sub() Frm.SaveCurrentGameToolStripMenuItem.PerformClick(),
            Sub(Dialog)
                Dim Save = DirectCast(Dialog, SaveGame)
                Save.txt_description.Text = "over a save already there"
                Save.btn_save.PerformClick()
                ' Read right after the failed save, before Cancel, so it reflects the dialog as
                ' the failure left it.
                Closable = Save.btn_exit.Enabled AndAlso Save.btn_cancel.Enabled
                Save.btn_cancel.PerformClick()
                ' Where Cancel cannot be pressed, the dialog is closed as Cancel would close it.
                If Save.Visible Then Save.txt_description.Text = "" : Save.Close()
            End Sub, Press("OK"), Press("OK"))
        Assert.True(Closable)
        Assert.Equal("Could not save Meta Game Data", Messages(1))
        ' The earlier row keeps its description, so the failed save overwrote nothing.
        Assert.Equal("already there", Scalar("select DESCRIPTION from SaveGames where ID = @p0", Taken))
    End Sub

    <Fact>
    Public Sub CellInformation_ShowsThePawnAndItsRoutes()
        Run(Sub()
                Position(HumanOpponent, HumanOpponent)
                ' A right-button press shows the cell's details in a box. In the start layout the
                ' free Buren of E2 are D1, D2 and D3.
                Raise(Frm.pb_E2, "MouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
            End Sub, Press("OK"))
        Assert.Contains("Location Clicked :pb_E2", Messages(0))
        Assert.Contains("Destinations : pb_D1,pb_D2,pb_D3", Messages(0))
    End Sub

    <Fact>
    Public Sub Exit_AsksToConfirmWhileAGameRuns()
        Run(Sub()
                Position(HumanOpponent, HumanOpponent)
                ' With a game running, Exit asks for confirmation, and "Cancel" leaves the stage
                ' at Running.
                Frm.ExitGameToolStripMenuItem.PerformClick()
                Assert.Equal("Running", GameStage)
            End Sub, Press("Cancel"))
        Assert.Equal(" Please confirm to Stop and Exit this game.", Messages(0))
    End Sub
    <Fact>
    Public Sub NewGame_CancelKeepsTheBoardOkSetsThePlayersAndResets()
        ' "Yes" to leaving the game, then "Cancel" on the players dialog: the board keeps pawn 12
        ' on D1.
        Run(Sub()
                Position(HumanOpponent, HumanOpponent)
                Drop("pb_E1", "pb_D1")
                Raise(Frm.new_game, "Click", EventArgs.Empty)
                Assert.Same(Frm.pb_D1, Pawns(12).MyCurrentLocation)
            End Sub, Press("Yes"), Press("Cancel"))
        ' The second pass fills the players dialog. The first player chooses Yellow and the second
        ' is a computer.
        Run(Sub() Raise(Frm.new_game, "Click", EventArgs.Empty),
            Press("Yes"),
            Sub(Dialog)
                Dim Choose = DirectCast(Dialog, ChoosePlayers)
                Choose.txt_player1.Text = "Ann"
                Choose.cmb_color1.SelectedItem = "Yellow"
                Choose.txt_player2.Text = "Hal"
                Choose.cmb_type2.SelectedItem = ComputerOpponent
                Choose.btn_ok.PerformClick()
            End Sub)
        Run(Sub()
                ' Seat 1 ends up with Green, the colour seat 0 did not take. The board is reset,
                ' so E1 holds its own pawn again and D1 is empty, and the first player's name is
                ' asked to throw.
                Assert.Equal("Yellow", PlayerSequence(0).myColor)
                Assert.Equal("Green", PlayerSequence(1).myColor)
                Assert.Equal(ComputerOpponent, PlayerSequence(1).myTypeOfPlayer)
                Assert.Equal("pb_E1", Frm.pb_E1.Tag)
                Assert.Equal("", Frm.pb_D1.Tag)
                Assert.Equal("Ann throw the dice.", Art.txt_info.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub MoveList_PlaysTheChosenMoveAndCancelPlaysNone()
        Dim Listed As Integer
        Run(Sub()
                Position(HumanOpponent, HumanOpponent)
                ' "Cancel" on the move list plays nothing, so MoveHistory stays Nothing.
                Raise(Frm.move_options, "Click", EventArgs.Empty)
                Assert.Null(MoveHistory)
            End Sub, Press("Cancel"))
        Dim Chosen As PossibleMovesRecord = Nothing
        Run(Sub()
                ' The move is read before the click because playing it recomputes PossibleMoves
                ' for the next player.
                Chosen = PossibleMoves(2)
                Raise(Frm.move_options, "Click", EventArgs.Empty)
                ' The list has one row per possible move, and row 2 plays PossibleMoves(2), as the
                ' check that follows shows. After the move, MoveIndex is back at -1.
                Assert.Equal(PossibleMoves.Length, Listed)
            End Sub,
            Sub(Dialog)
                Dim Moves = DirectCast(Dialog, MovesFrm)
                Listed = Moves.lst_moves.Items.Count
                Moves.lst_moves.SelectedIndex = 2
                Moves.btn_ok.PerformClick()
            End Sub)
        Run(Sub()
                Assert.Same(Chosen.Destination, Pawns(Chosen.PawnID).MyCurrentLocation)
                Assert.Equal(1, CurrentPlayer)
                Assert.Equal(-1, MoveIndex)
            End Sub)
        ' With no moves to list, an earlier choice left in MoveIndex plays nothing.
        Run(Sub()
                ' PossibleMoves is emptied while MoveIndex is left at 0. The list then only
                ' reports "No Available Moves", and MoveIndex returns to -1.
                PossibleMoves = Nothing
                MoveIndex = 0
                Raise(Frm.move_options, "Click", EventArgs.Empty)
                Assert.Equal(-1, MoveIndex)
            End Sub, Press("OK"))
        Assert.Equal("No Available Moves", Messages(0))
    End Sub

    <Fact>
    Public Sub AboutFinkel_OpensItsDialog()
        Dim Shown As Form = Nothing
        ' Keeps the form the menu item opens so its type can be checked after Run, and closes it
        ' with "OK".
        Run(Sub() Frm.AboutProfessorIrvingFinkelToolStripMenuItem.PerformClick(), Sub(Dialog)
                                                             Shown = Dialog
                                                             Press("OK")(Dialog)
                                                         End Sub)
        Assert.IsType(Of Finkel)(Shown)
    End Sub

    <Fact>
    Public Sub AboutSurakarta_OpensItsDialog()
        Dim Shown As Form = Nothing
        Run(Sub() Frm.AboutSurakartaToolStripMenuItem.PerformClick(), Sub(Dialog)
                                                                                    Shown = Dialog
                                                                                    Press("OK")(Dialog)
                                                                                End Sub)
        Assert.IsType(Of frmAbout)(Shown)
    End Sub

    ''' <summary>An answer that saves the game under Description and notes its id.</summary>
    Private Shared Function SaveAs(Description As String, Ids As List(Of Integer)) As Action(Of Form)
        ' The id is read from the dialog before saving so the test can find the rows afterwards.
        ' Exit closes the dialog once the save is done.
        Return Sub(Dialog)
                   Dim Save = DirectCast(Dialog, SaveGame)
                   Ids.Add(CInt(Save.txt_game_id.Text))
                   Save.txt_description.Text = Description
                   Save.btn_save.PerformClick()
                   Save.btn_exit.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub Undo_TakesBackACaptureAndTheMovesAfterIt()
        Run(Sub()
                ' Three moves are played: the capture, yellow's step A6 to A5 and green's E2 to
                ' E3. With three rows listed, rolling back from row 2 takes back all three.
                Position(HumanOpponent, HumanOpponent, "12:pb_B2", "0:pb_E2", "1:pb_A6")
                Drop("pb_B2", "pb_E2")
                Drop("pb_A6", "pb_A5")
                Drop("pb_E2", "pb_E3")
                Raise(Frm.undo, "Click", EventArgs.Empty)
            End Sub, RollBackFrom(2))
        Run(Sub()
                ' The capture is undone too: pawn 0 is back on E2 with its base name "pb_A1" as
                ' the cell's Tag, and history, kills and turn are back to the start.
                Assert.Same(Frm.pb_B2, Pawns(12).MyCurrentLocation)
                Assert.Same(Frm.pb_E2, Pawns(0).MyCurrentLocation)
                Assert.Equal("pb_A1", Frm.pb_E2.Tag)
                Assert.Same(Frm.pb_A6, Pawns(1).MyCurrentLocation)
                Assert.Null(MoveHistory)
                Assert.Null(KilledPawns)
                Assert.Equal(0, CurrentPlayer)
                Assert.Equal("", Frm.green_moves.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub LoadGame_ListsNewestFirstAndPutsTheOlderSaveBack()
        Dim Ids As New List(Of Integer)
        ' The first save holds green's move and the second adds yellow's. A third move is played
        ' unsaved, and "Yes" lets the load replace the game.
        Run(Sub()
                Position(HumanOpponent, HumanOpponent)
                Drop("pb_E1", "pb_D1")
                Frm.SaveCurrentGameToolStripMenuItem.PerformClick()
            End Sub, SaveAs("green moved", Ids))
        Run(Sub()
                Drop("pb_B1", "pb_C1")
                Frm.SaveCurrentGameToolStripMenuItem.PerformClick()
            End Sub, SaveAs("yellow moved", Ids))
        Dim Listed As New List(Of String)
        Run(Sub()
                Drop("pb_E2", "pb_D2")
                Frm.LoadPreviousGameToolStripMenuItem.PerformClick()
            End Sub, Press("Yes"),
            Sub(Dialog)
                Dim Load = DirectCast(Dialog, Restoregame)
                ' Rows are listed newest first, so row 1 is the older save, "green moved".
                Listed.Add(Load.lv.Items(0).Text)
                Listed.Add(Load.lv.Items(1).Text)
                Choose(Load.lv, 1)
                Load.btn_restore.PerformClick()
            End Sub)
        Assert.Equal({CStr(Ids(1)), CStr(Ids(0))}, Listed)
        Run(Sub()
                ' The restored board is the older save's: pawn 12 on D1, yellow's later step and
                ' the unsaved move are undone, it is seat 1's turn, and only one history entry
                ' remains.
                Assert.Same(Frm.pb_D1, Pawns(12).MyCurrentLocation)
                Assert.Equal("pb_E1", Frm.pb_D1.Tag)
                Assert.Same(Frm.pb_B1, Pawns(6).MyCurrentLocation)
                Assert.Same(Frm.pb_E2, Pawns(13).MyCurrentLocation)
                Assert.Equal("", Frm.pb_D2.Tag)
                Assert.Equal(1, CurrentPlayer)
                Assert.Equal(0, MoveHistoryInx)
                Assert.Equal("Move 1 - E1 to D1", Frm.green_moves.Text)
                Assert.Equal("", Frm.yellow_moves.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub RemoveSavedGame_DeletesItFromEveryTable()
        Dim Ids As New List(Of Integer)
        Run(Sub()
                ' A capture is made before saving so the save also writes a KilledPawns row.
                Position(HumanOpponent, HumanOpponent, "12:pb_B2", "0:pb_E2", "1:pb_A6")
                Drop("pb_B2", "pb_E2")
                Frm.SaveCurrentGameToolStripMenuItem.PerformClick()
            End Sub, SaveAs("to remove", Ids))
        Dim Left As New List(Of String)
        Run(Sub() Frm.RemoveSavedGameToolStripMenuItem.PerformClick(),
            Sub(Dialog)
                Dim Remove = DirectCast(Dialog, RemoveSaveGames)
                ' The test takes row 0 to be the save just made. After Remove, the ids still
                ' listed are gathered before Exit.
                Choose(Remove.lv, 0)
                Remove.btn_remove.PerformClick()
                Left.AddRange(Remove.lv.Items.Cast(Of ListViewItem).Select(Function(Item) Item.Text))
                Remove.btn_exit.PerformClick()
            End Sub)
        Assert.DoesNotContain(CStr(Ids(0)), Left)
        For Each Table In {"SaveGames", "Player", "Pawns", "MoveHistory", "KilledPawns"}
            Assert.Equal(0, Rows(Table, Ids(0)))
        Next
    End Sub

    <Fact>
    Public Sub GameRules_HandsRulesChmFromTheProgramsFolderToTheHelpViewer()
        Dim Folder As String = Nothing
        ' Recorder writes a shell script called viewer that only notes its arguments. The test
        ' relies on the help call starting the program named by MONO_HELP_VIEWER.
        Dim Notes = Recorder("viewer", Folder)
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", IO.Path.Combine(Folder, "viewer"))
        Run(Sub() Frm.GameRulesToolStripMenuItem.PerformClick())
        ' The viewer is started outside the board's thread, so the test waits until the notes file
        ' exists.
        WaitFor(Function() IO.File.Exists(Notes))
        Dim Given = IO.File.ReadAllText(Notes).Trim()
        Assert.EndsWith("Rules.chm", Given)
        Assert.True(IO.File.Exists(Given))
    End Sub

    <Fact>
    Public Sub GamePdf_OpensInTheViewerAndIsMissedWithoutTheFile()
        Dim Folder As String = Nothing
        ' The recorder named xdg-open is put first on PATH, so the program's opening of the PDF
        ' reaches it. The colon is the Unix PATH separator.
        Dim Notes = Recorder("xdg-open", Folder)
        Dim Paths = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Folder & ":" & Paths)
        Try
            Run(Sub() Frm.ProfessorFinkelsSurakartaGameToolStripMenuItem.PerformClick())
            WaitFor(Function() IO.File.Exists(Notes))
            Assert.True(IO.File.Exists(IO.File.ReadAllText(Notes).Trim()))
            ' With the PDF moved away, the same menu item reports in a box that it is missing.
            IO.File.Move("Surakarta.pdf", "Surakarta.pdf.away")
            Run(Sub() Frm.ProfessorFinkelsSurakartaGameToolStripMenuItem.PerformClick(), Press("OK"))
            Assert.Equal("PDF file not found", Messages(0))
        Finally
            ' Puts back PATH and the PDF, whatever failed, so later tests find them.
            Environment.SetEnvironmentVariable("PATH", Paths)
            If IO.File.Exists("Surakarta.pdf.away") Then IO.File.Move("Surakarta.pdf.away", "Surakarta.pdf")
        End Try
    End Sub
End Class
