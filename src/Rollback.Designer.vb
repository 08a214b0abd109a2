<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rollback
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
        Me.lbl_text = New System.Windows.Forms.Label()
        Me.lv = New System.Windows.Forms.ListView()
        Me.col_player = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_move = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_from = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_to = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_captures = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_text
        '
        Me.lbl_text.AutoSize = True
        Me.lbl_text.Location = New System.Drawing.Point(12, 9)
        Me.lbl_text.Name = "lbl_text"
        Me.lbl_text.Size = New System.Drawing.Size(330, 13)
        Me.lbl_text.TabIndex = 3
        Me.lbl_text.Text = "Choose a move. It and every move after it are taken back."
        '
        'lv
        '
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.col_player, Me.col_move, Me.col_from, Me.col_to, Me.col_captures})
        Me.lv.FullRowSelect = True
        Me.lv.HideSelection = False
        Me.lv.Location = New System.Drawing.Point(12, 28)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(380, 240)
        Me.lv.TabIndex = 0
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'col_player
        '
        Me.col_player.Text = "Player"
        Me.col_player.Width = 120
        '
        'col_move
        '
        Me.col_move.Text = "Move"
        Me.col_move.Width = 60
        '
        'col_from
        '
        Me.col_from.Text = "From"
        Me.col_from.Width = 60
        '
        'col_to
        '
        Me.col_to.Text = "To"
        Me.col_to.Width = 60
        '
        'col_captures
        '
        Me.col_captures.Text = "Captures"
        Me.col_captures.Width = 70
        '
        'btn_ok
        '
        Me.btn_ok.Location = New System.Drawing.Point(404, 28)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(88, 27)
        Me.btn_ok.TabIndex = 1
        Me.btn_ok.Text = "Roll back"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_cancel.Location = New System.Drawing.Point(404, 61)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(88, 27)
        Me.btn_cancel.TabIndex = 2
        Me.btn_cancel.Text = "Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'Rollback
        '
        Me.AcceptButton = Me.btn_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn_cancel
        Me.ClientSize = New System.Drawing.Size(504, 280)
        Me.Controls.Add(Me.lbl_text)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.btn_cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Rollback"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Roll back moves"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_text As Label
    Friend WithEvents lv As ListView
    Friend WithEvents col_player As ColumnHeader
    Friend WithEvents col_move As ColumnHeader
    Friend WithEvents col_from As ColumnHeader
    Friend WithEvents col_to As ColumnHeader
    Friend WithEvents col_captures As ColumnHeader
    Friend WithEvents btn_ok As Button
    Friend WithEvents btn_cancel As Button
End Class
