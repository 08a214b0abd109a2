''' <summary>
''' Dialog that lists the saved games (SQL.Vul_lv fills it) and puts the chosen one back on the
''' board, leaving every global as play would have left it at that point.
''' </summary>
Public Class Restoregame

    Private Sub Restoregame_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Vul_lv leaves the fields and the button alone when there are no saves, so they are
        ' cleared first.
        txt_game_id.Text = ""
        txt_date.Text = ""
        txt_description.Text = ""
        btn_restore.Text = "Restore Game"
        btn_restore.Enabled = False
        SQL.Vul_lv()
    End Sub

    Private Sub lv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv.SelectedIndexChanged
        If lv.SelectedItems.Count = 0 Then Exit Sub
        Dim thisRow As ListViewItem = lv.SelectedItems(0)
        txt_game_id.Text = thisRow.Text
        txt_date.Text = thisRow.SubItems(1).Text
        txt_description.Text = CompactString(thisRow.SubItems(2).Text, 200, txt_description.Font, TextFormatFlags.PathEllipsis)
        btn_restore.Text = "Restore Game " & txt_game_id.Text
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        CancelWasPressed = True
        Me.Close()
    End Sub

    Private Sub btn_restore_Click(sender As Object, e As EventArgs) Handles btn_restore.Click
        Dim Succes As Boolean = False
        Dim GameId As Integer = CInt(txt_game_id.Text)
        Dim Saved As SavegamesRecord = SQL.Get_SaveGames("select * from SaveGames where ID = @GME_ID", Succes, GameId)
        If Not Succes Then Exit Sub

        ' The history loaders grow their arrays by RecNum, so those rows must come in ascending
        ' RecNum.
        SQL.Get_player("select * from Player where GME_ID = @GME_ID", GameId)
        SQL.Get_Pawns("select * from Pawns where GME_ID = @GME_ID", GameId)
        SQL.Get_MoveHistory("select * from MoveHistory where GME_ID = @GME_ID order by RecNum", GameId)
        SQL.Get_KilledPawns("select * from KilledPawns where GME_ID = @GME_ID order by RecNum", GameId)

        ' Hint marks still shown are put back first, while the cells hold what they recorded.
        DoBoardMouseUp(Nothing, Nothing)
        ' Board: every pb_ cell emptied, then each pawn still in play drawn on its cell, the
        ' cell's Tag holding the pawn's base cell as DoBoardDragDrop sets it.
        For Each Pb As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()
            If Strings.Left(Pb.Name, 3) = "pb_" Then
                Pb.Image = Nothing
                Pb.Tag = ""
            End If
        Next Pb
        For PawnInx = 0 To Pawns.Length - 1
            If Pawns(PawnInx).MyCurrentLocation.Name <> "WasteBin" Then PutPawn(PawnInx, Pawns(PawnInx).MyCurrentLocation)
        Next

        CurrentPlayer = Saved.CURRENT_PLAYER
        GameStage = Saved.GAMESTAGE
        MainFrm.txt_info.Text = Saved.TXT_INFO

        ' Empty history: MoveHistoryInx -1 as ResetBoard sets it; StrikePawn starts KilledPawnInx
        ' at 0 itself.
        If MoveHistory Is Nothing Then MoveHistoryInx = -1 Else MoveHistoryInx = MoveHistory.Length - 1
        If KilledPawns Is Nothing Then KilledPawnInx = 0 Else KilledPawnInx = KilledPawns.Length - 1
        ' Counters, move texts and undo from the loaded history.
        ShowMoveHistory()

        Select Case PlayerSequence(CurrentPlayer).myColor
            Case "Green" : MainFrm.pctCurrPlayer.Image = graphics.pb_green_75.Image
            Case "Yellow" : MainFrm.pctCurrPlayer.Image = graphics.pb_yellow_75.Image
        End Select
        If PlayerSequence(0).myTypeOfPlayer = ComputerOpponent And PlayerSequence(1).myTypeOfPlayer = ComputerOpponent Then
            MainFrm.autoplay.Enabled = True
            MainFrm.autoplay.Visible = True
        Else
            MainFrm.autoplay.Enabled = False
            MainFrm.autoplay.Visible = False
        End If
        MainFrm.crown.Visible = False
        MainFrm.crown.SendToBack()
        ' A restore during the dice throw would otherwise leave the dice panel on the board.
        graphics.MovePanel()

        ' Close ends the dialog only when this handler returns; Hide takes it off the screen now,
        ' so a computer opponent's move below plays on an uncovered board.
        Me.Close()
        Me.Hide()
        GetPossibleMoves(PlayerSequence(CurrentPlayer).myColor)
        If PlayerSequence(CurrentPlayer).myTypeOfPlayer = ComputerOpponent Then DoBestMove()
    End Sub
End Class
