''' <summary>
''' Dialog that lists the moves made, newest first, and takes back the chosen move and every move
''' after it. Cancel (btn_cancel, DialogResult Cancel) takes back nothing.
''' </summary>
Public Class Rollback

    Private Sub Rollback_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        ' A closed dialog is only hidden, so the list is filled again each time it is shown.
        If Not Me.Visible Then Exit Sub
        lv.Items.Clear()
        If MoveHistory Is Nothing Then Exit Sub
        For MoveInx = MoveHistory.Length - 1 To 0 Step -1
            Dim Item As ListViewItem = lv.Items.Add(PlayerSequence(MoveHistory(MoveInx).PlayerInx).myAlias)
            Item.SubItems.Add(CStr(MoveHistory(MoveInx).MoveNumber))
            Item.SubItems.Add(Strings.Right(MoveHistory(MoveInx).Source.Name, 2))
            Item.SubItems.Add(Strings.Right(MoveHistory(MoveInx).Destination.Name, 2))
            Item.SubItems.Add(CStr(MoveHistory(MoveInx).KillCount))
            Item.Tag = MoveInx
        Next
        lv.Items(0).Selected = True
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        If lv.SelectedItems.Count = 0 Then Exit Sub
        Dim FirstInx As Integer = CInt(lv.SelectedItems(0).Tag)
        Dim LastKill As Integer

        ' The player of the earliest move taken back is to move afterwards.
        CurrentPlayer = MoveHistory(FirstInx).PlayerInx

        ' Hint marks still shown are put back first, while the cells hold what they recorded.
        DoBoardMouseUp(Nothing, Nothing)
        For MoveInx = MoveHistory.Length - 1 To FirstInx Step -1
            ' The destination is cleared first, because a capture's KillingField is that same cell.
            MoveHistory(MoveInx).Destination.Image = Nothing
            MoveHistory(MoveInx).Destination.Tag = ""
            PutPawn(MoveHistory(MoveInx).PawnInx, MoveHistory(MoveInx).Source)

            ' StrikePawn appends, so the captures of the newest move are the last entries.
            Do While KilledPawns IsNot Nothing
                LastKill = KilledPawns.Length - 1
                If KilledPawns(LastKill).MoveInx <> MoveInx Then Exit Do
                PutPawn(KilledPawns(LastKill).PawnInx, KilledPawns(LastKill).KillingField)
                If LastKill = 0 Then
                    KilledPawns = Nothing
                Else
                    ReDim Preserve KilledPawns(LastKill - 1)
                End If
                KilledPawnInx = LastKill - 1
            Loop

            If MoveInx = 0 Then
                MoveHistory = Nothing
            Else
                ReDim Preserve MoveHistory(MoveInx - 1)
            End If
            MoveHistoryInx = MoveInx - 1
        Next

        ' Counters, move texts and undo follow the moves that are left.
        ShowMoveHistory()

        ' A game that had ended runs again.
        GameStage = "Running"
        MainFrm.crown.Visible = False

        Select Case PlayerSequence(CurrentPlayer).myColor
            Case "Green" : MainFrm.pctCurrPlayer.Image = graphics.pb_green_75.Image
            Case "Yellow" : MainFrm.pctCurrPlayer.Image = graphics.pb_yellow_75.Image
        End Select
        MainFrm.txt_info.Text = PlayerSequence(CurrentPlayer).myAlias & " make your move."
        GetPossibleMoves(PlayerSequence(CurrentPlayer).myColor)

        ' Hidden first, so a computer opponent's move is seen on the board. The DialogResult
        ' ends ShowDialog when this handler returns.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
        If PlayerSequence(CurrentPlayer).myTypeOfPlayer = ComputerOpponent Then
            MainFrm.txt_info.Text = "Computer Opponent calculates best move..."
            Application.DoEvents()
            DoBestMove()
        End If
    End Sub
End Class
