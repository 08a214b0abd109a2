''' <summary>
''' A few lines on Professor Irving Finkel, shown from the Help menu.
''' </summary>
Public Class Finkel

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        Me.Close()
    End Sub
End Class
