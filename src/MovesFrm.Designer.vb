<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MovesFrm
    Inherits System.Windows.Forms.Form
    Private Sub InitializeComponent()
    End Sub
End Class
