Imports System.Reflection

''' <summary>
''' The rules and branches that the jobs rest on: steps, capture routes, the computer's order of moves,
''' the dice, saving and the winner.
''' </summary>
<Collection("Board")>
Public Class RulesTests

    <Fact>
    Public Sub Steps_GoToEveryFreeNeighbourFromACornerAndAnEdgeAndNoneFromABlockedCell()
        Run(Sub()
                ' Pawn 18 stands in corner F1 and pawn 21 on edge cell F4. Pawns 12 to 15 fill A1,
                ' A2, B1 and B2, so pawn 12 in corner A1 has all its Buren taken.
                Position(HumanOpponent, HumanOpponent, "18:pb_F1", "21:pb_F4", "12:pb_A1", "13:pb_A2", "14:pb_B1", "15:pb_B2")
                Assert.Equal("pb_E1,pb_E2,pb_F2", Pawns(18).Destinations)
                Assert.Equal("pb_E3,pb_E4,pb_E5,pb_F3,pb_F5", Pawns(21).Destinations)
                Assert.False(Pawns(12).CanMove)
            End Sub)
    End Sub

    <Fact>
    Public Sub Hints_MarksArePutBackOnceAndNotPaintedAgainAtLaterMoves()
        Run(Sub()
                Position(HumanOpponent, HumanOpponent)
                Frm.chk_hint.Checked = True
                ' The press paints hint marks, then later moves are played with hints off. D2,
                ' left empty again by the move to C2, must show no mark and have an empty Tag.
                Raise(Frm.pb_E2, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                Drop("pb_E2", "pb_D2")
                Frm.chk_hint.Checked = False
                Drop("pb_B1", "pb_C1")
                Drop("pb_D2", "pb_C2")
                Drop("pb_B3", "pb_C3")
                Assert.Equal("", Frm.pb_D2.Tag)
                Assert.Null(Frm.pb_D2.Image)
            End Sub)
        ' Marks of a press that ended in no drop, then an undo that puts a pawn on a marked cell.
        Run(Sub()
                Position(HumanOpponent, HumanOpponent)
                Drop("pb_E2", "pb_D2")
                Drop("pb_B1", "pb_C1")
                Frm.chk_hint.Checked = True
                ' Marks are painted by a press that ends in no drop. Rolling back from row 1 then
                ' undoes both moves, putting pawn 13 back on E2, which the press had marked.
                Raise(Frm.pb_E1, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                Frm.chk_hint.Checked = False
                Raise(Frm.undo, "Click", EventArgs.Empty)
            End Sub, RollBackFrom(1))
        Run(Sub()
                ' A release on any cell clears the marks. E2 keeps its pawn's image, while D1's
                ' mark goes.
                Raise(Frm.pb_C4, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                Assert.Same(Art.pb_green.Image, Frm.pb_E2.Image)
                Assert.Null(Frm.pb_D1.Image)
            End Sub)
    End Sub

    <Fact>
    Public Sub Check4Kill_TakesOnlyAfterALoopAndStopsAtAnyPawnBeforeIt()
        Run(Sub()
                Position(HumanOpponent, HumanOpponent, "12:pb_B2", "13:pb_D2", "0:pb_C2", "1:pb_E2", "2:pb_E1")
                Dim Routes As New Dictionary(Of String, String) From {
                    {"enemy before the loop", "pb_C2,Lobe_Left_Lower_Inside1,pb_E1"},
                    {"own pawn after the loop", "pb_B1,Lobe_Left_Upper_Inside1,pb_D2,pb_E2"},
                    {"empty route", "pb_B1,Lobe_Left_Upper_Inside1,pb_A2"}}
                For Each Route In Routes
                    KillRoutes = {Route.Value}
                    ' Cleared before each call so each assert sees only that route's result.
                    Pawns(12).KillRoute = ""
                    Check4Kill(12)
                    Assert.True(Pawns(12).KillRoute = "", Route.Key)
                Next
                ' Of these two routes, the result is the second one cut at its first pawn, enemy
                ' pawn 1 on E2. F2 beyond it is dropped, and the victim's index is 1.
                KillRoutes = {"pb_B1,Lobe_Left_Upper_Inside1,pb_A1,pb_E1", "pb_B1,Lobe_Left_Upper_Inside1,pb_E2,pb_F2"}
                Pawns(12).KillRoute = ""
                Check4Kill(12)
                Assert.Equal("pb_B1,Lobe_Left_Upper_Inside1,pb_E2", Pawns(12).KillRoute)
                Assert.Equal(1, Pawns(12).PawnOnDestinationInx)
            End Sub)
    End Sub

    <Fact>
    Public Sub LoopRoutes_CaptureOnTheSmallCircuitPastTheOwnStartAndOnTheLargeCircuit()
        Run(Sub()
                Position(HumanOpponent, HumanOpponent, "12:pb_B2", "0:pb_C2", "13:pb_C1", "1:pb_A3")
                ' Pawn 12 leaves B2 through B1 and the five inner lobe cells and comes back along
                ' row 2 over its own start to take pawn 0 on C2. Pawn 13 on C1 reaches pawn 1 on
                ' A3 over the large circuit.
                Assert.Equal("pb_B1,Lobe_Left_Upper_Inside1,Lobe_Left_Upper_Inside2,Lobe_Left_Upper_Inside3,Lobe_Left_Upper_Inside4,Lobe_Left_Upper_Inside5,pb_A2,pb_C2", Pawns(12).KillRoute)
                Assert.Equal(1, Pawns(13).PawnOnDestinationInx)
                Assert.EndsWith("Lobe_Left_Upper_Outside9,pb_A3", Pawns(13).KillRoute)
            End Sub)
    End Sub

    <Fact>
    Public Sub ValuePossibleMoves_PutsACaptureFirst()
        Run(Sub()
                Position(HumanOpponent, HumanOpponent, "12:pb_B2", "0:pb_E2", "1:pb_A6")
                ' Possible moves are ordered by Profit, highest first, so the capture of pawn 0
                ' leads the list.
                Assert.Equal(0, PossibleMoves(0).PawnOnDestinationInx)
                For Inx = 1 To PossibleMoves.Length - 1
                    Assert.True(PossibleMoves(Inx - 1).Profit >= PossibleMoves(Inx).Profit)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub Dice_ATieClearsBothTotalsAndThrowsAgain()
        Run(Sub()
                Initplayers()
                GameStage = "Idle"
                ' Seat 0 has thrown 7 and seat 1 is to throw with a total of 7 in Init.
                ' ProcessDice is private to the graphics form and is invoked by reflection.
                CurrentPlayer = 1
                PlayerSequence(0).DobbelstenenTotaal = 7
                Init.DobbelstenenTotaal = 7
                GetType(graphics).GetMethod("ProcessDice", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Art, Nothing)
                Assert.StartsWith("Both players threw 7.", Art.txt_info.Text)
                Assert.Equal(0, PlayerSequence(0).DobbelstenenTotaal + PlayerSequence(1).DobbelstenenTotaal)
                Assert.Equal("Idle", GameStage)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveGame_RefusesAnEmptyDescription()
        Dim Id As Integer
        Run(Sub()
                Position(HumanOpponent, HumanOpponent)
                Frm.SaveCurrentGameToolStripMenuItem.PerformClick()
            End Sub,
            Sub(Dialog)
                Dim Save = DirectCast(Dialog, SaveGame)
                Id = CInt(Save.txt_game_id.Text)
                ' Saving with no description shows a box and writes nothing. The count is compared
                ' with 0L because SQLite's count comes back as a Long.
                Save.btn_save.PerformClick()
                Save.btn_cancel.PerformClick()
            End Sub, Press("OK"))
        Assert.Equal("Please give this save game a description first.", Messages(0))
        Assert.Equal(0L, Scalar("select count(*) from SaveGames where ID = @p0", Id))
    End Sub

    <Fact>
    Public Sub GameSequence_HandsOutOneMoreThanTheHighestAndKeepsOnlyThat()
        ' With 4100 as the highest NEXTVAL, the sequence hands out 4101 and afterwards leaves one
        ' row in GME_SEQ1.
        Scalar("insert into GME_SEQ1 (NEXTVAL) values (@p0)", 4100)
        Dim Id As Integer
        Run(Sub() Id = GME_SEQ1_NEXTVAL())
        Assert.Equal(4101, Id)
        Assert.Equal(1L, Scalar("select count(*) from GME_SEQ1"))
    End Sub

    <Fact>
    Public Sub Surrender_TheWinnerIsTheOtherSeatWhateverTheColours()
        Run(Sub()
                Position(HumanOpponent, HumanOpponent)
                ' Colours are swapped. Seat 0 surrendering makes seat 1 the winner with a green
                ' picture, and seat 1 surrendering makes seat 0 the winner with a yellow one, so
                ' the winner follows the seat, not the colour.
                PlayerSequence(0).myColor = "Yellow"
                PlayerSequence(1).myColor = "Green"
                Raise(Frm.yield, "Click", EventArgs.Empty)
                Assert.Equal("Player1 has surrendered." & vbCrLf & "Player2 has won.", Frm.txt_info.Text)
                Assert.Same(Art.pb_green_75.Image, Frm.pctCurrPlayer.Image)
                CurrentPlayer = 1
                Raise(Frm.yield, "Click", EventArgs.Empty)
                Assert.Equal("Player2 has surrendered." & vbCrLf & "Player1 has won.", Frm.txt_info.Text)
                Assert.Same(Art.pb_yellow_75.Image, Frm.pctCurrPlayer.Image)
            End Sub, Press("Yes"), Press("Yes"))
    End Sub

    <Fact>
    Public Sub Rollback_InANewGameBringsBackNoPawnCapturedInTheOldOne()
        Run(Sub()
                ' A capture is made in one game, then Position starts a new game with one move.
                ' Rolling back from row 0 undoes only that move, and the old game's victim is not
                ' brought back: pawn 0 stays on A1 and E2 keeps its own pawn.
                Position(HumanOpponent, HumanOpponent, "12:pb_B2", "0:pb_E2", "1:pb_A6")
                Drop("pb_B2", "pb_E2")
                Position(HumanOpponent, HumanOpponent)
                Drop("pb_E1", "pb_D1")
                Raise(Frm.undo, "Click", EventArgs.Empty)
            End Sub, RollBackFrom(0))
        Run(Sub()
                Assert.Same(Frm.pb_A1, Pawns(0).MyCurrentLocation)
                Assert.Equal("pb_E2", Frm.pb_E2.Tag)
                Assert.Same(Frm.pb_E1, Pawns(12).MyCurrentLocation)
            End Sub)
    End Sub
End Class
