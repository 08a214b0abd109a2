''' <summary>
''' Lists PossibleMoves in their order. OK sets Init.MoveIndex to the chosen row; Cancel, closing or
''' OK with no row chosen leave it at -1.
''' </summary>
Public Class MovesFrm

    Private Sub MovesFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load runs at every ShowDialog, so the list always shows the current PossibleMoves.
        MoveIndex = -1
        lst_moves.Items.Clear()
        For Each Pm In PossibleMoves
            ' The last two characters of a cell name give its square, for example E2.
            lst_moves.Items.Add(Strings.Right(Pm.Source.Name, 2) & " to " & Strings.Right(Pm.Destination.Name, 2) & If(Pm.PawnOnDestinationInx <> -1, "  (capture)", ""))
        Next
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        ' SelectedIndex is -1 when no row is chosen.
        MoveIndex = lst_moves.SelectedIndex
        Me.Close()
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        MoveIndex = -1
        Me.Close()
    End Sub
End Class
