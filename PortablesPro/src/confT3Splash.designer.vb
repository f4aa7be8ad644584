Partial Class confT3Splash
    Inherits Renriren.Controls.ConfigSection

    Friend WithEvents tlpConfig As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblHeaderTxt As Renriren.Controls.Label
    Friend WithEvents chkEnabled As Renriren.Controls.CheckBox
    Friend WithEvents lblInfoTxt As Renriren.Controls.Label
    Friend WithEvents txtHeader As Renriren.Controls.TextBox
    Friend WithEvents txtInfo As Renriren.Controls.TextBox

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblEnabled As Renriren.Controls.Label
    Friend WithEvents pnlScreen As T4Screen

    Private Sub InitializeComponent()
        Me.tlpConfig = New Renriren.Controls.TableLayoutPanel()
        Me.txtHeader = New Renriren.Controls.TextBox()
        Me.txtInfo = New Renriren.Controls.TextBox()
        Me.lblEnabled = New Renriren.Controls.Label()
        Me.chkEnabled = New Renriren.Controls.CheckBox()
        Me.lblHeaderTxt = New Renriren.Controls.Label()
        Me.lblInfoTxt = New Renriren.Controls.Label()
        Me.pnlScreen = New PortablesPro.T4Screen()
        Me.tlpConfig.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpConfig
        '
        Me.tlpConfig.AutoSize = True
        Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig.ColumnCount = 2
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig.Controls.Add(Me.txtHeader, 1, 1)
        Me.tlpConfig.Controls.Add(Me.txtInfo, 1, 2)
        Me.tlpConfig.Controls.Add(Me.lblEnabled, 0, 0)
        Me.tlpConfig.Controls.Add(Me.chkEnabled, 1, 0)
        Me.tlpConfig.Controls.Add(Me.lblHeaderTxt, 0, 1)
        Me.tlpConfig.Controls.Add(Me.lblInfoTxt, 0, 2)
        Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.RowCount = 3
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(350, 78)
        Me.tlpConfig.TabIndex = 1
        '
        'txtHeader
        '
        Me.txtHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeader.Identifier = Nothing
        Me.txtHeader.IsChanged = False
        Me.txtHeader.IsError = False
        Me.txtHeader.IsReadOnly = False
        Me.txtHeader.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.txtHeader.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.txtHeader.Location = New System.Drawing.Point(203, 23)
        Me.txtHeader.MaxLength = 23
        Me.txtHeader.Name = "txtHeader"
        Me.txtHeader.Prefix = Nothing
        Me.txtHeader.Size = New System.Drawing.Size(144, 23)
        Me.txtHeader.Suffix = Nothing
        Me.txtHeader.TabIndex = 10
        '
        'txtInfo
        '
        Me.txtInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfo.Identifier = Nothing
        Me.txtInfo.IsChanged = False
        Me.txtInfo.IsError = False
        Me.txtInfo.IsReadOnly = False
        Me.txtInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.txtInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.txtInfo.Location = New System.Drawing.Point(203, 52)
        Me.txtInfo.MaxLength = 35
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.Prefix = Nothing
        Me.txtInfo.Size = New System.Drawing.Size(144, 23)
        Me.txtInfo.Suffix = Nothing
        Me.txtInfo.TabIndex = 11
        '
        'lblEnabled
        '
        Me.lblEnabled.AutoSize = True
        Me.lblEnabled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEnabled.Identifier = "SplashEnabled"
        Me.lblEnabled.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblEnabled.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.lblEnabled.Location = New System.Drawing.Point(3, 0)
        Me.lblEnabled.Name = "lblEnabled"
        Me.lblEnabled.OverrideColor = True
        Me.lblEnabled.Prefix = Nothing
        Me.lblEnabled.Size = New System.Drawing.Size(194, 20)
        Me.lblEnabled.Suffix = Nothing
        Me.lblEnabled.TabIndex = 15
        Me.lblEnabled.Text = "Splash Enabled"
        Me.lblEnabled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkEnabled
        '
        Me.chkEnabled.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkEnabled.AutoSize = True
        Me.chkEnabled.Identifier = Nothing
        Me.chkEnabled.IsChanged = False
        Me.chkEnabled.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.chkEnabled.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.chkEnabled.Location = New System.Drawing.Point(203, 3)
        Me.chkEnabled.Name = "chkEnabled"
        Me.chkEnabled.PartnerLabel = Me.lblEnabled
        Me.chkEnabled.Prefix = Nothing
        Me.chkEnabled.Size = New System.Drawing.Size(15, 14)
        Me.chkEnabled.Suffix = Nothing
        Me.chkEnabled.TabIndex = 7
        Me.chkEnabled.UseVisualStyleBackColor = True
        Me.chkEnabled.WordWrap = False
        '
        'lblHeaderTxt
        '
        Me.lblHeaderTxt.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblHeaderTxt.AutoSize = True
        Me.lblHeaderTxt.Identifier = "HeaderText"
        Me.lblHeaderTxt.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblHeaderTxt.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.lblHeaderTxt.Location = New System.Drawing.Point(127, 27)
        Me.lblHeaderTxt.Name = "lblHeaderTxt"
        Me.lblHeaderTxt.OverrideColor = True
        Me.lblHeaderTxt.Prefix = Nothing
        Me.lblHeaderTxt.Size = New System.Drawing.Size(70, 15)
        Me.lblHeaderTxt.Suffix = Nothing
        Me.lblHeaderTxt.TabIndex = 4
        Me.lblHeaderTxt.Text = "Header Text"
        '
        'lblInfoTxt
        '
        Me.lblInfoTxt.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblInfoTxt.AutoSize = True
        Me.lblInfoTxt.Identifier = "InfoText"
        Me.lblInfoTxt.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblInfoTxt.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.lblInfoTxt.Location = New System.Drawing.Point(144, 56)
        Me.lblInfoTxt.Name = "lblInfoTxt"
        Me.lblInfoTxt.OverrideColor = True
        Me.lblInfoTxt.Prefix = Nothing
        Me.lblInfoTxt.Size = New System.Drawing.Size(53, 15)
        Me.lblInfoTxt.Suffix = Nothing
        Me.lblInfoTxt.TabIndex = 8
        Me.lblInfoTxt.Text = "Info Text"
        '
        'pnlScreen
        '
        Me.pnlScreen.BackColor = System.Drawing.Color.Transparent
        Me.pnlScreen.BackgroundImage = Global.PortablesPro.My.Resources.Resources.blank_screen
        Me.pnlScreen.Location = New System.Drawing.Point(530, 10)
        Me.pnlScreen.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.pnlScreen.MaximumSize = New System.Drawing.Size(214, 117)
        Me.pnlScreen.MinimumSize = New System.Drawing.Size(214, 117)
        Me.pnlScreen.Name = "pnlScreen"
        Me.pnlScreen.Size = New System.Drawing.Size(214, 117)
        Me.pnlScreen.TabIndex = 4
        '
        'confT4Splash
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpConfig)
        Me.Controls.Add(Me.pnlScreen)
        Me.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Identifier = "SplashScreens"
        Me.Name = "confT4Splash"
        Me.Size = New System.Drawing.Size(937, 160)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
