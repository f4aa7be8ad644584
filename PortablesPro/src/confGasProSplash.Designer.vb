Partial Class confGasProSplash
    Inherits Renriren.Controls.ConfigSection

    Friend WithEvents imgSplash As Renriren.Controls.PictureBox
    Friend WithEvents tlpConfig As Renriren.Controls.TableLayoutPanel
    Friend WithEvents btnSelect As Renriren.Controls.Button
    Friend WithEvents trkContrast As System.Windows.Forms.TrackBar

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblHeaderTxt As Renriren.Controls.Label
    Friend WithEvents chkInvert As Renriren.Controls.CheckBox
    Friend WithEvents pnlSplash As Renriren.Controls.Panel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents lblHeader As Renriren.Controls.Label
    Friend WithEvents chkEnabled As Renriren.Controls.CheckBox
    Friend WithEvents lblInfoTxt As Renriren.Controls.Label
    Friend WithEvents lblContrast As Renriren.Controls.Label
    Friend WithEvents chkImage As Renriren.Controls.CheckBox
    Friend WithEvents txtHeader As Renriren.Controls.TextBox
    Friend WithEvents txtInfo As Renriren.Controls.TextBox
    Friend WithEvents lblPath As Renriren.Controls.Label
    Friend WithEvents bgwIcon As System.ComponentModel.BackgroundWorker
    Friend WithEvents tmrScroll As System.Windows.Forms.Timer
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tlpConfig = New Renriren.Controls.TableLayoutPanel()
        Me.txtHeader = New Renriren.Controls.TextBox()
        Me.txtInfo = New Renriren.Controls.TextBox()
        Me.lblHeaderTxt = New Renriren.Controls.Label()
        Me.lblInfoTxt = New Renriren.Controls.Label()
        Me.lblContrast = New Renriren.Controls.Label()
        Me.lblPath = New Renriren.Controls.Label()
        Me.trkContrast = New System.Windows.Forms.TrackBar()
        Me.lblEnabled = New Renriren.Controls.Label()
        Me.lblImage = New Renriren.Controls.Label()
        Me.chkInvert = New Renriren.Controls.CheckBox()
        Me.lblInvert = New Renriren.Controls.Label()
        Me.btnSelect = New Renriren.Controls.Button()
        Me.chkEnabled = New Renriren.Controls.CheckBox()
        Me.chkImage = New Renriren.Controls.CheckBox()
        Me.bgwIcon = New System.ComponentModel.BackgroundWorker()
        Me.tmrScroll = New System.Windows.Forms.Timer(Me.components)
        Me.pnlSplash = New Renriren.Controls.Panel()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.lblHeader = New Renriren.Controls.Label()
        Me.imgSplash = New Renriren.Controls.PictureBox()
        Me.tlpConfig.SuspendLayout()
        CType(Me.trkContrast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSplash.SuspendLayout()
        CType(Me.imgSplash, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.tlpConfig.Controls.Add(Me.lblHeaderTxt, 0, 1)
        Me.tlpConfig.Controls.Add(Me.lblInfoTxt, 0, 2)
        Me.tlpConfig.Controls.Add(Me.lblContrast, 0, 5)
        Me.tlpConfig.Controls.Add(Me.lblPath, 0, 4)
        Me.tlpConfig.Controls.Add(Me.trkContrast, 1, 5)
        Me.tlpConfig.Controls.Add(Me.lblEnabled, 0, 0)
        Me.tlpConfig.Controls.Add(Me.lblImage, 0, 3)
        Me.tlpConfig.Controls.Add(Me.chkInvert, 1, 6)
        Me.tlpConfig.Controls.Add(Me.lblInvert, 0, 6)
        Me.tlpConfig.Controls.Add(Me.btnSelect, 1, 4)
        Me.tlpConfig.Controls.Add(Me.chkEnabled, 1, 0)
        Me.tlpConfig.Controls.Add(Me.chkImage, 1, 3)
        Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.Padding = New System.Windows.Forms.Padding(10, 5, 0, 0)
        Me.tlpConfig.RowCount = 7
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(360, 202)
        Me.tlpConfig.TabIndex = 1
        '
        'txtHeader
        '
        Me.txtHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeader.Identifier = Nothing
        Me.txtHeader.IsChanged = False
        Me.txtHeader.IsError = False
        Me.txtHeader.IsReadOnly = False
        Me.txtHeader.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ForceDisable
        Me.txtHeader.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtHeader.Location = New System.Drawing.Point(213, 28)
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
        Me.txtInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ForceDisable
        Me.txtInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtInfo.Location = New System.Drawing.Point(213, 57)
        Me.txtInfo.MaxLength = 35
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.Prefix = Nothing
        Me.txtInfo.Size = New System.Drawing.Size(144, 23)
        Me.txtInfo.Suffix = Nothing
        Me.txtInfo.TabIndex = 11
        '
        'lblHeaderTxt
        '
        Me.lblHeaderTxt.AutoSize = True
        Me.lblHeaderTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHeaderTxt.Identifier = "HeaderText"
        Me.lblHeaderTxt.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ForceDisable
        Me.lblHeaderTxt.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblHeaderTxt.Location = New System.Drawing.Point(13, 25)
        Me.lblHeaderTxt.Name = "lblHeaderTxt"
        Me.lblHeaderTxt.OverrideColor = True
        Me.lblHeaderTxt.Prefix = Nothing
        Me.lblHeaderTxt.Size = New System.Drawing.Size(194, 29)
        Me.lblHeaderTxt.Suffix = Nothing
        Me.lblHeaderTxt.TabIndex = 4
        Me.lblHeaderTxt.Text = "Header Text"
        Me.lblHeaderTxt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInfoTxt
        '
        Me.lblInfoTxt.AutoSize = True
        Me.lblInfoTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfoTxt.Identifier = "InfoText"
        Me.lblInfoTxt.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ForceDisable
        Me.lblInfoTxt.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblInfoTxt.Location = New System.Drawing.Point(13, 54)
        Me.lblInfoTxt.Name = "lblInfoTxt"
        Me.lblInfoTxt.OverrideColor = True
        Me.lblInfoTxt.Prefix = Nothing
        Me.lblInfoTxt.Size = New System.Drawing.Size(194, 29)
        Me.lblInfoTxt.Suffix = Nothing
        Me.lblInfoTxt.TabIndex = 8
        Me.lblInfoTxt.Text = "Info Text"
        Me.lblInfoTxt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblContrast
        '
        Me.lblContrast.AutoSize = True
        Me.lblContrast.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblContrast.Enabled = False
        Me.lblContrast.Identifier = "SetContrast"
        Me.lblContrast.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ForceDisable
        Me.lblContrast.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblContrast.Location = New System.Drawing.Point(13, 131)
        Me.lblContrast.Name = "lblContrast"
        Me.lblContrast.OverrideColor = True
        Me.lblContrast.Prefix = Nothing
        Me.lblContrast.Size = New System.Drawing.Size(194, 51)
        Me.lblContrast.Suffix = Nothing
        Me.lblContrast.TabIndex = 9
        Me.lblContrast.Text = "Set Contrast"
        Me.lblContrast.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath
        '
        Me.lblPath.AutoSize = True
        Me.lblPath.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPath.Enabled = False
        Me.lblPath.Identifier = "SelectImage"
        Me.lblPath.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ForceDisable
        Me.lblPath.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblPath.Location = New System.Drawing.Point(13, 103)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.OverrideColor = True
        Me.lblPath.Prefix = Nothing
        Me.lblPath.Size = New System.Drawing.Size(194, 28)
        Me.lblPath.Suffix = Nothing
        Me.lblPath.TabIndex = 14
        Me.lblPath.Text = "Select Image"
        Me.lblPath.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'trkContrast
        '
        Me.trkContrast.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.trkContrast.Enabled = False
        Me.trkContrast.Location = New System.Drawing.Point(213, 134)
        Me.trkContrast.Maximum = 255
        Me.trkContrast.Name = "trkContrast"
        Me.trkContrast.Size = New System.Drawing.Size(144, 45)
        Me.trkContrast.TabIndex = 3
        Me.trkContrast.Value = 128
        '
        'lblEnabled
        '
        Me.lblEnabled.AutoSize = True
        Me.lblEnabled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEnabled.Identifier = "SplashEnabled"
        Me.lblEnabled.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ForceDisable
        Me.lblEnabled.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblEnabled.Location = New System.Drawing.Point(13, 5)
        Me.lblEnabled.Name = "lblEnabled"
        Me.lblEnabled.OverrideColor = True
        Me.lblEnabled.Prefix = Nothing
        Me.lblEnabled.Size = New System.Drawing.Size(194, 20)
        Me.lblEnabled.Suffix = Nothing
        Me.lblEnabled.TabIndex = 15
        Me.lblEnabled.Text = "Splash Enabled"
        Me.lblEnabled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblImage
        '
        Me.lblImage.AutoSize = True
        Me.lblImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblImage.Identifier = "ChangeImage"
        Me.lblImage.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ForceDisable
        Me.lblImage.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblImage.Location = New System.Drawing.Point(13, 83)
        Me.lblImage.Name = "lblImage"
        Me.lblImage.OverrideColor = True
        Me.lblImage.Prefix = Nothing
        Me.lblImage.Size = New System.Drawing.Size(194, 20)
        Me.lblImage.Suffix = Nothing
        Me.lblImage.TabIndex = 16
        Me.lblImage.Text = "Change Image"
        Me.lblImage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkInvert
        '
        Me.chkInvert.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkInvert.AutoSize = True
        Me.chkInvert.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInvert.Enabled = False
        Me.chkInvert.Identifier = Nothing
        Me.chkInvert.IsChanged = False
        Me.chkInvert.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ForceDisable
        Me.chkInvert.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkInvert.Location = New System.Drawing.Point(213, 185)
        Me.chkInvert.Name = "chkInvert"
        Me.chkInvert.PartnerLabel = Nothing
        Me.chkInvert.Prefix = Nothing
        Me.chkInvert.Size = New System.Drawing.Size(15, 14)
        Me.chkInvert.Suffix = Nothing
        Me.chkInvert.TabIndex = 5
        Me.chkInvert.UseVisualStyleBackColor = True
        Me.chkInvert.WordWrap = False
        '
        'lblInvert
        '
        Me.lblInvert.AutoSize = True
        Me.lblInvert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInvert.Enabled = False
        Me.lblInvert.Identifier = "InvertColours"
        Me.lblInvert.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ForceDisable
        Me.lblInvert.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblInvert.Location = New System.Drawing.Point(13, 182)
        Me.lblInvert.Name = "lblInvert"
        Me.lblInvert.OverrideColor = True
        Me.lblInvert.Prefix = Nothing
        Me.lblInvert.Size = New System.Drawing.Size(194, 20)
        Me.lblInvert.Suffix = Nothing
        Me.lblInvert.TabIndex = 17
        Me.lblInvert.Text = "Invert Colours"
        Me.lblInvert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSelect
        '
        Me.btnSelect.AutosizeWidthOnText = False
        Me.btnSelect.BackColor = System.Drawing.Color.Transparent
        Me.btnSelect.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSelect.Enabled = False
        Me.btnSelect.Flash = False
        Me.btnSelect.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnSelect.Identifier = Nothing
        Me.btnSelect.Image = Nothing
        Me.btnSelect.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ForceDisable
        Me.btnSelect.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnSelect.Location = New System.Drawing.Point(213, 106)
        Me.btnSelect.MenuStyle = False
        Me.btnSelect.MinimumAutosizeWidth = 20
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.PadAutosizeWidth = 5
        Me.btnSelect.Prefix = Nothing
        Me.btnSelect.Selected = False
        Me.btnSelect.Size = New System.Drawing.Size(46, 22)
        Me.btnSelect.Suffix = Nothing
        Me.btnSelect.TabIndex = 2
        Me.btnSelect.Text = "..."
        Me.btnSelect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkEnabled
        '
        Me.chkEnabled.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkEnabled.AutoSize = True
        Me.chkEnabled.Identifier = Nothing
        Me.chkEnabled.IsChanged = False
        Me.chkEnabled.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ForceDisable
        Me.chkEnabled.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkEnabled.Location = New System.Drawing.Point(213, 8)
        Me.chkEnabled.Name = "chkEnabled"
        Me.chkEnabled.PartnerLabel = Nothing
        Me.chkEnabled.Prefix = Nothing
        Me.chkEnabled.Size = New System.Drawing.Size(15, 14)
        Me.chkEnabled.Suffix = Nothing
        Me.chkEnabled.TabIndex = 7
        Me.chkEnabled.UseVisualStyleBackColor = True
        Me.chkEnabled.WordWrap = False
        '
        'chkImage
        '
        Me.chkImage.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkImage.AutoSize = True
        Me.chkImage.Identifier = Nothing
        Me.chkImage.IsChanged = False
        Me.chkImage.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ForceDisable
        Me.chkImage.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkImage.Location = New System.Drawing.Point(213, 86)
        Me.chkImage.Name = "chkImage"
        Me.chkImage.PartnerLabel = Nothing
        Me.chkImage.Prefix = Nothing
        Me.chkImage.Size = New System.Drawing.Size(15, 14)
        Me.chkImage.Suffix = Nothing
        Me.chkImage.TabIndex = 12
        Me.chkImage.UseVisualStyleBackColor = True
        Me.chkImage.WordWrap = False
        '
        'tmrScroll
        '
        Me.tmrScroll.Enabled = True
        Me.tmrScroll.Interval = 500
        '
        'pnlSplash
        '
        Me.pnlSplash.BackColor = System.Drawing.Color.Transparent
        Me.pnlSplash.BackgroundImage = My.Resources.Resources.blank_screen
        Me.pnlSplash.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.Empty
        Me.pnlSplash.BorderBottom = False
        Me.pnlSplash.BorderLeft = False
        Me.pnlSplash.BorderRight = False
        Me.pnlSplash.BorderTop = False
        Me.pnlSplash.Controls.Add(Me.lblInfo)
        Me.pnlSplash.Controls.Add(Me.lblHeader)
        Me.pnlSplash.Controls.Add(Me.imgSplash)
        Me.pnlSplash.Highlight = False
        Me.pnlSplash.Location = New System.Drawing.Point(540, 10)
        Me.pnlSplash.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.pnlSplash.MaximumSize = New System.Drawing.Size(214, 117)
        Me.pnlSplash.MinimumSize = New System.Drawing.Size(214, 117)
        Me.pnlSplash.Name = "pnlSplash"
        Me.pnlSplash.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.pnlSplash.Size = New System.Drawing.Size(214, 117)
        Me.pnlSplash.TabIndex = 6
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.ForeColor = System.Drawing.Color.Black
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ForceDisable
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblInfo.Location = New System.Drawing.Point(10, 89)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = False
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(196, 14)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 3
        Me.lblInfo.Text = "Detecting gas, saving lives"
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Consolas", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblHeader.ForeColor = System.Drawing.Color.Black
        Me.lblHeader.Identifier = Nothing
        Me.lblHeader.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ForceDisable
        Me.lblHeader.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblHeader.Location = New System.Drawing.Point(83, 35)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.OverrideColor = False
        Me.lblHeader.Prefix = Nothing
        Me.lblHeader.Size = New System.Drawing.Size(72, 19)
        Me.lblHeader.Suffix = Nothing
        Me.lblHeader.TabIndex = 2
        Me.lblHeader.Text = "Renriren"
        '
        'imgSplash
        '
        Me.imgSplash.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.imgSplash.BackColor = System.Drawing.Color.Transparent
        Me.imgSplash.Image = My.Resources.Resources.loading
        Me.imgSplash.Location = New System.Drawing.Point(13, 16)
        Me.imgSplash.Name = "imgSplash"
        Me.imgSplash.Size = New System.Drawing.Size(64, 64)
        Me.imgSplash.TabIndex = 1
        Me.imgSplash.TabStop = False
        '
        'confGasProSplash
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Controls.Add(Me.pnlSplash)
        Me.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Identifier = "SplashScreens"
        Me.Name = "confGasProSplash"
        Me.Size = New System.Drawing.Size(937, 232)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        CType(Me.trkContrast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSplash.ResumeLayout(False)
        Me.pnlSplash.PerformLayout()
        CType(Me.imgSplash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblEnabled As Renriren.Controls.Label
    Friend WithEvents lblImage As Renriren.Controls.Label
    Friend WithEvents lblInvert As Renriren.Controls.Label
End Class
