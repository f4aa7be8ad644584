Partial Class confT4Bay
    Inherits Renriren.Controls.ConfigSection

    Friend WithEvents tlpConfig As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblBay1 As Renriren.Controls.Label
    Friend WithEvents lblBay2 As Renriren.Controls.Label
    Friend WithEvents lblBay3 As Renriren.Controls.Label
    Friend WithEvents lblBay4 As Renriren.Controls.Label
    Friend WithEvents cmbBay1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbBay3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbBay4 As Renriren.Controls.ComboBox
    Friend WithEvents cmbBay2 As Renriren.Controls.ComboBox
    Friend WithEvents imgGasPro As Renriren.Controls.PictureBox

    Private Sub InitializeComponent()
        Me.tlpConfig = New Renriren.Controls.TableLayoutPanel()
        Me.cmbBay4 = New Renriren.Controls.ComboBox()
        Me.lblBay4 = New Renriren.Controls.Label()
        Me.cmbBay2 = New Renriren.Controls.ComboBox()
        Me.lblBay2 = New Renriren.Controls.Label()
        Me.imgGasPro = New Renriren.Controls.PictureBox()
        Me.lblBay1 = New Renriren.Controls.Label()
        Me.cmbBay1 = New Renriren.Controls.ComboBox()
        Me.lblBay3 = New Renriren.Controls.Label()
        Me.cmbBay3 = New Renriren.Controls.ComboBox()
        Me.tlpConfig.SuspendLayout()
        CType(Me.imgGasPro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpConfig
        '
        Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig.ColumnCount = 5
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpConfig.Controls.Add(Me.cmbBay4, 3, 3)
        Me.tlpConfig.Controls.Add(Me.lblBay4, 3, 2)
        Me.tlpConfig.Controls.Add(Me.cmbBay2, 3, 1)
        Me.tlpConfig.Controls.Add(Me.lblBay2, 3, 0)
        Me.tlpConfig.Controls.Add(Me.imgGasPro, 2, 0)
        Me.tlpConfig.Controls.Add(Me.lblBay1, 1, 0)
        Me.tlpConfig.Controls.Add(Me.cmbBay1, 1, 1)
        Me.tlpConfig.Controls.Add(Me.lblBay3, 1, 2)
        Me.tlpConfig.Controls.Add(Me.cmbBay3, 1, 3)
        Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpConfig.Location = New System.Drawing.Point(170, 10)
        Me.tlpConfig.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.RowCount = 4
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpConfig.Size = New System.Drawing.Size(575, 293)
        Me.tlpConfig.TabIndex = 1
        '
        'cmbBay4
        '
        Me.cmbBay4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmbBay4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBay4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBay4.FormattingEnabled = True
        Me.cmbBay4.IsChanged = False
        Me.cmbBay4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.cmbBay4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbBay4.Location = New System.Drawing.Point(429, 133)
        Me.cmbBay4.Name = "cmbBay4"
        Me.cmbBay4.Size = New System.Drawing.Size(120, 24)
        Me.cmbBay4.TabIndex = 8
        Me.cmbBay4.TextInputIsAllowed = False
        '
        'lblBay4
        '
        Me.lblBay4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblBay4.AutoSize = True
        Me.lblBay4.Identifier = "Bay"
        Me.lblBay4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        Me.lblBay4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblBay4.Location = New System.Drawing.Point(468, 115)
        Me.lblBay4.Name = "lblBay4"
        Me.lblBay4.OverrideColor = True
        Me.lblBay4.Prefix = Nothing
        Me.lblBay4.Size = New System.Drawing.Size(41, 15)
        Me.lblBay4.Suffix = " 4"
        Me.lblBay4.TabIndex = 4
        Me.lblBay4.Text = "Label4"
        '
        'cmbBay2
        '
        Me.cmbBay2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmbBay2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBay2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBay2.FormattingEnabled = True
        Me.cmbBay2.IsChanged = False
        Me.cmbBay2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.cmbBay2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbBay2.Location = New System.Drawing.Point(429, 43)
        Me.cmbBay2.Name = "cmbBay2"
        Me.cmbBay2.Size = New System.Drawing.Size(120, 24)
        Me.cmbBay2.TabIndex = 7
        Me.cmbBay2.TextInputIsAllowed = False
        '
        'lblBay2
        '
        Me.lblBay2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblBay2.AutoSize = True
        Me.lblBay2.Identifier = "Bay"
        Me.lblBay2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        Me.lblBay2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblBay2.Location = New System.Drawing.Point(468, 25)
        Me.lblBay2.Name = "lblBay2"
        Me.lblBay2.OverrideColor = True
        Me.lblBay2.Prefix = Nothing
        Me.lblBay2.Size = New System.Drawing.Size(41, 15)
        Me.lblBay2.Suffix = " 2"
        Me.lblBay2.TabIndex = 2
        Me.lblBay2.Text = "Label2"
        '
        'imgGasPro
        '
        Me.imgGasPro.BackColor = System.Drawing.Color.Transparent
        Me.imgGasPro.BackgroundImage = My.Resources.Resources.T4_bays1
        Me.imgGasPro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.imgGasPro.Image = Nothing
        Me.imgGasPro.Location = New System.Drawing.Point(153, 3)
        Me.imgGasPro.Name = "imgGasPro"
        Me.tlpConfig.SetRowSpan(Me.imgGasPro, 4)
        Me.imgGasPro.Size = New System.Drawing.Size(268, 287)
        Me.imgGasPro.TabIndex = 0
        Me.imgGasPro.TabStop = False
        '
        'lblBay1
        '
        Me.lblBay1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblBay1.AutoSize = True
        Me.lblBay1.Identifier = "Bay"
        Me.lblBay1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        Me.lblBay1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblBay1.Location = New System.Drawing.Point(64, 25)
        Me.lblBay1.Name = "lblBay1"
        Me.lblBay1.OverrideColor = True
        Me.lblBay1.Prefix = Nothing
        Me.lblBay1.Size = New System.Drawing.Size(41, 15)
        Me.lblBay1.Suffix = " 1"
        Me.lblBay1.TabIndex = 1
        Me.lblBay1.Text = "Label1"
        '
        'cmbBay1
        '
        Me.cmbBay1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmbBay1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBay1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBay1.FormattingEnabled = True
        Me.cmbBay1.IsChanged = False
        Me.cmbBay1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.cmbBay1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbBay1.Location = New System.Drawing.Point(25, 43)
        Me.cmbBay1.Name = "cmbBay1"
        Me.cmbBay1.Size = New System.Drawing.Size(120, 24)
        Me.cmbBay1.TabIndex = 5
        Me.cmbBay1.TextInputIsAllowed = False
        '
        'lblBay3
        '
        Me.lblBay3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblBay3.AutoSize = True
        Me.lblBay3.Identifier = "Bay"
        Me.lblBay3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        Me.lblBay3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblBay3.Location = New System.Drawing.Point(64, 115)
        Me.lblBay3.Name = "lblBay3"
        Me.lblBay3.OverrideColor = True
        Me.lblBay3.Prefix = Nothing
        Me.lblBay3.Size = New System.Drawing.Size(41, 15)
        Me.lblBay3.Suffix = " 3"
        Me.lblBay3.TabIndex = 3
        Me.lblBay3.Text = "Label3"
        '
        'cmbBay3
        '
        Me.cmbBay3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmbBay3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBay3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBay3.FormattingEnabled = True
        Me.cmbBay3.IsChanged = False
        Me.cmbBay3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.cmbBay3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbBay3.Location = New System.Drawing.Point(25, 133)
        Me.cmbBay3.Name = "cmbBay3"
        Me.cmbBay3.Size = New System.Drawing.Size(120, 24)
        Me.cmbBay3.TabIndex = 6
        Me.cmbBay3.TextInputIsAllowed = False
        '
        'confT4Bay
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Identifier = "FittedSensors"
        Me.Name = "confT4Bay"
        Me.Padding = New System.Windows.Forms.Padding(170, 10, 10, 20)
        Me.Size = New System.Drawing.Size(834, 323)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        CType(Me.imgGasPro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
