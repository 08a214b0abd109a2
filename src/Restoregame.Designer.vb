<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Restoregame
    Inherits System.Windows.Forms.Form
    Private Sub InitializeComponent()
        Me.lv = New System.Windows.Forms.ListView()
        Me.txt_game_id = New System.Windows.Forms.TextBox()
        Me.txt_date = New System.Windows.Forms.TextBox()
        Me.txt_description = New System.Windows.Forms.TextBox()
        Me.btn_restore = New System.Windows.Forms.Button()
    End Sub
    Friend WithEvents lv As ListView
    Friend WithEvents txt_game_id As TextBox
    Friend WithEvents txt_date As TextBox
    Friend WithEvents txt_description As TextBox
    Friend WithEvents btn_restore As Button
End Class
