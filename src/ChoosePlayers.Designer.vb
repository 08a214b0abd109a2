<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChoosePlayers
    Inherits System.Windows.Forms.Form
    Private Sub InitializeComponent()
    End Sub
End Class
