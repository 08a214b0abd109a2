''' <summary>
''' Dialog that sets the alias, type and colour of PlayerSequence(0) and PlayerSequence(1). Player 1
''' (PlayerSequence(0)) throws the dice first, and player 2 plays the colour player 1 did not take.
''' </summary>
Public Class ChoosePlayers

    Private Sub ChoosePlayers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load runs at every ShowDialog, so the controls show what PlayerSequence holds now.
        ' Until OK is pressed, closing the dialog counts as a cancel.
        CancelWasPressed = True
        txt_player1.Text = PlayerSequence(0).myAlias
        cmb_type1.SelectedItem = PlayerSequence(0).myTypeOfPlayer
        cmb_color1.SelectedItem = PlayerSequence(0).myColor
        txt_player2.Text = PlayerSequence(1).myAlias
        cmb_type2.SelectedItem = PlayerSequence(1).myTypeOfPlayer
        txt_player1.Select()
    End Sub

    Private Sub cmb_color1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_color1.SelectedIndexChanged
        lbl_color2.Text = If(cmb_color1.Text = "Green", "Yellow", "Green")
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        PlayerSequence(0).myAlias = txt_player1.Text
        PlayerSequence(0).myTypeOfPlayer = cmb_type1.Text
        PlayerSequence(0).myColor = cmb_color1.Text
        PlayerSequence(1).myAlias = txt_player2.Text
        PlayerSequence(1).myTypeOfPlayer = cmb_type2.Text
        PlayerSequence(1).myColor = lbl_color2.Text
        CancelWasPressed = False
        Me.Close()
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        ' Cancel writes nothing, and the caller then leaves the board as it is.
        CancelWasPressed = True
        Me.Close()
    End Sub
End Class
