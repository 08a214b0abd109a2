<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MovesFrm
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
        Me.lbl_moves = New System.Windows.Forms.Label()
        Me.lst_moves = New System.Windows.Forms.ListBox()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_moves
        '
        Me.lbl_moves.AutoSize = True
        Me.lbl_moves.Location = New System.Drawing.Point(12, 9)
        Me.lbl_moves.Name = "lbl_moves"
        Me.lbl_moves.Size = New System.Drawing.Size(82, 13)
        Me.lbl_moves.TabIndex = 3
        Me.lbl_moves.Text = "Choose a move:"
        '
        'lst_moves
        '
        Me.lst_moves.FormattingEnabled = True
        Me.lst_moves.Location = New System.Drawing.Point(12, 25)
        Me.lst_moves.Name = "lst_moves"
        Me.lst_moves.Size = New System.Drawing.Size(200, 199)
        Me.lst_moves.TabIndex = 0
        '
        'btn_ok
        '
        Me.btn_ok.Location = New System.Drawing.Point(224, 25)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(88, 27)
        Me.btn_ok.TabIndex = 1
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(224, 58)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(88, 27)
        Me.btn_cancel.TabIndex = 2
        Me.btn_cancel.Text = "Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'MovesFrm
        '
        Me.AcceptButton = Me.btn_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn_cancel
        Me.ClientSize = New System.Drawing.Size(324, 236)
        Me.Controls.Add(Me.lbl_moves)
        Me.Controls.Add(Me.lst_moves)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.btn_cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MovesFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Possible Moves"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_moves As Label
    Friend WithEvents lst_moves As ListBox
    Friend WithEvents btn_ok As Button
    Friend WithEvents btn_cancel As Button
End Class
