''' <summary>
''' One test a job of the program, each through the handler or routine that the user's action reaches.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub Start_OpensTheBoardWithPlayersPawnsAndNeighbours()
        Run(Sub()
                Assert.True(Frm.Visible)
                Assert.Equal(36, Buren.Count)
                Assert.Same(Frm.pb_F6, Pawns(23).MyBaseLocation)
                Assert.Equal(HumanOpponent, PlayerSequence(1).myTypeOfPlayer)
                Assert.Equal(Surakarta.My.MySettings.Default.Hint = "1", Frm.chk_hint.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub StepAPawn_MovesItAndPassesTheTurn()
        Run(Sub()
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
    Public Sub CellInformation_ShowsThePawnAndItsRoutes()
        Run(Sub()
                Position(HumanOpponent, HumanOpponent)
                Raise(Frm.pb_E2, "MouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
            End Sub, Press("OK"))
        Assert.Contains("Location Clicked :pb_E2", Messages(0))
        Assert.Contains("Destinations : pb_D1,pb_D2,pb_D3", Messages(0))
    End Sub
End Class
