<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChoosePlayers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_name = New System.Windows.Forms.Label()
        Me.lbl_type = New System.Windows.Forms.Label()
        Me.lbl_color = New System.Windows.Forms.Label()
        Me.lbl_player1 = New System.Windows.Forms.Label()
        Me.txt_player1 = New System.Windows.Forms.TextBox()
        Me.cmb_type1 = New System.Windows.Forms.ComboBox()
        Me.cmb_color1 = New System.Windows.Forms.ComboBox()
        Me.lbl_player2 = New System.Windows.Forms.Label()
        Me.txt_player2 = New System.Windows.Forms.TextBox()
        Me.cmb_type2 = New System.Windows.Forms.ComboBox()
        Me.lbl_color2 = New System.Windows.Forms.Label()
        Me.lbl_first = New System.Windows.Forms.Label()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_name
        '
        Me.lbl_name.AutoSize = True
        Me.lbl_name.Location = New System.Drawing.Point(97, 9)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(38, 13)
        Me.lbl_name.TabIndex = 10
        Me.lbl_name.Text = "Name:"
        '
        'lbl_type
        '
        Me.lbl_type.AutoSize = True
        Me.lbl_type.Location = New System.Drawing.Point(233, 9)
        Me.lbl_type.Name = "lbl_type"
        Me.lbl_type.Size = New System.Drawing.Size(34, 13)
        Me.lbl_type.TabIndex = 11
        Me.lbl_type.Text = "Type:"
        '
        'lbl_color
        '
        Me.lbl_color.AutoSize = True
        Me.lbl_color.Location = New System.Drawing.Point(369, 9)
        Me.lbl_color.Name = "lbl_color"
        Me.lbl_color.Size = New System.Drawing.Size(40, 13)
        Me.lbl_color.TabIndex = 12
        Me.lbl_color.Text = "Colour:"
        '
        'lbl_player1
        '
        Me.lbl_player1.AutoSize = True
        Me.lbl_player1.Location = New System.Drawing.Point(12, 31)
        Me.lbl_player1.Name = "lbl_player1"
        Me.lbl_player1.Size = New System.Drawing.Size(48, 13)
        Me.lbl_player1.TabIndex = 13
        Me.lbl_player1.Text = "Player 1:"
        '
        'txt_player1
        '
        Me.txt_player1.Location = New System.Drawing.Point(100, 28)
        Me.txt_player1.Name = "txt_player1"
        Me.txt_player1.Size = New System.Drawing.Size(130, 20)
        Me.txt_player1.TabIndex = 0
        '
        'cmb_type1
        '
        Me.cmb_type1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_type1.Items.AddRange(New Object() {"Human Opponent", "Computer Opponent"})
        Me.cmb_type1.Location = New System.Drawing.Point(236, 27)
        Me.cmb_type1.Name = "cmb_type1"
        Me.cmb_type1.Size = New System.Drawing.Size(130, 21)
        Me.cmb_type1.TabIndex = 1
        '
        'cmb_color1
        '
        Me.cmb_color1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_color1.Items.AddRange(New Object() {"Green", "Yellow"})
        Me.cmb_color1.Location = New System.Drawing.Point(372, 27)
        Me.cmb_color1.Name = "cmb_color1"
        Me.cmb_color1.Size = New System.Drawing.Size(80, 21)
        Me.cmb_color1.TabIndex = 2
        '
        'lbl_player2
        '
        Me.lbl_player2.AutoSize = True
        Me.lbl_player2.Location = New System.Drawing.Point(12, 59)
        Me.lbl_player2.Name = "lbl_player2"
        Me.lbl_player2.Size = New System.Drawing.Size(48, 13)
        Me.lbl_player2.TabIndex = 14
        Me.lbl_player2.Text = "Player 2:"
        '
        'txt_player2
        '
        Me.txt_player2.Location = New System.Drawing.Point(100, 56)
        Me.txt_player2.Name = "txt_player2"
        Me.txt_player2.Size = New System.Drawing.Size(130, 20)
        Me.txt_player2.TabIndex = 3
        '
        'cmb_type2
        '
        Me.cmb_type2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_type2.Items.AddRange(New Object() {"Human Opponent", "Computer Opponent"})
        Me.cmb_type2.Location = New System.Drawing.Point(236, 55)
        Me.cmb_type2.Name = "cmb_type2"
        Me.cmb_type2.Size = New System.Drawing.Size(130, 21)
        Me.cmb_type2.TabIndex = 4
        '
        'lbl_color2
        '
        Me.lbl_color2.AutoSize = True
        Me.lbl_color2.Location = New System.Drawing.Point(372, 59)
        Me.lbl_color2.Name = "lbl_color2"
        Me.lbl_color2.Size = New System.Drawing.Size(38, 13)
        Me.lbl_color2.TabIndex = 15
        Me.lbl_color2.Text = "Yellow"
        '
        'lbl_first
        '
        Me.lbl_first.AutoSize = True
        Me.lbl_first.Location = New System.Drawing.Point(12, 90)
        Me.lbl_first.Name = "lbl_first"
        Me.lbl_first.Size = New System.Drawing.Size(157, 13)
        Me.lbl_first.TabIndex = 16
        Me.lbl_first.Text = "Player 1 throws the dice first."
        '
        'btn_ok
        '
        Me.btn_ok.Location = New System.Drawing.Point(270, 110)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(88, 27)
        Me.btn_ok.TabIndex = 5
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(364, 110)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(88, 27)
        Me.btn_cancel.TabIndex = 6
        Me.btn_cancel.Text = "Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'ChoosePlayers
        '
        Me.AcceptButton = Me.btn_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn_cancel
        Me.ClientSize = New System.Drawing.Size(464, 149)
        Me.Controls.Add(Me.lbl_name)
        Me.Controls.Add(Me.lbl_type)
        Me.Controls.Add(Me.lbl_color)
        Me.Controls.Add(Me.lbl_player1)
        Me.Controls.Add(Me.txt_player1)
        Me.Controls.Add(Me.cmb_type1)
        Me.Controls.Add(Me.cmb_color1)
        Me.Controls.Add(Me.lbl_player2)
        Me.Controls.Add(Me.txt_player2)
        Me.Controls.Add(Me.cmb_type2)
        Me.Controls.Add(Me.lbl_color2)
        Me.Controls.Add(Me.lbl_first)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.btn_cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChoosePlayers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Choose Players"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_name As Label
    Friend WithEvents lbl_type As Label
    Friend WithEvents lbl_color As Label
    Friend WithEvents lbl_player1 As Label
    Friend WithEvents txt_player1 As TextBox
    Friend WithEvents cmb_type1 As ComboBox
    Friend WithEvents cmb_color1 As ComboBox
    Friend WithEvents lbl_player2 As Label
    Friend WithEvents txt_player2 As TextBox
    Friend WithEvents cmb_type2 As ComboBox
    Friend WithEvents lbl_color2 As Label
    Friend WithEvents lbl_first As Label
    Friend WithEvents btn_ok As Button
    Friend WithEvents btn_cancel As Button
End Class
