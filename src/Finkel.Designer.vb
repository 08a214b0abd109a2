<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Finkel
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_text = New System.Windows.Forms.Label()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_text
        '
        Me.lbl_text.Location = New System.Drawing.Point(12, 12)
        Me.lbl_text.Name = "lbl_text"
        Me.lbl_text.Size = New System.Drawing.Size(410, 110)
        Me.lbl_text.TabIndex = 1
        Me.lbl_text.Text = "Irving Finkel is a curator in the Department of the Middle East at the British Museum, " &
            "where he looks after the cuneiform tablets of ancient Mesopotamia." & vbCrLf & vbCrLf &
            "He is also a historian of board games: he read the rules of the Royal Game of Ur from a " &
            "Babylonian tablet, and he has collected and written about the games people play all over the world, " &
            "Surakarta among them."
        '
        'btn_ok
        '
        Me.btn_ok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn_ok.Location = New System.Drawing.Point(334, 128)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(88, 27)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'Finkel
        '
        Me.AcceptButton = Me.btn_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 167)
        Me.Controls.Add(Me.lbl_text)
        Me.Controls.Add(Me.btn_ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Finkel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About Professor Irving Finkel"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_text As Label
    Friend WithEvents btn_ok As Button
End Class
