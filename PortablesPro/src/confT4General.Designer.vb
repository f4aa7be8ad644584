<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confT4General
    Inherits Crowcon.Controls.ConfigSection

    'UserControl overrides dispose to clean up the component list.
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
        Me.lblConfidenceStrategy = New Crowcon.Controls.Label()
        Me.lblConfidenceInterval = New Crowcon.Controls.Label()
        Me.lblThresholdEnabled = New Crowcon.Controls.Label()
        Me.lblLoggingInterval = New Crowcon.Controls.Label()
        Me.cmbConfidence = New Crowcon.Controls.ComboBox()
        Me.nudConfidence = New Crowcon.Controls.NumericUpDown()
        Me.chkLogging = New Crowcon.Controls.CheckBox()
        Me.nudLogging = New Crowcon.Controls.NumericUpDown()
        Me.tlpConfig1 = New Crowcon.Controls.TableLayoutPanel()
        Me.chkHomeFlip = New Crowcon.Controls.CheckBox()
        Me.lblAllowCal = New Crowcon.Controls.Label()
        Me.lblHomeFlip = New Crowcon.Controls.Label()
        Me.txtHome = New Crowcon.Controls.TextBox()
        Me.lblHomeText = New Crowcon.Controls.Label()
        Me.cmbHome = New Crowcon.Controls.ComboBox()
        Me.lblHome = New Crowcon.Controls.Label()
        Me.lblBacklight = New Crowcon.Controls.Label()
        Me.lblStartup = New Crowcon.Controls.Label()
        Me.cmbBacklight = New Crowcon.Controls.ComboBox()
        Me.cmbStartup = New Crowcon.Controls.ComboBox()
        Me.chkAllowCal = New Crowcon.Controls.CheckBox()
        Me.lblLockBumpFail = New Crowcon.Controls.Label()
        Me.lblLockCalDue = New Crowcon.Controls.Label()
        Me.chkLockCalDue = New Crowcon.Controls.CheckBox()
        Me.chkLockBumpFail = New Crowcon.Controls.CheckBox()
        Me.tlpConfig2 = New Crowcon.Controls.TableLayoutPanel()
        Me.nudBumpCalInterval = New Crowcon.Controls.NumericUpDown()
        Me.lblItestInterval = New Crowcon.Controls.Label()
        Me.cmbBump = New Crowcon.Controls.ComboBox()
        Me.nudBumpInterval = New Crowcon.Controls.NumericUpDown()
        Me.lblBumpInterval = New Crowcon.Controls.Label()
        Me.lblAllowBump = New Crowcon.Controls.Label()
        CType(Me.nudConfidence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLogging, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpConfig1.SuspendLayout()
        Me.tlpConfig2.SuspendLayout()
        CType(Me.nudBumpCalInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblConfidenceStrategy
        '
        Me.lblConfidenceStrategy.AutoSize = True
        Me.lblConfidenceStrategy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConfidenceStrategy.Identifier = "ConfidenceStrategy"
        Me.lblConfidenceStrategy.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.lblConfidenceStrategy.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblConfidenceStrategy.Location = New System.Drawing.Point(3, 118)
        Me.lblConfidenceStrategy.Name = "lblConfidenceStrategy"
        Me.lblConfidenceStrategy.OverrideColor = True
        Me.lblConfidenceStrategy.Prefix = Nothing
        Me.lblConfidenceStrategy.Size = New System.Drawing.Size(194, 30)
        Me.lblConfidenceStrategy.Suffix = Nothing
        Me.lblConfidenceStrategy.TabIndex = 0
        Me.lblConfidenceStrategy.Text = "Confidence Strategy"
        Me.lblConfidenceStrategy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblConfidenceInterval
        '
        Me.lblConfidenceInterval.AutoSize = True
        Me.lblConfidenceInterval.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConfidenceInterval.Identifier = "ConfidenceInterval"
        Me.lblConfidenceInterval.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.lblConfidenceInterval.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblConfidenceInterval.Location = New System.Drawing.Point(3, 148)
        Me.lblConfidenceInterval.Name = "lblConfidenceInterval"
        Me.lblConfidenceInterval.OverrideColor = True
        Me.lblConfidenceInterval.Prefix = Nothing
        Me.lblConfidenceInterval.Size = New System.Drawing.Size(194, 29)
        Me.lblConfidenceInterval.Suffix = Nothing
        Me.lblConfidenceInterval.TabIndex = 1
        Me.lblConfidenceInterval.Text = "Confidence Interval (secs)"
        Me.lblConfidenceInterval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblThresholdEnabled
        '
        Me.lblThresholdEnabled.AutoSize = True
        Me.lblThresholdEnabled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblThresholdEnabled.Identifier = "ThresholdLogging"
        Me.lblThresholdEnabled.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblThresholdEnabled.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblThresholdEnabled.Location = New System.Drawing.Point(3, 175)
        Me.lblThresholdEnabled.Name = "lblThresholdEnabled"
        Me.lblThresholdEnabled.OverrideColor = True
        Me.lblThresholdEnabled.Prefix = Nothing
        Me.lblThresholdEnabled.Size = New System.Drawing.Size(194, 29)
        Me.lblThresholdEnabled.Suffix = Nothing
        Me.lblThresholdEnabled.TabIndex = 2
        Me.lblThresholdEnabled.Text = "Threshold Logging Enabled"
        Me.lblThresholdEnabled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLoggingInterval
        '
        Me.lblLoggingInterval.AutoSize = True
        Me.lblLoggingInterval.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLoggingInterval.Identifier = "LoggingInterval"
        Me.lblLoggingInterval.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblLoggingInterval.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblLoggingInterval.Location = New System.Drawing.Point(3, 204)
        Me.lblLoggingInterval.Name = "lblLoggingInterval"
        Me.lblLoggingInterval.OverrideColor = True
        Me.lblLoggingInterval.Prefix = Nothing
        Me.lblLoggingInterval.Size = New System.Drawing.Size(194, 29)
        Me.lblLoggingInterval.Suffix = Nothing
        Me.lblLoggingInterval.TabIndex = 3
        Me.lblLoggingInterval.Text = "Logging Interval (secs)"
        Me.lblLoggingInterval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbConfidence
        '
        Me.cmbConfidence.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbConfidence.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbConfidence.FormattingEnabled = True
        Me.cmbConfidence.IsChanged = False
        Me.cmbConfidence.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.cmbConfidence.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbConfidence.Location = New System.Drawing.Point(203, 121)
        Me.cmbConfidence.Name = "cmbConfidence"
        Me.cmbConfidence.SelectedTag = Nothing
        Me.cmbConfidence.Size = New System.Drawing.Size(144, 24)
        Me.cmbConfidence.TabIndex = 4
        Me.cmbConfidence.TextInputIsAllowed = False
        '
        'nudConfidence
        '
        Me.nudConfidence.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudConfidence.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudConfidence.ForeColor = System.Drawing.Color.Black
        Me.nudConfidence.InError = False
        Me.nudConfidence.IsChanged = False
        Me.nudConfidence.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.nudConfidence.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudConfidence.Location = New System.Drawing.Point(203, 151)
        Me.nudConfidence.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudConfidence.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudConfidence.Name = "nudConfidence"
        Me.nudConfidence.Size = New System.Drawing.Size(144, 23)
        Me.nudConfidence.TabIndex = 5
        Me.nudConfidence.UnitString = ""
        Me.nudConfidence.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'chkLogging
        '
        Me.chkLogging.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLogging.AutoSize = True
        Me.chkLogging.Identifier = Nothing
        Me.chkLogging.IsChanged = False
        Me.chkLogging.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.chkLogging.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.chkLogging.Location = New System.Drawing.Point(203, 178)
        Me.chkLogging.Name = "chkLogging"
        Me.chkLogging.Padding = New System.Windows.Forms.Padding(0, 5, 0, 4)
        Me.chkLogging.PartnerLabel = Me.lblThresholdEnabled
        Me.chkLogging.Prefix = Nothing
        Me.chkLogging.Size = New System.Drawing.Size(144, 23)
        Me.chkLogging.Suffix = Nothing
        Me.chkLogging.TabIndex = 6
        Me.chkLogging.UseVisualStyleBackColor = True
        Me.chkLogging.WordWrap = False
        '
        'nudLogging
        '
        Me.nudLogging.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudLogging.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudLogging.ForeColor = System.Drawing.Color.Black
        Me.nudLogging.InError = False
        Me.nudLogging.IsChanged = False
        Me.nudLogging.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudLogging.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudLogging.Location = New System.Drawing.Point(203, 207)
        Me.nudLogging.Name = "nudLogging"
        Me.nudLogging.Size = New System.Drawing.Size(144, 23)
        Me.nudLogging.TabIndex = 7
        Me.nudLogging.UnitString = ""
        Me.nudLogging.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'tlpConfig1
        '
        Me.tlpConfig1.AutoSize = True
        Me.tlpConfig1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig1.ColumnCount = 2
        Me.tlpConfig1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig1.Controls.Add(Me.chkHomeFlip, 1, 2)
        Me.tlpConfig1.Controls.Add(Me.lblHomeFlip, 0, 2)
        Me.tlpConfig1.Controls.Add(Me.txtHome, 1, 1)
        Me.tlpConfig1.Controls.Add(Me.lblHomeText, 0, 1)
        Me.tlpConfig1.Controls.Add(Me.cmbHome, 1, 0)
        Me.tlpConfig1.Controls.Add(Me.lblHome, 0, 0)
        Me.tlpConfig1.Controls.Add(Me.lblBacklight, 0, 6)
        Me.tlpConfig1.Controls.Add(Me.lblConfidenceInterval, 0, 5)
        Me.tlpConfig1.Controls.Add(Me.lblConfidenceStrategy, 0, 4)
        Me.tlpConfig1.Controls.Add(Me.lblStartup, 0, 3)
        Me.tlpConfig1.Controls.Add(Me.cmbBacklight, 1, 6)
        Me.tlpConfig1.Controls.Add(Me.nudConfidence, 1, 5)
        Me.tlpConfig1.Controls.Add(Me.cmbConfidence, 1, 4)
        Me.tlpConfig1.Controls.Add(Me.cmbStartup, 1, 3)
        Me.tlpConfig1.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig1.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig1.Name = "tlpConfig1"
        Me.tlpConfig1.RowCount = 7
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.Size = New System.Drawing.Size(350, 207)
        Me.tlpConfig1.TabIndex = 2
        '
        'chkHomeFlip
        '
        Me.chkHomeFlip.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkHomeFlip.AutoSize = True
        Me.chkHomeFlip.Identifier = Nothing
        Me.chkHomeFlip.IsChanged = False
        Me.chkHomeFlip.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.chkHomeFlip.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.chkHomeFlip.Location = New System.Drawing.Point(203, 62)
        Me.chkHomeFlip.Name = "chkHomeFlip"
        Me.chkHomeFlip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 4)
        Me.chkHomeFlip.PartnerLabel = Me.lblHomeFlip
        Me.chkHomeFlip.Prefix = Nothing
        Me.chkHomeFlip.Size = New System.Drawing.Size(144, 23)
        Me.chkHomeFlip.Suffix = Nothing
        Me.chkHomeFlip.TabIndex = 15
        Me.chkHomeFlip.UseVisualStyleBackColor = True
        Me.chkHomeFlip.WordWrap = False
        '
        'lblAllowCal
        '
        Me.lblAllowCal.AutoSize = True
        Me.lblAllowCal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAllowCal.Identifier = "AllowCal"
        Me.lblAllowCal.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.lblAllowCal.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Calibration
        Me.lblAllowCal.Location = New System.Drawing.Point(3, 0)
        Me.lblAllowCal.Name = "lblAllowCal"
        Me.lblAllowCal.OverrideColor = True
        Me.lblAllowCal.Prefix = Nothing
        Me.lblAllowCal.Size = New System.Drawing.Size(194, 29)
        Me.lblAllowCal.Suffix = Nothing
        Me.lblAllowCal.TabIndex = 12
        Me.lblAllowCal.Text = "Allow Calibration via Button"
        Me.lblAllowCal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHomeFlip
        '
        Me.lblHomeFlip.AutoSize = True
        Me.lblHomeFlip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHomeFlip.Identifier = "HomeScreenFlip"
        Me.lblHomeFlip.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblHomeFlip.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblHomeFlip.Location = New System.Drawing.Point(3, 59)
        Me.lblHomeFlip.Name = "lblHomeFlip"
        Me.lblHomeFlip.OverrideColor = True
        Me.lblHomeFlip.Prefix = Nothing
        Me.lblHomeFlip.Size = New System.Drawing.Size(194, 29)
        Me.lblHomeFlip.Suffix = Nothing
        Me.lblHomeFlip.TabIndex = 14
        Me.lblHomeFlip.Text = "Home Screen Flipped"
        Me.lblHomeFlip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHome
        '
        Me.txtHome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHome.Identifier = Nothing
        Me.txtHome.IsChanged = False
        Me.txtHome.IsError = False
        Me.txtHome.IsReadOnly = False
        Me.txtHome.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtHome.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtHome.Location = New System.Drawing.Point(203, 33)
        Me.txtHome.MaxLength = 23
        Me.txtHome.Name = "txtHome"
        Me.txtHome.Prefix = Nothing
        Me.txtHome.Size = New System.Drawing.Size(144, 23)
        Me.txtHome.Suffix = Nothing
        Me.txtHome.TabIndex = 13
        '
        'lblHomeText
        '
        Me.lblHomeText.AutoSize = True
        Me.lblHomeText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHomeText.Identifier = "HomeScreenText"
        Me.lblHomeText.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblHomeText.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblHomeText.Location = New System.Drawing.Point(3, 30)
        Me.lblHomeText.Name = "lblHomeText"
        Me.lblHomeText.OverrideColor = True
        Me.lblHomeText.Prefix = Nothing
        Me.lblHomeText.Size = New System.Drawing.Size(194, 29)
        Me.lblHomeText.Suffix = Nothing
        Me.lblHomeText.TabIndex = 12
        Me.lblHomeText.Text = "Home Screen Text"
        Me.lblHomeText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbHome
        '
        Me.cmbHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbHome.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbHome.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHome.FormattingEnabled = True
        Me.cmbHome.IsChanged = False
        Me.cmbHome.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbHome.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbHome.Location = New System.Drawing.Point(203, 3)
        Me.cmbHome.Name = "cmbHome"
        Me.cmbHome.SelectedTag = Nothing
        Me.cmbHome.Size = New System.Drawing.Size(144, 24)
        Me.cmbHome.TabIndex = 10
        Me.cmbHome.TextInputIsAllowed = False
        '
        'lblHome
        '
        Me.lblHome.AutoSize = True
        Me.lblHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHome.Identifier = "HomeScreenMode"
        Me.lblHome.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblHome.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblHome.Location = New System.Drawing.Point(3, 0)
        Me.lblHome.Name = "lblHome"
        Me.lblHome.OverrideColor = True
        Me.lblHome.Prefix = Nothing
        Me.lblHome.Size = New System.Drawing.Size(194, 30)
        Me.lblHome.Suffix = Nothing
        Me.lblHome.TabIndex = 11
        Me.lblHome.Text = "Home Screen"
        Me.lblHome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBacklight
        '
        Me.lblBacklight.AutoSize = True
        Me.lblBacklight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBacklight.Identifier = "BacklightControl"
        Me.lblBacklight.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblBacklight.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblBacklight.Location = New System.Drawing.Point(3, 177)
        Me.lblBacklight.Name = "lblBacklight"
        Me.lblBacklight.OverrideColor = True
        Me.lblBacklight.Prefix = Nothing
        Me.lblBacklight.Size = New System.Drawing.Size(194, 30)
        Me.lblBacklight.Suffix = Nothing
        Me.lblBacklight.TabIndex = 3
        Me.lblBacklight.Text = "Backlight Control"
        Me.lblBacklight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStartup
        '
        Me.lblStartup.AutoSize = True
        Me.lblStartup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStartup.Identifier = "StartupAction"
        Me.lblStartup.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.lblStartup.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblStartup.Location = New System.Drawing.Point(3, 88)
        Me.lblStartup.Name = "lblStartup"
        Me.lblStartup.OverrideColor = True
        Me.lblStartup.Prefix = Nothing
        Me.lblStartup.Size = New System.Drawing.Size(194, 30)
        Me.lblStartup.Suffix = Nothing
        Me.lblStartup.TabIndex = 1
        Me.lblStartup.Text = "Startup Action"
        Me.lblStartup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbBacklight
        '
        Me.cmbBacklight.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBacklight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBacklight.FormattingEnabled = True
        Me.cmbBacklight.IsChanged = False
        Me.cmbBacklight.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbBacklight.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbBacklight.Location = New System.Drawing.Point(203, 180)
        Me.cmbBacklight.Name = "cmbBacklight"
        Me.cmbBacklight.SelectedTag = Nothing
        Me.cmbBacklight.Size = New System.Drawing.Size(144, 24)
        Me.cmbBacklight.TabIndex = 7
        Me.cmbBacklight.TextInputIsAllowed = False
        '
        'cmbStartup
        '
        Me.cmbStartup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbStartup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStartup.FormattingEnabled = True
        Me.cmbStartup.IsChanged = False
        Me.cmbStartup.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.cmbStartup.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbStartup.Location = New System.Drawing.Point(203, 91)
        Me.cmbStartup.Name = "cmbStartup"
        Me.cmbStartup.SelectedTag = Nothing
        Me.cmbStartup.Size = New System.Drawing.Size(144, 24)
        Me.cmbStartup.TabIndex = 5
        Me.cmbStartup.TextInputIsAllowed = False
        '
        'chkAllowCal
        '
        Me.chkAllowCal.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAllowCal.AutoSize = True
        Me.chkAllowCal.Identifier = Nothing
        Me.chkAllowCal.IsChanged = False
        Me.chkAllowCal.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.chkAllowCal.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Calibration
        Me.chkAllowCal.Location = New System.Drawing.Point(203, 3)
        Me.chkAllowCal.Name = "chkAllowCal"
        Me.chkAllowCal.Padding = New System.Windows.Forms.Padding(0, 5, 0, 4)
        Me.chkAllowCal.PartnerLabel = Me.lblAllowCal
        Me.chkAllowCal.Prefix = Nothing
        Me.chkAllowCal.Size = New System.Drawing.Size(144, 23)
        Me.chkAllowCal.Suffix = Nothing
        Me.chkAllowCal.TabIndex = 13
        Me.chkAllowCal.UseVisualStyleBackColor = True
        Me.chkAllowCal.WordWrap = False
        '
        'lblLockBumpFail
        '
        Me.lblLockBumpFail.AutoSize = True
        Me.lblLockBumpFail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLockBumpFail.Identifier = "LockOnBumpDue"
        Me.lblLockBumpFail.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.lblLockBumpFail.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblLockBumpFail.Location = New System.Drawing.Point(3, 146)
        Me.lblLockBumpFail.Name = "lblLockBumpFail"
        Me.lblLockBumpFail.OverrideColor = True
        Me.lblLockBumpFail.Prefix = Nothing
        Me.lblLockBumpFail.Size = New System.Drawing.Size(194, 29)
        Me.lblLockBumpFail.Suffix = Nothing
        Me.lblLockBumpFail.TabIndex = 13
        Me.lblLockBumpFail.Text = "Lock on Bump Fail"
        Me.lblLockBumpFail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLockCalDue
        '
        Me.lblLockCalDue.AutoSize = True
        Me.lblLockCalDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLockCalDue.Identifier = "LockOnCalDue"
        Me.lblLockCalDue.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.lblLockCalDue.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblLockCalDue.Location = New System.Drawing.Point(3, 117)
        Me.lblLockCalDue.Name = "lblLockCalDue"
        Me.lblLockCalDue.OverrideColor = True
        Me.lblLockCalDue.Prefix = Nothing
        Me.lblLockCalDue.Size = New System.Drawing.Size(194, 29)
        Me.lblLockCalDue.Suffix = Nothing
        Me.lblLockCalDue.TabIndex = 12
        Me.lblLockCalDue.Text = "Lock on Cal Due"
        Me.lblLockCalDue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkLockCalDue
        '
        Me.chkLockCalDue.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLockCalDue.AutoSize = True
        Me.chkLockCalDue.Identifier = Nothing
        Me.chkLockCalDue.IsChanged = False
        Me.chkLockCalDue.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.chkLockCalDue.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.chkLockCalDue.Location = New System.Drawing.Point(203, 120)
        Me.chkLockCalDue.Name = "chkLockCalDue"
        Me.chkLockCalDue.Padding = New System.Windows.Forms.Padding(0, 5, 0, 4)
        Me.chkLockCalDue.PartnerLabel = Me.lblLockCalDue
        Me.chkLockCalDue.Prefix = Nothing
        Me.chkLockCalDue.Size = New System.Drawing.Size(144, 23)
        Me.chkLockCalDue.Suffix = Nothing
        Me.chkLockCalDue.TabIndex = 14
        Me.chkLockCalDue.UseVisualStyleBackColor = True
        Me.chkLockCalDue.WordWrap = False
        '
        'chkLockBumpFail
        '
        Me.chkLockBumpFail.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLockBumpFail.AutoSize = True
        Me.chkLockBumpFail.Identifier = Nothing
        Me.chkLockBumpFail.IsChanged = False
        Me.chkLockBumpFail.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.chkLockBumpFail.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.chkLockBumpFail.Location = New System.Drawing.Point(203, 149)
        Me.chkLockBumpFail.Name = "chkLockBumpFail"
        Me.chkLockBumpFail.Padding = New System.Windows.Forms.Padding(0, 5, 0, 4)
        Me.chkLockBumpFail.PartnerLabel = Me.lblLockBumpFail
        Me.chkLockBumpFail.Prefix = Nothing
        Me.chkLockBumpFail.Size = New System.Drawing.Size(144, 23)
        Me.chkLockBumpFail.Suffix = Nothing
        Me.chkLockBumpFail.TabIndex = 15
        Me.chkLockBumpFail.UseVisualStyleBackColor = True
        Me.chkLockBumpFail.WordWrap = False
        '
        'tlpConfig2
        '
        Me.tlpConfig2.AutoSize = True
        Me.tlpConfig2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig2.ColumnCount = 2
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig2.Controls.Add(Me.nudBumpCalInterval, 1, 3)
        Me.tlpConfig2.Controls.Add(Me.lblItestInterval, 0, 3)
        Me.tlpConfig2.Controls.Add(Me.cmbBump, 1, 1)
        Me.tlpConfig2.Controls.Add(Me.nudBumpInterval, 1, 2)
        Me.tlpConfig2.Controls.Add(Me.lblBumpInterval, 0, 2)
        Me.tlpConfig2.Controls.Add(Me.chkAllowCal, 1, 0)
        Me.tlpConfig2.Controls.Add(Me.lblAllowCal, 0, 0)
        Me.tlpConfig2.Controls.Add(Me.lblAllowBump, 0, 1)
        Me.tlpConfig2.Controls.Add(Me.nudLogging, 1, 7)
        Me.tlpConfig2.Controls.Add(Me.lblLoggingInterval, 0, 7)
        Me.tlpConfig2.Controls.Add(Me.lblThresholdEnabled, 0, 6)
        Me.tlpConfig2.Controls.Add(Me.lblLockBumpFail, 0, 5)
        Me.tlpConfig2.Controls.Add(Me.lblLockCalDue, 0, 4)
        Me.tlpConfig2.Controls.Add(Me.chkLogging, 1, 6)
        Me.tlpConfig2.Controls.Add(Me.chkLockBumpFail, 1, 5)
        Me.tlpConfig2.Controls.Add(Me.chkLockCalDue, 1, 4)
        Me.tlpConfig2.Location = New System.Drawing.Point(530, 10)
        Me.tlpConfig2.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig2.Name = "tlpConfig2"
        Me.tlpConfig2.RowCount = 8
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.Size = New System.Drawing.Size(350, 233)
        Me.tlpConfig2.TabIndex = 3
        '
        'nudBumpCalInterval
        '
        Me.nudBumpCalInterval.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpCalInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpCalInterval.ForeColor = System.Drawing.Color.Black
        Me.nudBumpCalInterval.InError = False
        Me.nudBumpCalInterval.IsChanged = False
        Me.nudBumpCalInterval.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.HideIfNoLicense
        Me.nudBumpCalInterval.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.[Advanced]
        Me.nudBumpCalInterval.Location = New System.Drawing.Point(203, 91)
        Me.nudBumpCalInterval.Name = "nudBumpCalInterval"
        Me.nudBumpCalInterval.Size = New System.Drawing.Size(144, 23)
        Me.nudBumpCalInterval.TabIndex = 22
        Me.nudBumpCalInterval.UnitString = ""
        Me.nudBumpCalInterval.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblItestInterval
        '
        Me.lblItestInterval.AutoSize = True
        Me.lblItestInterval.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblItestInterval.Identifier = "ITestCalInterval"
        Me.lblItestInterval.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.HideIfNoLicense
        Me.lblItestInterval.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.[Advanced]
        Me.lblItestInterval.Location = New System.Drawing.Point(3, 88)
        Me.lblItestInterval.Name = "lblItestInterval"
        Me.lblItestInterval.OverrideColor = True
        Me.lblItestInterval.Prefix = Nothing
        Me.lblItestInterval.Size = New System.Drawing.Size(194, 29)
        Me.lblItestInterval.Suffix = Nothing
        Me.lblItestInterval.TabIndex = 21
        Me.lblItestInterval.Text = "I-Test Calibration Interval"
        Me.lblItestInterval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbBump
        '
        Me.cmbBump.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbBump.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBump.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBump.FormattingEnabled = True
        Me.cmbBump.IsChanged = False
        Me.cmbBump.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.cmbBump.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbBump.Location = New System.Drawing.Point(203, 32)
        Me.cmbBump.Name = "cmbBump"
        Me.cmbBump.SelectedTag = Nothing
        Me.cmbBump.Size = New System.Drawing.Size(144, 24)
        Me.cmbBump.TabIndex = 20
        Me.cmbBump.TextInputIsAllowed = False
        '
        'nudBumpInterval
        '
        Me.nudBumpInterval.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpInterval.ForeColor = System.Drawing.Color.Black
        Me.nudBumpInterval.InError = False
        Me.nudBumpInterval.IsChanged = False
        Me.nudBumpInterval.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.nudBumpInterval.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudBumpInterval.Location = New System.Drawing.Point(203, 62)
        Me.nudBumpInterval.Name = "nudBumpInterval"
        Me.nudBumpInterval.Size = New System.Drawing.Size(144, 23)
        Me.nudBumpInterval.TabIndex = 19
        Me.nudBumpInterval.UnitString = ""
        Me.nudBumpInterval.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblBumpInterval
        '
        Me.lblBumpInterval.AutoSize = True
        Me.lblBumpInterval.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBumpInterval.Identifier = "BumpInterval"
        Me.lblBumpInterval.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.lblBumpInterval.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblBumpInterval.Location = New System.Drawing.Point(3, 59)
        Me.lblBumpInterval.Name = "lblBumpInterval"
        Me.lblBumpInterval.OverrideColor = True
        Me.lblBumpInterval.Prefix = Nothing
        Me.lblBumpInterval.Size = New System.Drawing.Size(194, 29)
        Me.lblBumpInterval.Suffix = Nothing
        Me.lblBumpInterval.TabIndex = 18
        Me.lblBumpInterval.Text = "Bump Interval"
        Me.lblBumpInterval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAllowBump
        '
        Me.lblAllowBump.AutoSize = True
        Me.lblAllowBump.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAllowBump.Identifier = "BumpStrategy"
        Me.lblAllowBump.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.RequiresLicense
        Me.lblAllowBump.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblAllowBump.Location = New System.Drawing.Point(3, 29)
        Me.lblAllowBump.Name = "lblAllowBump"
        Me.lblAllowBump.OverrideColor = True
        Me.lblAllowBump.Prefix = Nothing
        Me.lblAllowBump.Size = New System.Drawing.Size(194, 30)
        Me.lblAllowBump.Suffix = Nothing
        Me.lblAllowBump.TabIndex = 16
        Me.lblAllowBump.Text = "Bump Strategy"
        Me.lblAllowBump.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'confT4General
        '
        Me.Controls.Add(Me.tlpConfig1)
        Me.Controls.Add(Me.tlpConfig2)
        Me.Identifier = "General"
        Me.Name = "confT4General"
        Me.Size = New System.Drawing.Size(1062, 263)
        CType(Me.nudConfidence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLogging, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpConfig1.ResumeLayout(False)
        Me.tlpConfig1.PerformLayout()
        Me.tlpConfig2.ResumeLayout(False)
        Me.tlpConfig2.PerformLayout()
        CType(Me.nudBumpCalInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpConfig1 As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblConfidenceStrategy As Crowcon.Controls.Label
    Friend WithEvents lblConfidenceInterval As Crowcon.Controls.Label
    Friend WithEvents lblThresholdEnabled As Crowcon.Controls.Label
    Friend WithEvents lblLoggingInterval As Crowcon.Controls.Label
    Friend WithEvents cmbConfidence As Crowcon.Controls.ComboBox
    Friend WithEvents nudConfidence As Crowcon.Controls.NumericUpDown
    Friend WithEvents chkLogging As Crowcon.Controls.CheckBox
    Friend WithEvents nudLogging As Crowcon.Controls.NumericUpDown
    Friend WithEvents lblStartup As Crowcon.Controls.Label
    Friend WithEvents lblBacklight As Crowcon.Controls.Label
    Friend WithEvents cmbStartup As Crowcon.Controls.ComboBox
    Friend WithEvents cmbBacklight As Crowcon.Controls.ComboBox
    Friend WithEvents cmbHome As Crowcon.Controls.ComboBox
    Friend WithEvents lblHome As Crowcon.Controls.Label
    Friend WithEvents lblLockBumpFail As Crowcon.Controls.Label
    Friend WithEvents lblLockCalDue As Crowcon.Controls.Label
    Friend WithEvents chkLockCalDue As Crowcon.Controls.CheckBox
    Friend WithEvents chkLockBumpFail As Crowcon.Controls.CheckBox
    Friend WithEvents tlpConfig2 As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents chkAllowCal As Crowcon.Controls.CheckBox
    Friend WithEvents lblAllowCal As Crowcon.Controls.Label
    Friend WithEvents lblAllowBump As Crowcon.Controls.Label
    Friend WithEvents lblHomeText As Crowcon.Controls.Label
    Friend WithEvents txtHome As Crowcon.Controls.TextBox
    Friend WithEvents chkHomeFlip As Crowcon.Controls.CheckBox
    Friend WithEvents lblHomeFlip As Crowcon.Controls.Label
    Friend WithEvents nudBumpInterval As Crowcon.Controls.NumericUpDown
    Friend WithEvents lblBumpInterval As Crowcon.Controls.Label
    Friend WithEvents cmbBump As Crowcon.Controls.ComboBox
    Friend WithEvents nudBumpCalInterval As Crowcon.Controls.NumericUpDown
    Friend WithEvents lblItestInterval As Crowcon.Controls.Label
End Class
