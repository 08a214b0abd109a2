' Routes every event of the board squares to shared DoBoard* handlers, and handles the menu and
' toolbar commands that start, save, restore, undo, stop and exit a game or open help documents.
' Game state is shared through form-level fields: GameStage ("Running" or "Idle") gates most
' commands, and CancelWasPressed is set by modal dialogs and reset here after each one returns.
' Each square's handlers cast the sender to its PictureBox and pass it, with the dragged source
' square where there is one, to the common board logic. The move-options button feeds a move
' chosen from PossibleMoves back through the same drop handler that a manual drag uses.
Imports System.IO
Imports System.ComponentModel

Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaving square A1 with the mouse is handled by the shared routine, so every square reacts in
    ''' the same way.
    ''' </summary>
    Private Sub pb_A1MouseLeave(sender As Object, e As System.EventArgs) Handles pb_A1.MouseLeave

        DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_A1_DragLeave(sender As Object, e As System.EventArgs) Handles pb_A1.DragLeave
        ' The control itself is passed as the target rather than a cast sender; both are the same
        ' object because this handler is bound only to pb_A1.
        DoBoardDragLeave(sender, e, pb_A1)
    End Sub

    ''' <summary>
    ''' Mouse-up on A2 goes to the shared handler, which receives the square through sender.
    ''' </summary>
    Private Sub pb_A2_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_A2.MouseUp

        DoBoardMouseUp(sender, e)

    End Sub

    Private Sub pb_A2_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_A2.DragEnter
        ' DirectCast would throw InvalidCastException for a non-PictureBox sender; the Handles
        ' clause binds this handler only to pb_A2.
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub
    Private Sub pb_A2_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_A2.DragDrop
        ' The drag payload carries the square the drag started from, stored under the PictureBox
        ' type. If the data holds no PictureBox, GetData returns Nothing and SourceSquare is
        ' passed on as Nothing.
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)

        ' sender and DropTarget refer to the same square; both are forwarded because the shared
        ' handler takes them separately.
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub
    Private Sub pb_A2_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_A2.MouseMove

        ' Mouse movement over A2 is forwarded unchanged, so drags starting here follow the same
        ' rules as on any other square.
        DoBoardMouseMove(sender, e)

    End Sub
    Private Sub pb_A2_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_A2.MouseDown

        ' Pressing the mouse on A2 is handled centrally, like every other square.
        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_A2MouseLeave(sender As Object, e As System.EventArgs) Handles pb_A2.MouseLeave

        DoBoardMouseLeave(sender, e)

    End Sub
    Private Sub pb_A2_DragLeave(sender As Object, e As System.EventArgs) Handles pb_A2.DragLeave
        ' The square is passed directly so the shared handler knows which square the drag left.
        DoBoardDragLeave(sender, e, pb_A2)
    End Sub


    ''' <summary>
    ''' Square A4 uses the same seven-event wiring as A2; any change to one square's handlers should
    ''' be repeated for all of them.
    ''' </summary>
    Private Sub pb_A4_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_A4.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub pb_A4_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_A4.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub
    Private Sub pb_A4_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_A4.DragDrop
        ' The source square comes from the drag data, not from sender, because sender here is the
        ' square being dropped on.
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)

        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub
    Private Sub pb_A4_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_A4.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_A4_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_A4.MouseDown

        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_A4MouseLeave(sender As Object, e As System.EventArgs) Handles pb_A4.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_A4_DragLeave(sender As Object, e As System.EventArgs) Handles pb_A4.DragLeave
        DoBoardDragLeave(sender, e, pb_A4)
    End Sub

    ''' <summary>
    ''' Square A5 follows the same forwarding pattern.
    ''' </summary>
    Private Sub pb_A5_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_A5.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub pb_A5_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_A5.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub
    Private Sub pb_A5_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_A5.DragDrop
        ' Source from the drag payload, target from sender, as for every square.
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)

        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub
    Private Sub pb_A5_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_A5.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_A5_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_A5.MouseDown

        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_A5MouseLeave(sender As Object, e As System.EventArgs) Handles pb_A5.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_A5_DragLeave(sender As Object, e As System.EventArgs) Handles pb_A5.DragLeave
        DoBoardDragLeave(sender, e, pb_A5)
    End Sub

    ''' <summary>
    ''' Square A6 follows the same forwarding pattern.
    ''' </summary>
    Private Sub pb_A6_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_A6.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub pb_A6_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_A6.DragEnter

        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub

    Private Sub pb_A6_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_A6.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)

        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub
    Private Sub pb_A6_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_A6.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_A6_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_A6.MouseDown

        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_A6MouseLeave(sender As Object, e As System.EventArgs) Handles pb_A6.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_A6_DragLeave(sender As Object, e As System.EventArgs) Handles pb_A6.DragLeave
        DoBoardDragLeave(sender, e, pb_A6)
    End Sub


    ''' <summary>
    ''' pb_temp receives the same event set as the board squares, so it works as a drag source and
    ''' drop target through the same shared handlers.
    ''' </summary>
    Private Sub pb_temp_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_temp.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub pb_temp_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_temp.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub
    Private Sub pb_temp_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_temp.DragDrop
        ' As on the board squares, the dragged square is read from the data object and the drop
        ' target is the sender.
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub

    Private Sub pb_temp_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_temp.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_temp_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_temp.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_tempMouseLeave(sender As Object, e As System.EventArgs) Handles pb_temp.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_temp_DragLeave(sender As Object, e As System.EventArgs) Handles pb_temp.DragLeave
        DoBoardDragLeave(sender, e, pb_temp)
    End Sub
    ''' <summary>
    ''' Square A3 follows the same forwarding pattern.
    ''' </summary>
    Private Sub pb_A3_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_A3.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub pb_A3_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_A3.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub
    Private Sub pb_A3_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_A3.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)

        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub
    Private Sub pb_A3_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_A3.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_A3_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_A3.MouseDown

        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_A3MouseLeave(sender As Object, e As System.EventArgs) Handles pb_A3.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_A3_DragLeave(sender As Object, e As System.EventArgs) Handles pb_A3.DragLeave
        DoBoardDragLeave(sender, e, pb_A3)
    End Sub


    ''' <summary>
    ''' Square C1 follows the same forwarding pattern.
    ''' </summary>
    Private Sub pb_C1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_C1.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub pb_C1_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_C1.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub
    Private Sub pb_C1_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_C1.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)

        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub
    Private Sub pb_C1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_C1.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_C1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pb_C1.MouseDown

        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_C1MouseLeave(sender As Object, e As System.EventArgs) Handles pb_C1.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_C1_DragLeave(sender As Object, e As System.EventArgs) Handles pb_C1.DragLeave
        DoBoardDragLeave(sender, e, pb_C1)
    End Sub


    ''' <summary>
    ''' Builds a fixed position for testing: pawns and players are reinitialised, the game is marked
    ''' Running, every "pb_" control is cleared, all pawns are parked in WasteBin, four pawns are
    ''' then placed by hand, and moves are computed for Green. It has an event-handler signature but
    ''' no Handles clause here, so it runs only when wired up or called elsewhere.
    ''' </summary>
    Private Sub SetUpTestPosition(sender As System.Object, e As System.EventArgs)

        InitPawns()
        Initplayers()
        GameStage = "Running"
        'clear all squares on the board
        For Each pb As PictureBox In Me.Controls.OfType(Of PictureBox)()
            ' The name prefix selects board controls, so pb_temp and any other control starting
            ' with "pb_" are cleared too. Strings.Left returns the whole name when it is shorter
            ' than three characters.
            If Strings.Left(pb.Name, 3) = "pb_" Then
                pb.Image = Nothing
                ' An empty Tag marks a square as unoccupied; occupied squares carry the
                ' base-location name of the pawn standing on them.
                pb.Tag = ""
            End If
        Next

        'move all pawns to the waste bin
        For N As Integer = 0 To Pawns.Length - 1
            ' Parking every pawn first means any pawn not placed below counts as off the board.
            Pawns(N).MyCurrentLocation = WasteBin
        Next
        'enter new positions here...............
        Pawns(0).MyCurrentLocation = pb_F1 : Pawns(0).MyCurrentLocation.Tag = Pawns(0).MyBaseLocation.Name : Pawns(0).MyCurrentLocation.Image = My.Forms.graphics.pb_yellow.Image
        Pawns(16).MyCurrentLocation = pb_E1 : Pawns(16).MyCurrentLocation.Tag = Pawns(16).MyBaseLocation.Name : Pawns(16).MyCurrentLocation.Image = My.Forms.graphics.pb_green.Image
        Pawns(15).MyCurrentLocation = pb_F2 : Pawns(15).MyCurrentLocation.Tag = Pawns(15).MyBaseLocation.Name : Pawns(15).MyCurrentLocation.Image = My.Forms.graphics.pb_green.Image
        Pawns(17).MyCurrentLocation = pb_E3 : Pawns(17).MyCurrentLocation.Tag = Pawns(17).MyBaseLocation.Name : Pawns(17).MyCurrentLocation.Image = My.Forms.graphics.pb_green.Image
        ' Processes pending messages so the new images are painted before move generation runs.
        Application.DoEvents()

        ' Only Green's moves are generated, so Green is the side to move in this test position.
        GetPossibleMoves("Green")


    End Sub

    ''' <summary>
    ''' Reads one loop route, a comma-separated list of square names, for start pb_B2, direction
    ''' LEFT and size S, and writes it to the log in reverse order. Example: "pb_B2,pb_C2,pb_D2" is
    ''' built up as "pb_D2,pb_C2,pb_B2," and then trimmed to "pb_D2,pb_C2,pb_B2".
    ''' </summary>
    Private Sub LogReversedLoopRoute(sender As Object, e As EventArgs)
        Dim QueryResult = SQL.Get_String("select LoopRoute from LoopRoutes where StartingPoint='pb_B2' and Direction = 'LEFT' and LoopSize='S'")
        Dim tmpArr = QueryResult.Split(","c)
        Dim tmpLine As String = ""
        For n As Integer = tmpArr.Length - 1 To 0 Step -1

            tmpLine &= tmpArr(n) & ","
        Next
        ' Split always returns at least one element, so the loop has appended at least one comma
        ' and dropping the last character removes only that trailing separator.
        tmpLine = Strings.Left(tmpLine, tmpLine.Length - 1)
        WriteLog(tmpLine)

    End Sub

    ''' <summary>
    ''' Saving is refused unless a game is running; the SaveGame dialog does the saving itself.
    ''' </summary>
    Private Sub SaveCurrentGameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCurrentGameToolStripMenuItem.Click
        If GameStage <> "Running" Then
            'NOTE: One can only save running Games.
            MsgBox("One can only save running Games.", MsgBoxStyle.Information, "Alquerque says:")
            Exit Sub
        Else
            SaveGame.ShowDialog()
            ' The flag is cleared so a cancel here is not seen by the next dialog that checks it.
            If CancelWasPressed = True Then
                CancelWasPressed = False
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starting a new game asks for confirmation only while a game is running. In both paths the
    ''' players are chosen first, and SetUpNewGame runs only if that dialog was not cancelled.
    ''' </summary>
    Private Sub NewGameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewGameToolStripMenuItem.Click

        If GameStage = "Running" Then
            Select Case MsgBox("Realy stop current game and reset board?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Game interrupted by user")
                Case MsgBoxResult.Yes
                    ChoosePlayers.ShowDialog()
                    If CancelWasPressed = True Then
                        CancelWasPressed = False
                        Exit Sub
                    End If
                    ' The board is reset only after players are chosen, so a cancelled choice
                    ' leaves the current game untouched.
                    SetUpNewGame()

                Case MsgBoxResult.No
                    Exit Sub
            End Select
        Else
            ChoosePlayers.ShowDialog()
            If CancelWasPressed = True Then
                CancelWasPressed = False
                Exit Sub
            End If
            SetUpNewGame()
        End If

    End Sub

    ''' <summary>
    ''' The toolbar button repeats the menu item's logic exactly, so both must be changed together.
    ''' </summary>
    Private Sub new_game_Click(sender As System.Object, e As System.EventArgs) Handles new_game.Click

        If GameStage = "Running" Then
            Select Case MsgBox("Realy stop current game and reset board?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Game interrupted by user")
                Case MsgBoxResult.Yes
                    ChoosePlayers.ShowDialog()
                    If CancelWasPressed = True Then
                        CancelWasPressed = False
                        Exit Sub
                    End If
                    SetUpNewGame()

                Case MsgBoxResult.No
                    Exit Sub
            End Select
        Else
            ChoosePlayers.ShowDialog()
            If CancelWasPressed = True Then
                CancelWasPressed = False
                Exit Sub
            End If
            SetUpNewGame()
        End If

    End Sub

    ''' <summary>
    ''' Confirmation is asked only during a running game; answering Yes falls through to the restore
    ''' dialog, which does the restoring itself.
    ''' </summary>
    Private Sub LoadPreviousGameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadPreviousGameToolStripMenuItem.Click
        If GameStage = "Running" Then
            Select Case MsgBox("Realy stop current game and restore a previous game?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Game interrupted by user")
                Case MsgBoxResult.Yes

                Case MsgBoxResult.No, MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If

        Restoregame.ShowDialog()
        ' Only the cancel flag is reset here, because no further step depends on the dialog's
        ' outcome.
        If CancelWasPressed = True Then CancelWasPressed = False

    End Sub

    ''' <summary>
    ''' Saved games are removed inside the dialog, without any check of the current game stage.
    ''' </summary>
    Private Sub RemoveSavedGameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveSavedGameToolStripMenuItem.Click
        RemoveSaveGames.ShowDialog()
    End Sub

    ''' <summary>
    ''' The guard skips changes raised while the form sets its controls at startup, so loading the
    ''' stored value does not write it back. The choice is stored in My.Settings.Hint as "1" or "0".
    ''' </summary>
    Private Sub chk_hint_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk_hint.CheckedChanged
        If FormIsStartingUp = True Then
            Exit Sub
        Else
            If chk_hint.Checked = True Then
                GiveHint = True
                My.Settings.Hint = "1"
            Else
                GiveHint = False
                My.Settings.Hint = "0"
            End If
        End If
    End Sub

    Private Sub MainFrm_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Settings changes, such as the hint choice, are written to disk here when the form
        ' closes.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Lets the player pick one of the computed moves. MovesFrm sets MoveIndex to the chosen entry
    ''' or leaves it at -1; with no moves, MoveIndex is forced to -1. A chosen move is played by
    ''' calling the drop handler directly.
    ''' </summary>
    Private Sub move_options_Click(sender As Object, e As EventArgs) Handles move_options.Click
        ' An early return for a disabled button, before any dialog opens.
        If move_options.Enabled = False Then Exit Sub
        If PossibleMoves IsNot Nothing Then
            MovesFrm.ShowDialog()
        Else
            MsgBox("No Available Moves")
            MoveIndex = -1
        End If
        'MoveIndex=-1 means cancelled
        If MoveIndex <> -1 Then
            ' Past the cancel check, MoveIndex indexes PossibleMoves, whose Source and Destination
            ' are the board squares of the move.
            Dim src = PossibleMoves(MoveIndex).Source
            ' The destination is passed both as sender and as target, matching what a manual drop
            ' on that square supplies.
            Dim dest = PossibleMoves(MoveIndex).Destination
            ' The event args are Nothing on this path, so DoBoardDragDrop must not read e when it
            ' is called from here.
            DoBoardDragDrop(dest, Nothing, src, dest)
            ' Resetting MoveIndex keeps a stale index from being played on the next click.
            MoveIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' The hover image shows whether PossibleMoves holds moves; a Nothing list shows the disabled
    ''' look.
    ''' </summary>
    Private Sub move_options_MouseEnter(sender As Object, e As EventArgs) Handles move_options.MouseEnter
        If PossibleMoves IsNot Nothing Then
            move_options.Image = My.Forms.graphics.pb_moves_gotfocus.Image
        Else
            move_options.Image = My.Forms.graphics.pb_moves_disabled.Image
        End If
    End Sub

    ''' <summary>
    ''' On leave, the image returns to enabled or disabled, using the same PossibleMoves test.
    ''' </summary>
    Private Sub move_options_MouseLeave(sender As Object, e As EventArgs) Handles move_options.MouseLeave
        If PossibleMoves IsNot Nothing Then
            move_options.Image = My.Forms.graphics.pb_moves_enabled.Image
        Else
            move_options.Image = My.Forms.graphics.pb_moves_disabled.Image
        End If
    End Sub

    ''' <summary>
    ''' Undo is offered once a running game has had its first move, or whenever RollBackPossible is
    ''' set, whatever the stage. VB's And and Or evaluate both sides, which is harmless for plain
    ''' Boolean fields.
    ''' </summary>
    Private Sub undo_Click(sender As Object, e As EventArgs) Handles undo.Click
        If (GameStage = "Running" And FirstMoveMade = True) Or RollBackPossible = True Then
            Rollback.ShowDialog()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub undo_MouseEnter(sender As Object, e As EventArgs) Handles undo.MouseEnter
        ' The hover image changes only under the same condition that allows undo; otherwise the
        ' current image is kept.
        If (GameStage = "Running" And FirstMoveMade = True) Or RollBackPossible = True Then undo.Image = My.Forms.graphics.pb_rollback_gotfocus.Image

    End Sub

    Private Sub undo_MouseLeave(sender As Object, e As EventArgs) Handles undo.MouseLeave
        ' This test leaves out RollBackPossible, so when only that flag is set the button shows
        ' the inactive image after the mouse leaves.
        If (GameStage = "Running" And FirstMoveMade = True) Then
            undo.Image = My.Forms.graphics.pb_rollback_active.Image
        Else
            undo.Image = My.Forms.graphics.pb_rollback_inactive.Image
        End If
    End Sub

    Private Sub ExitGameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitGameToolStripMenuItem.Click

        ' A running game needs OK in a confirmation box before quitting, and the stage is set to
        ' Idle first. Close raises Closing, which saves settings, and End then stops the process
        ' at once.
        If GameStage = "Running" Then
            Dim GameOverMsg = " Please confirm to Stop and Exit this game."

            Select Case MsgBox(GameOverMsg, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Surakarta asks:")
                Case MsgBoxResult.Yes, MsgBoxResult.Ok
                    GameStage = "Idle"
                    Me.Close()
                    Application.Exit()
                    End
                ' Cancel returns to the running game unchanged.
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        Else
            ' With no running game, the program quits without asking.
            Me.Close()
            Application.Exit()
            End
        End If

    End Sub


    Private Sub GameRulesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GameRulesToolStripMenuItem.Click

        ' Rules.chm is looked up in the folder of the executable, taken from the first
        ' command-line argument, and opened with the standard help viewer.
        Dim RulesFile = Path.GetDirectoryName(System.Environment.GetCommandLineArgs(0)) & "\Rules.chm"
        Help.ShowHelp(Me, RulesFile)

    End Sub
    Private Sub ProfessorFinkelsSurakartaGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProfessorFinkelsSurakartaGameToolStripMenuItem.Click

        Try
            ' Check if the PDF file exists
            Dim PdfFile = Path.Combine(My.Application.Info.DirectoryPath, "Surakarta.pdf")
            If File.Exists(PdfFile) Then
                ' Open the PDF file with the default PDF viewer. Mono on Linux does not hand a
                ' document to its viewer by itself, so there xdg-open is asked to.
                If Environment.OSVersion.Platform = PlatformID.Unix Then
                    ' The path is wrapped in quotes so a folder name containing spaces reaches
                    ' xdg-open as one argument.
                    Process.Start("xdg-open", """" & PdfFile & """")
                Else
                    Process.Start(PdfFile)
                End If
            Else
                MsgBox("PDF file not found", MsgBoxStyle.Information, "The game says:")
            End If
        Catch ex As Exception
            ' Any failure to start a viewer, such as a missing file association, is reported in a
            ' message box instead of ending the program.
            MsgBox("Error opening file: " & ex.Message, MsgBoxStyle.Exclamation, "The Game says:")
        End Try

    End Sub


    Private Sub AboutProfessorIrvingFinkelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutProfessorIrvingFinkelToolStripMenuItem.Click
        ' Shown modally; the main form waits until it is closed.
        Finkel.ShowDialog()
    End Sub


    Private Sub AboutSurakartaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutSurakartaToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Stopping autoplay ends the game: the stage becomes Idle, the draw, yield, undo and autoplay
    ''' buttons switch to their inactive images, pending paints are processed, and the autoplay
    ''' button is then disabled so it raises no further clicks.
    ''' </summary>
    Private Sub autoplay_Click(sender As Object, e As EventArgs) Handles autoplay.Click
        ' Other handlers here test for "Running", so Idle also turns off saving and the active
        ' hover images.
        GameStage = "Idle"
        txt_info.Text = "Autoplay stopped.Game Over."
        draw.Image = My.Forms.graphics.pb_draw_inactive.Image
        [yield].Image = My.Forms.graphics.pb_yield_inactive.Image
        undo.Image = My.Forms.graphics.pb_rollback_inactive.Image
        autoplay.Image = My.Forms.graphics.autoplay_disabled.Image
        Application.DoEvents()
        autoplay.Enabled = False
    End Sub

    Private Sub autoplay_MouseEnter(sender As Object, e As EventArgs) Handles autoplay.MouseEnter
        ' The focused image appears only during a running game; otherwise the button keeps its
        ' disabled look.
        If GameStage = "Running" Then
            autoplay.Image = My.Forms.graphics.autoplay_gotfocus.Image

        Else
            autoplay.Image = My.Forms.graphics.autoplay_disabled.Image
        End If

    End Sub
    Private Sub autoplay_MouseLeave(sender As Object, e As EventArgs) Handles autoplay.MouseLeave
        ' On leave, the enabled image returns only during a running game.
        If GameStage = "Running" Then
            autoplay.Image = My.Forms.graphics.autoplay_enabled.Image
        Else
            autoplay.Image = My.Forms.graphics.autoplay_disabled.Image

        End If

    End Sub


End Class
