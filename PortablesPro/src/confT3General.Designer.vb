<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confT3General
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
        Me.lblCalInterval = New Crowcon.Controls.Label()
        Me.lblDataLoggingEnable = New Crowcon.Controls.Label()
        Me.nudBumpStabTime = New Crowcon.Controls.NumericUpDown()
        Me.tlpConfig1 = New Crowcon.Controls.TableLayoutPanel()
        Me.chkPellRestart = New Crowcon.Controls.CheckBox()
        Me.lblA = New Crowcon.Controls.Label()
        Me.lblPellRestart = New Crowcon.Controls.Label()
        Me.lblConfSounder = New Crowcon.Controls.Label()
        Me.cmbStartup = New Crowcon.Controls.ComboBox()
        Me.lblStartup = New Crowcon.Controls.Label()
        Me.lblCalEnable = New Crowcon.Controls.Label()
        Me.chkConfSounder = New Crowcon.Controls.CheckBox()
        Me.chkCalEnable = New Crowcon.Controls.CheckBox()
        Me.nudCalInterval = New Crowcon.Controls.NumericUpDown()
        Me.chkDataLoggingEnable = New Crowcon.Controls.CheckBox()
        Me.lblLockBumpFail = New Crowcon.Controls.Label()
        Me.lblCalStabTime = New Crowcon.Controls.Label()
        Me.tlpConfig2 = New Crowcon.Controls.TableLayoutPanel()
        Me.lblLockOnCalDue = New Crowcon.Controls.Label()
        Me.lblDisplayContrast = New Crowcon.Controls.Label()
        Me.lblConfLED = New Crowcon.Controls.Label()
        Me.chkConfLED = New Crowcon.Controls.CheckBox()
        Me.nudCalStabTime = New Crowcon.Controls.NumericUpDown()
        Me.chkCalLock = New Crowcon.Controls.CheckBox()
        Me.nudDisplayContrast = New Crowcon.Controls.NumericUpDown()
        Me.nudDataLoggingInterval = New Crowcon.Controls.NumericUpDown()
        CType(Me.nudBumpStabTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpConfig1.SuspendLayout()
        CType(Me.nudCalInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpConfig2.SuspendLayout()
        CType(Me.nudCalStabTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDisplayContrast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDataLoggingInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCalInterval
        '
        Me.lblCalInterval.AutoSize = True
        Me.lblCalInterval.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCalInterval.Identifier = "CALDUEINTERVAL"
        Me.lblCalInterval.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enhanced
        Me.lblCalInterval.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblCalInterval.Location = New System.Drawing.Point(3, 117)
        Me.lblCalInterval.Name = "lblCalInterval"
        Me.lblCalInterval.OverrideColor = True
        Me.lblCalInterval.Prefix = Nothing
        Me.lblCalInterval.Size = New System.Drawing.Size(194, 29)
        Me.lblCalInterval.Suffix = Nothing
        Me.lblCalInterval.TabIndex = 0
        Me.lblCalInterval.Text = "Calibration Interval"
        Me.lblCalInterval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDataLoggingEnable
        '
        Me.lblDataLoggingEnable.AutoSize = True
        Me.lblDataLoggingEnable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDataLoggingEnable.Identifier = "DATALOGGING"
        Me.lblDataLoggingEnable.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enhanced
        Me.lblDataLoggingEnable.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblDataLoggingEnable.Location = New System.Drawing.Point(3, 146)
        Me.lblDataLoggingEnable.Name = "lblDataLoggingEnable"
        Me.lblDataLoggingEnable.OverrideColor = True
        Me.lblDataLoggingEnable.Prefix = Nothing
        Me.lblDataLoggingEnable.Size = New System.Drawing.Size(194, 29)
        Me.lblDataLoggingEnable.Suffix = Nothing
        Me.lblDataLoggingEnable.TabIndex = 1
        Me.lblDataLoggingEnable.Text = "Enable Data Logging"
        Me.lblDataLoggingEnable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudBumpStabTime
        '
        Me.nudBumpStabTime.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpStabTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpStabTime.ForeColor = System.Drawing.Color.Black
        Me.nudBumpStabTime.InError = False
        Me.nudBumpStabTime.IsChanged = False
        Me.nudBumpStabTime.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enhanced
        Me.nudBumpStabTime.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudBumpStabTime.Location = New System.Drawing.Point(203, 3)
        Me.nudBumpStabTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudBumpStabTime.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudBumpStabTime.Name = "nudBumpStabTime"
        Me.nudBumpStabTime.Size = New System.Drawing.Size(144, 23)
        Me.nudBumpStabTime.TabIndex = 5
        Me.nudBumpStabTime.UnitString = ""
        Me.nudBumpStabTime.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'tlpConfig1
        '
        Me.tlpConfig1.AutoSize = True
        Me.tlpConfig1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig1.ColumnCount = 2
        Me.tlpConfig1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig1.Controls.Add(Me.chkPellRestart, 1, 2)
        Me.tlpConfig1.Controls.Add(Me.lblPellRestart, 0, 2)
        Me.tlpConfig1.Controls.Add(Me.lblConfSounder, 0, 1)
        Me.tlpConfig1.Controls.Add(Me.cmbStartup, 1, 0)
        Me.tlpConfig1.Controls.Add(Me.lblStartup, 0, 0)
        Me.tlpConfig1.Controls.Add(Me.lblDataLoggingEnable, 0, 5)
        Me.tlpConfig1.Controls.Add(Me.lblCalInterval, 0, 4)
        Me.tlpConfig1.Controls.Add(Me.lblCalEnable, 0, 3)
        Me.tlpConfig1.Controls.Add(Me.chkConfSounder, 1, 1)
        Me.tlpConfig1.Controls.Add(Me.chkCalEnable, 1, 3)
        Me.tlpConfig1.Controls.Add(Me.nudCalInterval, 1, 4)
        Me.tlpConfig1.Controls.Add(Me.chkDataLoggingEnable, 1, 5)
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
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpConfig1.Size = New System.Drawing.Size(350, 175)
        Me.tlpConfig1.TabIndex = 2
        '
        'chkPellRestart
        '
        Me.chkPellRestart.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPellRestart.AutoSize = True
        Me.chkPellRestart.Identifier = Nothing
        Me.chkPellRestart.IsChanged = False
        Me.chkPellRestart.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.chkPellRestart.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.chkPellRestart.Location = New System.Drawing.Point(203, 62)
        Me.chkPellRestart.Name = "chkPellRestart"
        Me.chkPellRestart.Padding = New System.Windows.Forms.Padding(0, 5, 0, 4)
        Me.chkPellRestart.PartnerLabel = Me.lblPellRestart
        Me.chkPellRestart.Prefix = Nothing
        Me.chkPellRestart.Size = New System.Drawing.Size(144, 23)
        Me.chkPellRestart.Suffix = Nothing
        Me.chkPellRestart.TabIndex = 15
        Me.chkPellRestart.UseVisualStyleBackColor = True
        Me.chkPellRestart.WordWrap = False
        '
        'lblA
        '
        Me.lblA.AutoSize = True
        Me.lblA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblA.Identifier = "BUMPTESTTIME"
        Me.lblA.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enhanced
        Me.lblA.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.BumpModule
        Me.lblA.Location = New System.Drawing.Point(3, 0)
        Me.lblA.Name = "lblA"
        Me.lblA.OverrideColor = True
        Me.lblA.Prefix = Nothing
        Me.lblA.Size = New System.Drawing.Size(194, 29)
        Me.lblA.Suffix = Nothing
        Me.lblA.TabIndex = 12
        Me.lblA.Text = "Bump Test Time"
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPellRestart
        '
        Me.lblPellRestart.AutoSize = True
        Me.lblPellRestart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPellRestart.Identifier = "PellRestartAllowed"
        Me.lblPellRestart.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblPellRestart.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblPellRestart.Location = New System.Drawing.Point(3, 59)
        Me.lblPellRestart.Name = "lblPellRestart"
        Me.lblPellRestart.OverrideColor = True
        Me.lblPellRestart.Prefix = Nothing
        Me.lblPellRestart.Size = New System.Drawing.Size(194, 29)
        Me.lblPellRestart.Suffix = Nothing
        Me.lblPellRestart.TabIndex = 14
        Me.lblPellRestart.Text = "Pellistor Restart Allowed"
        Me.lblPellRestart.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblConfSounder
        '
        Me.lblConfSounder.AutoSize = True
        Me.lblConfSounder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConfSounder.Identifier = "ConfidenceSounder"
        Me.lblConfSounder.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblConfSounder.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblConfSounder.Location = New System.Drawing.Point(3, 30)
        Me.lblConfSounder.Name = "lblConfSounder"
        Me.lblConfSounder.OverrideColor = True
        Me.lblConfSounder.Prefix = Nothing
        Me.lblConfSounder.Size = New System.Drawing.Size(194, 29)
        Me.lblConfSounder.Suffix = Nothing
        Me.lblConfSounder.TabIndex = 12
        Me.lblConfSounder.Text = "Confidence Sounder"
        Me.lblConfSounder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbStartup
        '
        Me.cmbStartup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbStartup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbStartup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStartup.FormattingEnabled = True
        Me.cmbStartup.IsChanged = False
        Me.cmbStartup.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbStartup.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbStartup.Location = New System.Drawing.Point(203, 3)
        Me.cmbStartup.Name = "cmbStartup"
        Me.cmbStartup.SelectedTag = Nothing
        Me.cmbStartup.Size = New System.Drawing.Size(144, 24)
        Me.cmbStartup.TabIndex = 10
        Me.cmbStartup.TextInputIsAllowed = False
        '
        'lblStartup
        '
        Me.lblStartup.AutoSize = True
        Me.lblStartup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStartup.Identifier = "STARTUPACTION"
        Me.lblStartup.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblStartup.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblStartup.Location = New System.Drawing.Point(3, 0)
        Me.lblStartup.Name = "lblStartup"
        Me.lblStartup.OverrideColor = True
        Me.lblStartup.Prefix = Nothing
        Me.lblStartup.Size = New System.Drawing.Size(194, 30)
        Me.lblStartup.Suffix = Nothing
        Me.lblStartup.TabIndex = 11
        Me.lblStartup.Text = "Startup Action"
        Me.lblStartup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCalEnable
        '
        Me.lblCalEnable.AutoSize = True
        Me.lblCalEnable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCalEnable.Identifier = "ALLOWCAL"
        Me.lblCalEnable.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enhanced
        Me.lblCalEnable.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblCalEnable.Location = New System.Drawing.Point(3, 88)
        Me.lblCalEnable.Name = "lblCalEnable"
        Me.lblCalEnable.OverrideColor = True
        Me.lblCalEnable.Prefix = Nothing
        Me.lblCalEnable.Size = New System.Drawing.Size(194, 29)
        Me.lblCalEnable.Suffix = Nothing
        Me.lblCalEnable.TabIndex = 1
        Me.lblCalEnable.Text = "Calibration Enable"
        Me.lblCalEnable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkConfSounder
        '
        Me.chkConfSounder.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkConfSounder.AutoSize = True
        Me.chkConfSounder.Identifier = Nothing
        Me.chkConfSounder.IsChanged = False
        Me.chkConfSounder.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.chkConfSounder.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.chkConfSounder.Location = New System.Drawing.Point(203, 33)
        Me.chkConfSounder.Name = "chkConfSounder"
        Me.chkConfSounder.Padding = New System.Windows.Forms.Padding(0, 5, 0, 4)
        Me.chkConfSounder.PartnerLabel = Nothing
        Me.chkConfSounder.Prefix = Nothing
        Me.chkConfSounder.Size = New System.Drawing.Size(144, 23)
        Me.chkConfSounder.Suffix = Nothing
        Me.chkConfSounder.TabIndex = 15
        Me.chkConfSounder.UseVisualStyleBackColor = True
        Me.chkConfSounder.WordWrap = False
        '
        'chkCalEnable
        '
        Me.chkCalEnable.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCalEnable.AutoSize = True
        Me.chkCalEnable.Identifier = ""
        Me.chkCalEnable.IsChanged = False
        Me.chkCalEnable.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enhanced
        Me.chkCalEnable.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.BumpModule
        Me.chkCalEnable.Location = New System.Drawing.Point(203, 91)
        Me.chkCalEnable.Name = "chkCalEnable"
        Me.chkCalEnable.Padding = New System.Windows.Forms.Padding(0, 5, 0, 4)
        Me.chkCalEnable.PartnerLabel = Nothing
        Me.chkCalEnable.Prefix = Nothing
        Me.chkCalEnable.Size = New System.Drawing.Size(144, 23)
        Me.chkCalEnable.Suffix = Nothing
        Me.chkCalEnable.TabIndex = 13
        Me.chkCalEnable.UseVisualStyleBackColor = True
        Me.chkCalEnable.WordWrap = False
        '
        'nudCalInterval
        '
        Me.nudCalInterval.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudCalInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudCalInterval.ForeColor = System.Drawing.Color.Black
        Me.nudCalInterval.InError = False
        Me.nudCalInterval.IsChanged = False
        Me.nudCalInterval.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudCalInterval.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudCalInterval.Location = New System.Drawing.Point(203, 120)
        Me.nudCalInterval.Name = "nudCalInterval"
        Me.nudCalInterval.Size = New System.Drawing.Size(144, 23)
        Me.nudCalInterval.TabIndex = 16
        Me.nudCalInterval.UnitString = ""
        Me.nudCalInterval.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'chkDataLoggingEnable
        '
        Me.chkDataLoggingEnable.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDataLoggingEnable.AutoSize = True
        Me.chkDataLoggingEnable.Identifier = ""
        Me.chkDataLoggingEnable.IsChanged = False
        Me.chkDataLoggingEnable.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enhanced
        Me.chkDataLoggingEnable.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.BumpModule
        Me.chkDataLoggingEnable.Location = New System.Drawing.Point(203, 149)
        Me.chkDataLoggingEnable.Name = "chkDataLoggingEnable"
        Me.chkDataLoggingEnable.Padding = New System.Windows.Forms.Padding(0, 5, 0, 4)
        Me.chkDataLoggingEnable.PartnerLabel = Nothing
        Me.chkDataLoggingEnable.Prefix = Nothing
        Me.chkDataLoggingEnable.Size = New System.Drawing.Size(144, 23)
        Me.chkDataLoggingEnable.Suffix = Nothing
        Me.chkDataLoggingEnable.TabIndex = 13
        Me.chkDataLoggingEnable.UseVisualStyleBackColor = True
        Me.chkDataLoggingEnable.WordWrap = False
        '
        'lblLockBumpFail
        '
        Me.lblLockBumpFail.AutoSize = True
        Me.lblLockBumpFail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLockBumpFail.Identifier = "LOGGINGINTERVAL"
        Me.lblLockBumpFail.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enhanced
        Me.lblLockBumpFail.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblLockBumpFail.Location = New System.Drawing.Point(3, 145)
        Me.lblLockBumpFail.Name = "lblLockBumpFail"
        Me.lblLockBumpFail.OverrideColor = True
        Me.lblLockBumpFail.Prefix = Nothing
        Me.lblLockBumpFail.Size = New System.Drawing.Size(194, 29)
        Me.lblLockBumpFail.Suffix = Nothing
        Me.lblLockBumpFail.TabIndex = 13
        Me.lblLockBumpFail.Text = "Data Logging Interval"
        Me.lblLockBumpFail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCalStabTime
        '
        Me.lblCalStabTime.AutoSize = True
        Me.lblCalStabTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCalStabTime.Identifier = "CalStabTime"
        Me.lblCalStabTime.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enhanced
        Me.lblCalStabTime.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblCalStabTime.Location = New System.Drawing.Point(3, 116)
        Me.lblCalStabTime.Name = "lblCalStabTime"
        Me.lblCalStabTime.OverrideColor = True
        Me.lblCalStabTime.Prefix = Nothing
        Me.lblCalStabTime.Size = New System.Drawing.Size(194, 29)
        Me.lblCalStabTime.Suffix = Nothing
        Me.lblCalStabTime.TabIndex = 12
        Me.lblCalStabTime.Text = "Calibration Stable Time"
        Me.lblCalStabTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tlpConfig2
        '
        Me.tlpConfig2.AutoSize = True
        Me.tlpConfig2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig2.ColumnCount = 2
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig2.Controls.Add(Me.lblLockOnCalDue, 0, 3)
        Me.tlpConfig2.Controls.Add(Me.lblDisplayContrast, 0, 2)
        Me.tlpConfig2.Controls.Add(Me.lblA, 0, 0)
        Me.tlpConfig2.Controls.Add(Me.lblConfLED, 0, 1)
        Me.tlpConfig2.Controls.Add(Me.lblLockBumpFail, 0, 5)
        Me.tlpConfig2.Controls.Add(Me.lblCalStabTime, 0, 4)
        Me.tlpConfig2.Controls.Add(Me.nudBumpStabTime, 1, 0)
        Me.tlpConfig2.Controls.Add(Me.chkConfLED, 1, 1)
        Me.tlpConfig2.Controls.Add(Me.nudCalStabTime, 1, 4)
        Me.tlpConfig2.Controls.Add(Me.chkCalLock, 1, 3)
        Me.tlpConfig2.Controls.Add(Me.nudDisplayContrast, 1, 2)
        Me.tlpConfig2.Controls.Add(Me.nudDataLoggingInterval, 1, 5)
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
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpConfig2.Size = New System.Drawing.Size(350, 174)
        Me.tlpConfig2.TabIndex = 3
        '
        'lblLockOnCalDue
        '
        Me.lblLockOnCalDue.AutoSize = True
        Me.lblLockOnCalDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLockOnCalDue.Identifier = "LOCKONCALDUE"
        Me.lblLockOnCalDue.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.SiteLicense
        Me.lblLockOnCalDue.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.BatteryCharger
        Me.lblLockOnCalDue.Location = New System.Drawing.Point(3, 87)
        Me.lblLockOnCalDue.Name = "lblLockOnCalDue"
        Me.lblLockOnCalDue.OverrideColor = True
        Me.lblLockOnCalDue.Prefix = Nothing
        Me.lblLockOnCalDue.Size = New System.Drawing.Size(194, 29)
        Me.lblLockOnCalDue.Suffix = Nothing
        Me.lblLockOnCalDue.TabIndex = 21
        Me.lblLockOnCalDue.Text = "Lock on Cal Due"
        Me.lblLockOnCalDue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDisplayContrast
        '
        Me.lblDisplayContrast.AutoSize = True
        Me.lblDisplayContrast.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDisplayContrast.Identifier = "SETCONTRAST"
        Me.lblDisplayContrast.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enhanced
        Me.lblDisplayContrast.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblDisplayContrast.Location = New System.Drawing.Point(3, 58)
        Me.lblDisplayContrast.Name = "lblDisplayContrast"
        Me.lblDisplayContrast.OverrideColor = True
        Me.lblDisplayContrast.Prefix = Nothing
        Me.lblDisplayContrast.Size = New System.Drawing.Size(194, 29)
        Me.lblDisplayContrast.Suffix = Nothing
        Me.lblDisplayContrast.TabIndex = 18
        Me.lblDisplayContrast.Text = "Display Contrast"
        Me.lblDisplayContrast.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblConfLED
        '
        Me.lblConfLED.AutoSize = True
        Me.lblConfLED.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConfLED.Identifier = "Confidence LED"
        Me.lblConfLED.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enhanced
        Me.lblConfLED.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblConfLED.Location = New System.Drawing.Point(3, 29)
        Me.lblConfLED.Name = "lblConfLED"
        Me.lblConfLED.OverrideColor = True
        Me.lblConfLED.Prefix = Nothing
        Me.lblConfLED.Size = New System.Drawing.Size(194, 29)
        Me.lblConfLED.Suffix = Nothing
        Me.lblConfLED.TabIndex = 16
        Me.lblConfLED.Text = "Confidence LED"
        Me.lblConfLED.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkConfLED
        '
        Me.chkConfLED.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkConfLED.AutoSize = True
        Me.chkConfLED.Identifier = Nothing
        Me.chkConfLED.IsChanged = False
        Me.chkConfLED.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enhanced
        Me.chkConfLED.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.BumpModule
        Me.chkConfLED.Location = New System.Drawing.Point(203, 32)
        Me.chkConfLED.Name = "chkConfLED"
        Me.chkConfLED.Padding = New System.Windows.Forms.Padding(0, 5, 0, 4)
        Me.chkConfLED.PartnerLabel = Nothing
        Me.chkConfLED.Prefix = Nothing
        Me.chkConfLED.Size = New System.Drawing.Size(144, 23)
        Me.chkConfLED.Suffix = Nothing
        Me.chkConfLED.TabIndex = 13
        Me.chkConfLED.UseVisualStyleBackColor = True
        Me.chkConfLED.WordWrap = False
        '
        'nudCalStabTime
        '
        Me.nudCalStabTime.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudCalStabTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudCalStabTime.ForeColor = System.Drawing.Color.Black
        Me.nudCalStabTime.InError = False
        Me.nudCalStabTime.IsChanged = False
        Me.nudCalStabTime.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudCalStabTime.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudCalStabTime.Location = New System.Drawing.Point(203, 119)
        Me.nudCalStabTime.Name = "nudCalStabTime"
        Me.nudCalStabTime.Size = New System.Drawing.Size(144, 23)
        Me.nudCalStabTime.TabIndex = 16
        Me.nudCalStabTime.UnitString = ""
        Me.nudCalStabTime.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'chkCalLock
        '
        Me.chkCalLock.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCalLock.AutoSize = True
        Me.chkCalLock.Identifier = Nothing
        Me.chkCalLock.IsChanged = False
        Me.chkCalLock.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enhanced
        Me.chkCalLock.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.BumpModule
        Me.chkCalLock.Location = New System.Drawing.Point(203, 90)
        Me.chkCalLock.Name = "chkCalLock"
        Me.chkCalLock.Padding = New System.Windows.Forms.Padding(0, 5, 0, 4)
        Me.chkCalLock.PartnerLabel = Nothing
        Me.chkCalLock.Prefix = Nothing
        Me.chkCalLock.Size = New System.Drawing.Size(144, 23)
        Me.chkCalLock.Suffix = Nothing
        Me.chkCalLock.TabIndex = 13
        Me.chkCalLock.UseVisualStyleBackColor = True
        Me.chkCalLock.WordWrap = False
        '
        'nudDisplayContrast
        '
        Me.nudDisplayContrast.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudDisplayContrast.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudDisplayContrast.ForeColor = System.Drawing.Color.Black
        Me.nudDisplayContrast.InError = False
        Me.nudDisplayContrast.IsChanged = False
        Me.nudDisplayContrast.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudDisplayContrast.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudDisplayContrast.Location = New System.Drawing.Point(203, 61)
        Me.nudDisplayContrast.Name = "nudDisplayContrast"
        Me.nudDisplayContrast.Size = New System.Drawing.Size(144, 23)
        Me.nudDisplayContrast.TabIndex = 16
        Me.nudDisplayContrast.UnitString = ""
        Me.nudDisplayContrast.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudDataLoggingInterval
        '
        Me.nudDataLoggingInterval.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudDataLoggingInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudDataLoggingInterval.ForeColor = System.Drawing.Color.Black
        Me.nudDataLoggingInterval.InError = False
        Me.nudDataLoggingInterval.IsChanged = False
        Me.nudDataLoggingInterval.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudDataLoggingInterval.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudDataLoggingInterval.Location = New System.Drawing.Point(203, 148)
        Me.nudDataLoggingInterval.Name = "nudDataLoggingInterval"
        Me.nudDataLoggingInterval.Size = New System.Drawing.Size(144, 23)
        Me.nudDataLoggingInterval.TabIndex = 16
        Me.nudDataLoggingInterval.UnitString = ""
        Me.nudDataLoggingInterval.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'confT3General
        '
        Me.Controls.Add(Me.tlpConfig1)
        Me.Controls.Add(Me.tlpConfig2)
        Me.Identifier = "General"
        Me.Name = "confT3General"
        Me.Size = New System.Drawing.Size(1062, 205)
        CType(Me.nudBumpStabTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpConfig1.ResumeLayout(False)
        Me.tlpConfig1.PerformLayout()
        CType(Me.nudCalInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpConfig2.ResumeLayout(False)
        Me.tlpConfig2.PerformLayout()
        CType(Me.nudCalStabTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDisplayContrast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDataLoggingInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpConfig1 As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblCalInterval As Crowcon.Controls.Label
    Friend WithEvents lblDataLoggingEnable As Crowcon.Controls.Label
    Friend WithEvents nudBumpStabTime As Crowcon.Controls.NumericUpDown
    Friend WithEvents lblCalEnable As Crowcon.Controls.Label
    Friend WithEvents cmbStartup As Crowcon.Controls.ComboBox
    Friend WithEvents lblStartup As Crowcon.Controls.Label
    Friend WithEvents lblLockBumpFail As Crowcon.Controls.Label
    Friend WithEvents lblCalStabTime As Crowcon.Controls.Label
    Friend WithEvents tlpConfig2 As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblA As Crowcon.Controls.Label
    Friend WithEvents lblConfLED As Crowcon.Controls.Label
    Friend WithEvents lblConfSounder As Crowcon.Controls.Label
    Friend WithEvents chkPellRestart As Crowcon.Controls.CheckBox
    Friend WithEvents lblPellRestart As Crowcon.Controls.Label
    Friend WithEvents lblDisplayContrast As Crowcon.Controls.Label
    Friend WithEvents chkConfSounder As Crowcon.Controls.CheckBox
    Friend WithEvents chkConfLED As Crowcon.Controls.CheckBox
    Friend WithEvents chkCalLock As Crowcon.Controls.CheckBox
    Friend WithEvents lblLockOnCalDue As Crowcon.Controls.Label
    Friend WithEvents chkCalEnable As Crowcon.Controls.CheckBox
    Friend WithEvents nudCalInterval As Crowcon.Controls.NumericUpDown
    Friend WithEvents nudCalStabTime As Crowcon.Controls.NumericUpDown
    Friend WithEvents nudDisplayContrast As Crowcon.Controls.NumericUpDown
    Friend WithEvents chkDataLoggingEnable As Crowcon.Controls.CheckBox
    Friend WithEvents nudDataLoggingInterval As Crowcon.Controls.NumericUpDown
End Class
