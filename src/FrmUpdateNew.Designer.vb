<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUpdateNew
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.BtnUpdate = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblMessage
        '
        Me.LblMessage.Location = New System.Drawing.Point(12, 15)
        Me.LblMessage.Size = New System.Drawing.Size(320, 40)
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Location = New System.Drawing.Point(156, 65)
        Me.BtnUpdate.Size = New System.Drawing.Size(85, 30)
        Me.BtnUpdate.Text = "Update"
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(247, 65)
        Me.BtnCancel.Size = New System.Drawing.Size(85, 30)
        Me.BtnCancel.Text = "Cancel"
        '
        'FrmUpdateNew
        '
        Me.AcceptButton = Me.BtnUpdate
        Me.CancelButton = Me.BtnCancel
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(344, 107)
        Me.Controls.Add(Me.LblMessage)
        Me.Controls.Add(Me.BtnUpdate)
        Me.Controls.Add(Me.BtnCancel)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblMessage As Label
    Friend WithEvents BtnUpdate As Button
    Friend WithEvents BtnCancel As Button
End Class
