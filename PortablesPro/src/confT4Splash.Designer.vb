Partial Class confT4Splash
    Inherits Crowcon.Controls.ConfigSection


    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    Friend WithEvents tlpConfig As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblHeaderTxt As Crowcon.Controls.Label
    Friend WithEvents chkEnabled As Crowcon.Controls.CheckBox
    Friend WithEvents lblInfoTxt As Crowcon.Controls.Label
    Friend WithEvents txtHeader As Crowcon.Controls.TextBox
    Friend WithEvents txtInfo As Crowcon.Controls.TextBox
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
    Private Sub InitializeComponent()
        tlpConfig = New Crowcon.Controls.TableLayoutPanel()
        txtHeader = New Crowcon.Controls.TextBox()
        txtInfo = New Crowcon.Controls.TextBox()
        lblEnabled = New Crowcon.Controls.Label()
        chkEnabled = New Crowcon.Controls.CheckBox()
        lblHeaderTxt = New Crowcon.Controls.Label()
        lblInfoTxt = New Crowcon.Controls.Label()
        pnlScreen = New PortablesPro.T4Screen()
        tlpConfig.SuspendLayout()
        SuspendLayout()
        ' 
        ' tlpConfig
        ' 
        tlpConfig.AutoSize = True
        tlpConfig.AutoSizeMode = AutoSizeMode.GrowAndShrink
        tlpConfig.ColumnCount = 2
        tlpConfig.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 200F))
        tlpConfig.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 150F))
        tlpConfig.Controls.Add(txtHeader, 1, 1)
        tlpConfig.Controls.Add(txtInfo, 1, 2)
        tlpConfig.Controls.Add(lblEnabled, 0, 0)
        tlpConfig.Controls.Add(chkEnabled, 1, 0)
        tlpConfig.Controls.Add(lblHeaderTxt, 0, 1)
        tlpConfig.Controls.Add(lblInfoTxt, 0, 2)
        tlpConfig.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        tlpConfig.Location = New Point(160, 10)
        tlpConfig.Margin = New Padding(10, 0, 10, 0)
        tlpConfig.Name = "tlpConfig"
        tlpConfig.RowCount = 3
        tlpConfig.RowStyles.Add(New RowStyle())
        tlpConfig.RowStyles.Add(New RowStyle())
        tlpConfig.RowStyles.Add(New RowStyle())
        tlpConfig.Size = New Size(350, 78)
        tlpConfig.TabIndex = 1
        ' 
        ' txtHeader
        ' 
        txtHeader.BorderStyle = BorderStyle.FixedSingle
        txtHeader.Identifier = Nothing
        txtHeader.IsChanged = False
        txtHeader.IsError = False
        txtHeader.IsReadOnly = False
        txtHeader.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Read
        txtHeader.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.BaseProduct
        txtHeader.Location = New Point(203, 23)
        txtHeader.MaxLength = 23
        txtHeader.Name = "txtHeader"
        txtHeader.Prefix = Nothing
        txtHeader.Size = New Size(144, 23)
        txtHeader.Suffix = Nothing
        txtHeader.TabIndex = 10
        ' 
        ' txtInfo
        ' 
        txtInfo.BorderStyle = BorderStyle.FixedSingle
        txtInfo.Identifier = Nothing
        txtInfo.IsChanged = False
        txtInfo.IsError = False
        txtInfo.IsReadOnly = False
        txtInfo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Read
        txtInfo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.BaseProduct
        txtInfo.Location = New Point(203, 52)
        txtInfo.MaxLength = 35
        txtInfo.Name = "txtInfo"
        txtInfo.Prefix = Nothing
        txtInfo.Size = New Size(144, 23)
        txtInfo.Suffix = Nothing
        txtInfo.TabIndex = 11
        ' 
        ' lblEnabled
        ' 
        lblEnabled.AutoSize = True
        lblEnabled.Dock = DockStyle.Fill
        lblEnabled.Identifier = "SplashEnabled"
        lblEnabled.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Read
        lblEnabled.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.BaseProduct
        lblEnabled.Location = New Point(3, 0)
        lblEnabled.Name = "lblEnabled"
        lblEnabled.OverrideColor = True
        lblEnabled.Prefix = Nothing
        lblEnabled.Size = New Size(194, 20)
        lblEnabled.Suffix = Nothing
        lblEnabled.TabIndex = 15
        lblEnabled.Text = "Splash Enabled"
        lblEnabled.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' chkEnabled
        ' 
        chkEnabled.Anchor = AnchorStyles.Left
        chkEnabled.AutoSize = True
        chkEnabled.Identifier = Nothing
        chkEnabled.IsChanged = False
        chkEnabled.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Read
        chkEnabled.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.BaseProduct
        chkEnabled.Location = New Point(203, 3)
        chkEnabled.Name = "chkEnabled"
        chkEnabled.PartnerLabel = lblEnabled
        chkEnabled.Prefix = Nothing
        chkEnabled.Size = New Size(15, 14)
        chkEnabled.Suffix = Nothing
        chkEnabled.TabIndex = 7
        chkEnabled.UseVisualStyleBackColor = True
        chkEnabled.WordWrap = False
        ' 
        ' lblHeaderTxt
        ' 
        lblHeaderTxt.Anchor = AnchorStyles.Right
        lblHeaderTxt.AutoSize = True
        lblHeaderTxt.Identifier = "HeaderText"
        lblHeaderTxt.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Read
        lblHeaderTxt.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.BaseProduct
        lblHeaderTxt.Location = New Point(127, 27)
        lblHeaderTxt.Name = "lblHeaderTxt"
        lblHeaderTxt.OverrideColor = True
        lblHeaderTxt.Prefix = Nothing
        lblHeaderTxt.Size = New Size(70, 15)
        lblHeaderTxt.Suffix = Nothing
        lblHeaderTxt.TabIndex = 4
        lblHeaderTxt.Text = "Header Text"
        ' 
        ' lblInfoTxt
        ' 
        lblInfoTxt.Anchor = AnchorStyles.Right
        lblInfoTxt.AutoSize = True
        lblInfoTxt.Identifier = "InfoText"
        lblInfoTxt.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Read
        lblInfoTxt.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.BaseProduct
        lblInfoTxt.Location = New Point(144, 56)
        lblInfoTxt.Name = "lblInfoTxt"
        lblInfoTxt.OverrideColor = True
        lblInfoTxt.Prefix = Nothing
        lblInfoTxt.Size = New Size(53, 15)
        lblInfoTxt.Suffix = Nothing
        lblInfoTxt.TabIndex = 8
        lblInfoTxt.Text = "Info Text"
        ' 
        ' pnlScreen
        ' 
        pnlScreen.BackColor = Color.Transparent
        pnlScreen.BackgroundImage = My.Resources.Resources.blank_screen
        pnlScreen.Location = New Point(530, 10)
        pnlScreen.Margin = New Padding(10, 0, 10, 0)
        pnlScreen.MaximumSize = New Size(214, 117)
        pnlScreen.MinimumSize = New Size(214, 117)
        pnlScreen.Name = "pnlScreen"
        pnlScreen.Size = New Size(214, 117)
        pnlScreen.TabIndex = 4
        ' 
        ' confT4Splash
        ' 
        AutoScaleMode = AutoScaleMode.None
        Controls.Add(tlpConfig)
        Controls.Add(pnlScreen)
        Font = New Font("Segoe UI", 14F, FontStyle.Bold, GraphicsUnit.Pixel)
        Identifier = "SplashScreens"
        Name = "confT4Splash"
        Size = New Size(937, 160)
        tlpConfig.ResumeLayout(False)
        tlpConfig.PerformLayout()
        ResumeLayout(False)
        PerformLayout()

    End Sub

    Friend WithEvents lblEnabled As Crowcon.Controls.Label
    Friend WithEvents pnlScreen As T4Screen
End Class
