<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUploadNew
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboSchools = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtBamId = New System.Windows.Forms.TextBox()
        Me.BtnUpload = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Text = "School:"
        '
        'CboSchools
        '
        Me.CboSchools.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSchools.Location = New System.Drawing.Point(12, 38)
        Me.CboSchools.Size = New System.Drawing.Size(320, 25)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 73)
        Me.Label2.Text = "BAM Id:"
        '
        'TxtBamId
        '
        Me.TxtBamId.Location = New System.Drawing.Point(12, 96)
        Me.TxtBamId.Size = New System.Drawing.Size(320, 25)
        '
        'BtnUpload
        '
        Me.BtnUpload.Location = New System.Drawing.Point(156, 133)
        Me.BtnUpload.Size = New System.Drawing.Size(85, 30)
        Me.BtnUpload.Text = "Upload"
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(247, 133)
        Me.BtnCancel.Size = New System.Drawing.Size(85, 30)
        Me.BtnCancel.Text = "Cancel"
        '
        'FrmUploadNew
        '
        Me.AcceptButton = Me.BtnUpload
        Me.CancelButton = Me.BtnCancel
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(344, 175)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CboSchools)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtBamId)
        Me.Controls.Add(Me.BtnUpload)
        Me.Controls.Add(Me.BtnCancel)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Upload"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents CboSchools As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtBamId As TextBox
    Friend WithEvents BtnUpload As Button
    Friend WithEvents BtnCancel As Button
End Class
