<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNewMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNewMain))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.BtnStart = New VallaZa.CustomButton()
        Me.BtnUpdate = New VallaZa.CustomButton()
        Me.FkPanel1 = New VallaZa.fkPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CboFolders = New VallaZa.AdvancedComboBox()
        Me.BtnUpload = New VallaZa.CustomButton()
        Me.BtnNewSchool = New VallaZa.CustomButton()
        Me.BtnClose = New VallaZa.CustomButton()
        Me.FkPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(187, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 25)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Select a school below"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(146, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(264, 45)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "VallaZa"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(213, 311)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(130, 21)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Zalnevel Software"
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnStart.BackColor = System.Drawing.Color.Transparent
        Me.BtnStart.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.BtnStart.FlatAppearance.BorderSize = 2
        Me.BtnStart.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnStart.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.BtnStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.BtnStart.Image2 = Nothing
        Me.BtnStart.Location = New System.Drawing.Point(172, 203)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(331, 53)
        Me.BtnStart.TabIndex = 0
        Me.BtnStart.TabStop = False
        Me.BtnStart.Text = "Start Zalnevel"
        Me.BtnStart.UseVisualStyleBackColor = False
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnUpdate.BackColor = System.Drawing.Color.Transparent
        Me.BtnUpdate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.BtnUpdate.FlatAppearance.BorderSize = 2
        Me.BtnUpdate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnUpdate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.BtnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.BtnUpdate.Image2 = Nothing
        Me.BtnUpdate.Location = New System.Drawing.Point(51, 203)
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(113, 53)
        Me.BtnUpdate.TabIndex = 3
        Me.BtnUpdate.TabStop = False
        Me.BtnUpdate.Text = "Update"
        Me.BtnUpdate.UseVisualStyleBackColor = False
        '
        'FkPanel1
        '
        Me.FkPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.FkPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.FkPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FkPanel1.BorderWidth = 1
        Me.FkPanel1.Controls.Add(Me.PictureBox1)
        Me.FkPanel1.Controls.Add(Me.CboFolders)
        Me.FkPanel1.Location = New System.Drawing.Point(53, 161)
        Me.FkPanel1.Name = "FkPanel1"
        Me.FkPanel1.Size = New System.Drawing.Size(451, 36)
        Me.FkPanel1.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.house
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(33, 34)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'CboFolders
        '
        Me.CboFolders.Dock = System.Windows.Forms.DockStyle.Right
        Me.CboFolders.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFolders.DropDownWidth = 400
        Me.CboFolders.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFolders.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.CboFolders.HighlightColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CboFolders.ItemHeight = 28
        Me.CboFolders.Location = New System.Drawing.Point(32, 0)
        Me.CboFolders.Name = "CboFolders"
        Me.CboFolders.Size = New System.Drawing.Size(417, 34)
        Me.CboFolders.TabIndex = 0
        '
        'BtnUpload
        '
        Me.BtnUpload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUpload.BackColor = System.Drawing.Color.Transparent
        Me.BtnUpload.FlatAppearance.BorderSize = 0
        Me.BtnUpload.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnUpload.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.BtnUpload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUpload.Image = My.Resources.Resources.plus
        Me.BtnUpload.Image2 = My.Resources.Resources.plus_white
        Me.BtnUpload.Location = New System.Drawing.Point(7, 311)
        Me.BtnUpload.Name = "BtnUpload"
        Me.BtnUpload.Size = New System.Drawing.Size(23, 23)
        Me.BtnUpload.TabIndex = 5
        Me.BtnUpload.TabStop = False
        Me.BtnUpload.UseVisualStyleBackColor = False
        '
        'BtnNewSchool
        '
        Me.BtnNewSchool.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnNewSchool.BackColor = System.Drawing.Color.Transparent
        Me.BtnNewSchool.FlatAppearance.BorderSize = 0
        Me.BtnNewSchool.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnNewSchool.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.BtnNewSchool.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNewSchool.Image = My.Resources.Resources.settings
        Me.BtnNewSchool.Image2 = My.Resources.Resources.settings_white
        Me.BtnNewSchool.Location = New System.Drawing.Point(7, 7)
        Me.BtnNewSchool.Name = "BtnNewSchool"
        Me.BtnNewSchool.Size = New System.Drawing.Size(23, 23)
        Me.BtnNewSchool.TabIndex = 4
        Me.BtnNewSchool.TabStop = False
        Me.BtnNewSchool.UseVisualStyleBackColor = False
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.BackColor = System.Drawing.Color.Transparent
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Image = My.Resources.Resources.cancel
        Me.BtnClose.Image2 = My.Resources.Resources.cancel_white
        Me.BtnClose.Location = New System.Drawing.Point(526, 7)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(23, 23)
        Me.BtnClose.TabIndex = 3
        Me.BtnClose.TabStop = False
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'FrmNewMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.BackgroundImage = My.Resources.Resources.background
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(556, 341)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.BtnStart)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnUpdate)
        Me.Controls.Add(Me.FkPanel1)
        Me.Controls.Add(Me.BtnUpload)
        Me.Controls.Add(Me.BtnNewSchool)
        Me.Controls.Add(Me.BtnClose)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNewMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "v"
        Me.FkPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnClose As CustomButton
    Friend WithEvents BtnNewSchool As CustomButton
    Friend WithEvents BtnUpload As CustomButton
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents BtnUpdate As CustomButton
    Friend WithEvents FkPanel1 As fkPanel
    Friend WithEvents CboFolders As AdvancedComboBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents BtnStart As CustomButton
    Friend WithEvents LinkLabel1 As LinkLabel
End Class
