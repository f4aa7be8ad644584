Partial Class confGasProChan
    Inherits Crowcon.Controls.ConfigSection

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.lblThreshold = New Crowcon.Controls.Label()
        Me.lblAmbientLevel = New Crowcon.Controls.Label()
        Me.lblPIDCorrection = New Crowcon.Controls.Label()
        Me.nudThreshold1 = New Crowcon.Controls.NumericUpDown()
        Me.nudThreshold2 = New Crowcon.Controls.NumericUpDown()
        Me.nudThreshold3 = New Crowcon.Controls.NumericUpDown()
        Me.nudThreshold4 = New Crowcon.Controls.NumericUpDown()
        Me.nudThreshold5 = New Crowcon.Controls.NumericUpDown()
        Me.nudAmbientLevel4 = New Crowcon.Controls.NumericUpDown()
        Me.nudPIDCorrection3 = New Crowcon.Controls.NumericUpDown()
        Me.nudPIDCorrection4 = New Crowcon.Controls.NumericUpDown()
        Me.nudAmbientLevel1 = New Crowcon.Controls.NumericUpDown()
        Me.nudAmbientLevel2 = New Crowcon.Controls.NumericUpDown()
        Me.nudAmbientLevel3 = New Crowcon.Controls.NumericUpDown()
        Me.nudAmbientLevel5 = New Crowcon.Controls.NumericUpDown()
        Me.nudPIDCorrection1 = New Crowcon.Controls.NumericUpDown()
        Me.nudPIDCorrection2 = New Crowcon.Controls.NumericUpDown()
        Me.nudPIDCorrection5 = New Crowcon.Controls.NumericUpDown()
        Me.lblCalInterval = New Crowcon.Controls.Label()
        Me.lblEnable = New Crowcon.Controls.Label()
        Me.lblGroup = New Crowcon.Controls.Label()
        Me.lblFollowOnCal = New Crowcon.Controls.Label()
        Me.nudCalInterval1 = New Crowcon.Controls.NumericUpDown()
        Me.nudCalInterval2 = New Crowcon.Controls.NumericUpDown()
        Me.nudCalInterval3 = New Crowcon.Controls.NumericUpDown()
        Me.nudCalInterval4 = New Crowcon.Controls.NumericUpDown()
        Me.nudCalInterval5 = New Crowcon.Controls.NumericUpDown()
        Me.chkBump1 = New Crowcon.Controls.CheckBox()
        Me.chkBump2 = New Crowcon.Controls.CheckBox()
        Me.chkBump3 = New Crowcon.Controls.CheckBox()
        Me.chkBump4 = New Crowcon.Controls.CheckBox()
        Me.chkBump5 = New Crowcon.Controls.CheckBox()
        Me.cmbGroup1 = New Crowcon.Controls.ComboBox()
        Me.cmbGroup2 = New Crowcon.Controls.ComboBox()
        Me.cmbGroup3 = New Crowcon.Controls.ComboBox()
        Me.cmbGroup4 = New Crowcon.Controls.ComboBox()
        Me.cmbGroup5 = New Crowcon.Controls.ComboBox()
        Me.chkFollowOn1 = New Crowcon.Controls.CheckBox()
        Me.chkFollowOn2 = New Crowcon.Controls.CheckBox()
        Me.chkFollowOn3 = New Crowcon.Controls.CheckBox()
        Me.chkFollowOn4 = New Crowcon.Controls.CheckBox()
        Me.chkFollowOn5 = New Crowcon.Controls.CheckBox()
        Me.lblGasChan1 = New Crowcon.Controls.Label()
        Me.lblGasChan2 = New Crowcon.Controls.Label()
        Me.lblGasChan3 = New Crowcon.Controls.Label()
        Me.lblGasChan4 = New Crowcon.Controls.Label()
        Me.lblGasChan5 = New Crowcon.Controls.Label()
        Me.grpGas = New Crowcon.Controls.GroupBox()
        Me.tlpGrpGas = New Crowcon.Controls.TableLayoutPanel()
        Me.nudBumpLevel5 = New Crowcon.Controls.NumericUpDown()
        Me.nudBumpLevel4 = New Crowcon.Controls.NumericUpDown()
        Me.nudBumpLevel3 = New Crowcon.Controls.NumericUpDown()
        Me.nudBumpLevel2 = New Crowcon.Controls.NumericUpDown()
        Me.nudBumpLevel1 = New Crowcon.Controls.NumericUpDown()
        Me.lblSmartBumpLevel = New Crowcon.Controls.Label()
        Me.lblTargetGas = New Crowcon.Controls.Label()
        Me.lblRange = New Crowcon.Controls.Label()
        Me.lblDisplayName = New Crowcon.Controls.Label()
        Me.cmbGas1 = New Crowcon.Controls.ComboBox()
        Me.cmbGas2 = New Crowcon.Controls.ComboBox()
        Me.cmbGas3 = New Crowcon.Controls.ComboBox()
        Me.cmbGas4 = New Crowcon.Controls.ComboBox()
        Me.cmbGas5 = New Crowcon.Controls.ComboBox()
        Me.txtRange1 = New Crowcon.Controls.TextBox()
        Me.txtRange2 = New Crowcon.Controls.TextBox()
        Me.txtRange3 = New Crowcon.Controls.TextBox()
        Me.txtRange4 = New Crowcon.Controls.TextBox()
        Me.txtRange5 = New Crowcon.Controls.TextBox()
        Me.txtName1 = New Crowcon.Controls.TextBox()
        Me.txtName2 = New Crowcon.Controls.TextBox()
        Me.txtName3 = New Crowcon.Controls.TextBox()
        Me.txtName4 = New Crowcon.Controls.TextBox()
        Me.txtName5 = New Crowcon.Controls.TextBox()
        Me.lblDefaultCal = New Crowcon.Controls.Label()
        Me.nudDefaultCal1 = New Crowcon.Controls.NumericUpDown()
        Me.nudDefaultCal2 = New Crowcon.Controls.NumericUpDown()
        Me.nudDefaultCal3 = New Crowcon.Controls.NumericUpDown()
        Me.nudDefaultCal4 = New Crowcon.Controls.NumericUpDown()
        Me.nudDefaultCal5 = New Crowcon.Controls.NumericUpDown()
        Me.grpAlarm = New Crowcon.Controls.GroupBox()
        Me.tlpGrpAlarm = New Crowcon.Controls.TableLayoutPanel()
        Me.lblOne = New Crowcon.Controls.Label()
        Me.lblOneLevel = New Crowcon.Controls.Label()
        Me.nudOne1 = New Crowcon.Controls.NumericUpDown()
        Me.nudOne2 = New Crowcon.Controls.NumericUpDown()
        Me.nudOne3 = New Crowcon.Controls.NumericUpDown()
        Me.nudOne4 = New Crowcon.Controls.NumericUpDown()
        Me.nudOne5 = New Crowcon.Controls.NumericUpDown()
        Me.nudLong5 = New Crowcon.Controls.NumericUpDown()
        Me.nudLong4 = New Crowcon.Controls.NumericUpDown()
        Me.nudLong3 = New Crowcon.Controls.NumericUpDown()
        Me.nudLong2 = New Crowcon.Controls.NumericUpDown()
        Me.nudLong1 = New Crowcon.Controls.NumericUpDown()
        Me.lblLong = New Crowcon.Controls.Label()
        Me.lblShort = New Crowcon.Controls.Label()
        Me.nudShort1 = New Crowcon.Controls.NumericUpDown()
        Me.nudShort2 = New Crowcon.Controls.NumericUpDown()
        Me.nudShort3 = New Crowcon.Controls.NumericUpDown()
        Me.nudShort4 = New Crowcon.Controls.NumericUpDown()
        Me.nudShort5 = New Crowcon.Controls.NumericUpDown()
        Me.lblTWA = New Crowcon.Controls.Label()
        Me.lblTwoDirection = New Crowcon.Controls.Label()
        Me.cmbTwoDir1 = New Crowcon.Controls.ComboBox()
        Me.cmbTwoDir2 = New Crowcon.Controls.ComboBox()
        Me.cmbTwoDir3 = New Crowcon.Controls.ComboBox()
        Me.cmbTwoDir4 = New Crowcon.Controls.ComboBox()
        Me.cmbTwoDir5 = New Crowcon.Controls.ComboBox()
        Me.lblTwoLevel = New Crowcon.Controls.Label()
        Me.nudTwo1 = New Crowcon.Controls.NumericUpDown()
        Me.nudTwo2 = New Crowcon.Controls.NumericUpDown()
        Me.nudTwo4 = New Crowcon.Controls.NumericUpDown()
        Me.nudTwo3 = New Crowcon.Controls.NumericUpDown()
        Me.nudTwo5 = New Crowcon.Controls.NumericUpDown()
        Me.lblTwo = New Crowcon.Controls.Label()
        Me.lblOneLatching = New Crowcon.Controls.Label()
        Me.cmbOneLatch1 = New Crowcon.Controls.ComboBox()
        Me.cmbOneLatch2 = New Crowcon.Controls.ComboBox()
        Me.cmbOneLatch3 = New Crowcon.Controls.ComboBox()
        Me.cmbOneLatch4 = New Crowcon.Controls.ComboBox()
        Me.cmbOneLatch5 = New Crowcon.Controls.ComboBox()
        Me.lblOneDirection = New Crowcon.Controls.Label()
        Me.cmbOneDir1 = New Crowcon.Controls.ComboBox()
        Me.cmbOneDir2 = New Crowcon.Controls.ComboBox()
        Me.cmbOneDir3 = New Crowcon.Controls.ComboBox()
        Me.cmbOneDir4 = New Crowcon.Controls.ComboBox()
        Me.cmbOneDir5 = New Crowcon.Controls.ComboBox()
        Me.tlpGas = New Crowcon.Controls.TableLayoutPanel()
        Me.tlpAlarm = New Crowcon.Controls.TableLayoutPanel()
        Me.lblAlarmChan1 = New Crowcon.Controls.Label()
        Me.lblAlarmChan2 = New Crowcon.Controls.Label()
        Me.lblAlarmChan3 = New Crowcon.Controls.Label()
        Me.lblAlarmChan4 = New Crowcon.Controls.Label()
        Me.lblAlarmChan5 = New Crowcon.Controls.Label()
        CType(Me.nudThreshold1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudThreshold2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudThreshold3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudThreshold4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudThreshold5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAmbientLevel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPIDCorrection3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPIDCorrection4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAmbientLevel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAmbientLevel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAmbientLevel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAmbientLevel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPIDCorrection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPIDCorrection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPIDCorrection5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCalInterval1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCalInterval2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCalInterval3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCalInterval4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCalInterval5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpGas.SuspendLayout()
        Me.tlpGrpGas.SuspendLayout()
        CType(Me.nudBumpLevel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpLevel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpLevel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpLevel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpLevel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDefaultCal1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDefaultCal2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDefaultCal3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDefaultCal4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDefaultCal5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAlarm.SuspendLayout()
        Me.tlpGrpAlarm.SuspendLayout()
        CType(Me.nudOne1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOne2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOne3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOne4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOne5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLong5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLong4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLong3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLong2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLong1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudShort1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudShort2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudShort3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudShort4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudShort5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTwo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTwo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTwo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTwo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTwo5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpGas.SuspendLayout()
        Me.tlpAlarm.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblThreshold
        '
        Me.lblThreshold.AutoSize = True
        Me.lblThreshold.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblThreshold.Identifier = "LoggingThreshold"
        Me.lblThreshold.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblThreshold.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblThreshold.Location = New System.Drawing.Point(3, 148)
        Me.lblThreshold.Name = "lblThreshold"
        Me.lblThreshold.OverrideColor = True
        Me.lblThreshold.Prefix = Nothing
        Me.lblThreshold.Size = New System.Drawing.Size(94, 30)
        Me.lblThreshold.Suffix = Nothing
        Me.lblThreshold.TabIndex = 7
        Me.lblThreshold.Text = "Logging Threshold"
        Me.lblThreshold.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAmbientLevel
        '
        Me.lblAmbientLevel.AutoSize = True
        Me.lblAmbientLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAmbientLevel.Identifier = "AmbientGasLevel"
        Me.lblAmbientLevel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblAmbientLevel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblAmbientLevel.Location = New System.Drawing.Point(3, 88)
        Me.lblAmbientLevel.Name = "lblAmbientLevel"
        Me.lblAmbientLevel.OverrideColor = True
        Me.lblAmbientLevel.Prefix = Nothing
        Me.lblAmbientLevel.Size = New System.Drawing.Size(94, 30)
        Me.lblAmbientLevel.Suffix = Nothing
        Me.lblAmbientLevel.TabIndex = 9
        Me.lblAmbientLevel.Text = "Ambient Gas Level"
        Me.lblAmbientLevel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPIDCorrection
        '
        Me.lblPIDCorrection.AutoSize = True
        Me.lblPIDCorrection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPIDCorrection.Identifier = "PIDCorrectionFactor"
        Me.lblPIDCorrection.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblPIDCorrection.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblPIDCorrection.Location = New System.Drawing.Point(3, 118)
        Me.lblPIDCorrection.Name = "lblPIDCorrection"
        Me.lblPIDCorrection.OverrideColor = True
        Me.lblPIDCorrection.Prefix = Nothing
        Me.lblPIDCorrection.Size = New System.Drawing.Size(94, 30)
        Me.lblPIDCorrection.Suffix = Nothing
        Me.lblPIDCorrection.TabIndex = 10
        Me.lblPIDCorrection.Text = "PID Correction Factor"
        Me.lblPIDCorrection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudThreshold1
        '
        Me.nudThreshold1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudThreshold1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThreshold1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudThreshold1.ForeColor = System.Drawing.Color.Black
        Me.nudThreshold1.InError = False
        Me.nudThreshold1.IsChanged = False
        Me.nudThreshold1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudThreshold1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudThreshold1.Location = New System.Drawing.Point(103, 151)
        Me.nudThreshold1.Name = "nudThreshold1"
        Me.nudThreshold1.Size = New System.Drawing.Size(94, 23)
        Me.nudThreshold1.TabIndex = 58
        Me.nudThreshold1.UnitString = ""
        Me.nudThreshold1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudThreshold2
        '
        Me.nudThreshold2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudThreshold2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThreshold2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudThreshold2.ForeColor = System.Drawing.Color.Black
        Me.nudThreshold2.InError = False
        Me.nudThreshold2.IsChanged = False
        Me.nudThreshold2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudThreshold2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudThreshold2.Location = New System.Drawing.Point(203, 151)
        Me.nudThreshold2.Name = "nudThreshold2"
        Me.nudThreshold2.Size = New System.Drawing.Size(94, 23)
        Me.nudThreshold2.TabIndex = 59
        Me.nudThreshold2.UnitString = ""
        Me.nudThreshold2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudThreshold3
        '
        Me.nudThreshold3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudThreshold3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThreshold3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudThreshold3.ForeColor = System.Drawing.Color.Black
        Me.nudThreshold3.InError = False
        Me.nudThreshold3.IsChanged = False
        Me.nudThreshold3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudThreshold3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudThreshold3.Location = New System.Drawing.Point(303, 151)
        Me.nudThreshold3.Name = "nudThreshold3"
        Me.nudThreshold3.Size = New System.Drawing.Size(94, 23)
        Me.nudThreshold3.TabIndex = 60
        Me.nudThreshold3.UnitString = ""
        Me.nudThreshold3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudThreshold4
        '
        Me.nudThreshold4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudThreshold4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThreshold4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudThreshold4.ForeColor = System.Drawing.Color.Black
        Me.nudThreshold4.InError = False
        Me.nudThreshold4.IsChanged = False
        Me.nudThreshold4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudThreshold4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudThreshold4.Location = New System.Drawing.Point(403, 151)
        Me.nudThreshold4.Name = "nudThreshold4"
        Me.nudThreshold4.Size = New System.Drawing.Size(94, 23)
        Me.nudThreshold4.TabIndex = 61
        Me.nudThreshold4.UnitString = ""
        Me.nudThreshold4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudThreshold5
        '
        Me.nudThreshold5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudThreshold5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThreshold5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudThreshold5.ForeColor = System.Drawing.Color.Black
        Me.nudThreshold5.InError = False
        Me.nudThreshold5.IsChanged = False
        Me.nudThreshold5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudThreshold5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudThreshold5.Location = New System.Drawing.Point(503, 151)
        Me.nudThreshold5.Name = "nudThreshold5"
        Me.nudThreshold5.Size = New System.Drawing.Size(94, 23)
        Me.nudThreshold5.TabIndex = 62
        Me.nudThreshold5.UnitString = ""
        Me.nudThreshold5.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAmbientLevel4
        '
        Me.nudAmbientLevel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAmbientLevel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAmbientLevel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAmbientLevel4.ForeColor = System.Drawing.Color.Black
        Me.nudAmbientLevel4.InError = False
        Me.nudAmbientLevel4.IsChanged = False
        Me.nudAmbientLevel4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudAmbientLevel4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudAmbientLevel4.Location = New System.Drawing.Point(403, 91)
        Me.nudAmbientLevel4.Name = "nudAmbientLevel4"
        Me.nudAmbientLevel4.Size = New System.Drawing.Size(94, 23)
        Me.nudAmbientLevel4.TabIndex = 91
        Me.nudAmbientLevel4.UnitString = ""
        Me.nudAmbientLevel4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudPIDCorrection3
        '
        Me.nudPIDCorrection3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudPIDCorrection3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudPIDCorrection3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudPIDCorrection3.ForeColor = System.Drawing.Color.Black
        Me.nudPIDCorrection3.InError = False
        Me.nudPIDCorrection3.IsChanged = False
        Me.nudPIDCorrection3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudPIDCorrection3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudPIDCorrection3.Location = New System.Drawing.Point(303, 121)
        Me.nudPIDCorrection3.Name = "nudPIDCorrection3"
        Me.nudPIDCorrection3.Size = New System.Drawing.Size(94, 23)
        Me.nudPIDCorrection3.TabIndex = 95
        Me.nudPIDCorrection3.UnitString = ""
        Me.nudPIDCorrection3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudPIDCorrection4
        '
        Me.nudPIDCorrection4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudPIDCorrection4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudPIDCorrection4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudPIDCorrection4.ForeColor = System.Drawing.Color.Black
        Me.nudPIDCorrection4.InError = False
        Me.nudPIDCorrection4.IsChanged = False
        Me.nudPIDCorrection4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudPIDCorrection4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudPIDCorrection4.Location = New System.Drawing.Point(403, 121)
        Me.nudPIDCorrection4.Name = "nudPIDCorrection4"
        Me.nudPIDCorrection4.Size = New System.Drawing.Size(94, 23)
        Me.nudPIDCorrection4.TabIndex = 96
        Me.nudPIDCorrection4.UnitString = ""
        Me.nudPIDCorrection4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAmbientLevel1
        '
        Me.nudAmbientLevel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAmbientLevel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAmbientLevel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAmbientLevel1.ForeColor = System.Drawing.Color.Black
        Me.nudAmbientLevel1.InError = False
        Me.nudAmbientLevel1.IsChanged = False
        Me.nudAmbientLevel1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudAmbientLevel1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudAmbientLevel1.Location = New System.Drawing.Point(103, 91)
        Me.nudAmbientLevel1.Name = "nudAmbientLevel1"
        Me.nudAmbientLevel1.Size = New System.Drawing.Size(94, 23)
        Me.nudAmbientLevel1.TabIndex = 112
        Me.nudAmbientLevel1.UnitString = ""
        Me.nudAmbientLevel1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAmbientLevel2
        '
        Me.nudAmbientLevel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAmbientLevel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAmbientLevel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAmbientLevel2.ForeColor = System.Drawing.Color.Black
        Me.nudAmbientLevel2.InError = False
        Me.nudAmbientLevel2.IsChanged = False
        Me.nudAmbientLevel2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudAmbientLevel2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudAmbientLevel2.Location = New System.Drawing.Point(203, 91)
        Me.nudAmbientLevel2.Name = "nudAmbientLevel2"
        Me.nudAmbientLevel2.Size = New System.Drawing.Size(94, 23)
        Me.nudAmbientLevel2.TabIndex = 113
        Me.nudAmbientLevel2.UnitString = ""
        Me.nudAmbientLevel2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAmbientLevel3
        '
        Me.nudAmbientLevel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAmbientLevel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAmbientLevel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAmbientLevel3.ForeColor = System.Drawing.Color.Black
        Me.nudAmbientLevel3.InError = False
        Me.nudAmbientLevel3.IsChanged = False
        Me.nudAmbientLevel3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudAmbientLevel3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudAmbientLevel3.Location = New System.Drawing.Point(303, 91)
        Me.nudAmbientLevel3.Name = "nudAmbientLevel3"
        Me.nudAmbientLevel3.Size = New System.Drawing.Size(94, 23)
        Me.nudAmbientLevel3.TabIndex = 114
        Me.nudAmbientLevel3.UnitString = ""
        Me.nudAmbientLevel3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAmbientLevel5
        '
        Me.nudAmbientLevel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAmbientLevel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAmbientLevel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAmbientLevel5.ForeColor = System.Drawing.Color.Black
        Me.nudAmbientLevel5.InError = False
        Me.nudAmbientLevel5.IsChanged = False
        Me.nudAmbientLevel5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudAmbientLevel5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudAmbientLevel5.Location = New System.Drawing.Point(503, 91)
        Me.nudAmbientLevel5.Name = "nudAmbientLevel5"
        Me.nudAmbientLevel5.Size = New System.Drawing.Size(94, 23)
        Me.nudAmbientLevel5.TabIndex = 115
        Me.nudAmbientLevel5.UnitString = ""
        Me.nudAmbientLevel5.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudPIDCorrection1
        '
        Me.nudPIDCorrection1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudPIDCorrection1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudPIDCorrection1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudPIDCorrection1.ForeColor = System.Drawing.Color.Black
        Me.nudPIDCorrection1.InError = False
        Me.nudPIDCorrection1.IsChanged = False
        Me.nudPIDCorrection1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudPIDCorrection1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudPIDCorrection1.Location = New System.Drawing.Point(103, 121)
        Me.nudPIDCorrection1.Name = "nudPIDCorrection1"
        Me.nudPIDCorrection1.Size = New System.Drawing.Size(94, 23)
        Me.nudPIDCorrection1.TabIndex = 116
        Me.nudPIDCorrection1.UnitString = ""
        Me.nudPIDCorrection1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudPIDCorrection2
        '
        Me.nudPIDCorrection2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudPIDCorrection2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudPIDCorrection2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudPIDCorrection2.ForeColor = System.Drawing.Color.Black
        Me.nudPIDCorrection2.InError = False
        Me.nudPIDCorrection2.IsChanged = False
        Me.nudPIDCorrection2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudPIDCorrection2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudPIDCorrection2.Location = New System.Drawing.Point(203, 121)
        Me.nudPIDCorrection2.Name = "nudPIDCorrection2"
        Me.nudPIDCorrection2.Size = New System.Drawing.Size(94, 23)
        Me.nudPIDCorrection2.TabIndex = 117
        Me.nudPIDCorrection2.UnitString = ""
        Me.nudPIDCorrection2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudPIDCorrection5
        '
        Me.nudPIDCorrection5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudPIDCorrection5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudPIDCorrection5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudPIDCorrection5.ForeColor = System.Drawing.Color.Black
        Me.nudPIDCorrection5.InError = False
        Me.nudPIDCorrection5.IsChanged = False
        Me.nudPIDCorrection5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudPIDCorrection5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudPIDCorrection5.Location = New System.Drawing.Point(503, 121)
        Me.nudPIDCorrection5.Name = "nudPIDCorrection5"
        Me.nudPIDCorrection5.Size = New System.Drawing.Size(94, 23)
        Me.nudPIDCorrection5.TabIndex = 118
        Me.nudPIDCorrection5.UnitString = ""
        Me.nudPIDCorrection5.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblCalInterval
        '
        Me.lblCalInterval.AutoSize = True
        Me.lblCalInterval.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCalInterval.Identifier = "CalibrationInterval"
        Me.lblCalInterval.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblCalInterval.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblCalInterval.Location = New System.Drawing.Point(3, 223)
        Me.lblCalInterval.Name = "lblCalInterval"
        Me.lblCalInterval.OverrideColor = True
        Me.lblCalInterval.Prefix = Nothing
        Me.lblCalInterval.Size = New System.Drawing.Size(94, 30)
        Me.lblCalInterval.Suffix = Nothing
        Me.lblCalInterval.TabIndex = 0
        Me.lblCalInterval.Text = "Calibration Interval (days)"
        Me.lblCalInterval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEnable
        '
        Me.lblEnable.AutoSize = True
        Me.lblEnable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEnable.Identifier = "BumpEnabled"
        Me.lblEnable.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblEnable.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblEnable.Location = New System.Drawing.Point(3, 253)
        Me.lblEnable.Name = "lblEnable"
        Me.lblEnable.OverrideColor = True
        Me.lblEnable.Prefix = Nothing
        Me.lblEnable.Size = New System.Drawing.Size(94, 20)
        Me.lblEnable.Suffix = Nothing
        Me.lblEnable.TabIndex = 87
        Me.lblEnable.Text = "Bump Enabled"
        Me.lblEnable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGroup
        '
        Me.lblGroup.AutoSize = True
        Me.lblGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGroup.Identifier = "BumpGroup"
        Me.lblGroup.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblGroup.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGroup.Location = New System.Drawing.Point(3, 302)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.OverrideColor = True
        Me.lblGroup.Prefix = Nothing
        Me.lblGroup.Size = New System.Drawing.Size(94, 30)
        Me.lblGroup.Suffix = Nothing
        Me.lblGroup.TabIndex = 6
        Me.lblGroup.Text = "Bump Group"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFollowOnCal
        '
        Me.lblFollowOnCal.AutoSize = True
        Me.lblFollowOnCal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFollowOnCal.Identifier = "FollowOnCalEnabled"
        Me.lblFollowOnCal.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblFollowOnCal.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblFollowOnCal.Location = New System.Drawing.Point(3, 332)
        Me.lblFollowOnCal.Name = "lblFollowOnCal"
        Me.lblFollowOnCal.OverrideColor = True
        Me.lblFollowOnCal.Prefix = Nothing
        Me.lblFollowOnCal.Size = New System.Drawing.Size(94, 30)
        Me.lblFollowOnCal.Suffix = Nothing
        Me.lblFollowOnCal.TabIndex = 7
        Me.lblFollowOnCal.Text = "Follow-On Cal Enabled"
        Me.lblFollowOnCal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudCalInterval1
        '
        Me.nudCalInterval1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudCalInterval1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudCalInterval1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudCalInterval1.ForeColor = System.Drawing.Color.Black
        Me.nudCalInterval1.InError = False
        Me.nudCalInterval1.IsChanged = False
        Me.nudCalInterval1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.ShowIcon
        Me.nudCalInterval1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Calibration
        Me.nudCalInterval1.Location = New System.Drawing.Point(103, 226)
        Me.nudCalInterval1.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudCalInterval1.Name = "nudCalInterval1"
        Me.nudCalInterval1.Size = New System.Drawing.Size(94, 23)
        Me.nudCalInterval1.TabIndex = 47
        Me.nudCalInterval1.UnitString = ""
        Me.nudCalInterval1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudCalInterval2
        '
        Me.nudCalInterval2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudCalInterval2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudCalInterval2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudCalInterval2.ForeColor = System.Drawing.Color.Black
        Me.nudCalInterval2.InError = False
        Me.nudCalInterval2.IsChanged = False
        Me.nudCalInterval2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.ShowIcon
        Me.nudCalInterval2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Calibration
        Me.nudCalInterval2.Location = New System.Drawing.Point(203, 226)
        Me.nudCalInterval2.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudCalInterval2.Name = "nudCalInterval2"
        Me.nudCalInterval2.Size = New System.Drawing.Size(94, 23)
        Me.nudCalInterval2.TabIndex = 48
        Me.nudCalInterval2.UnitString = ""
        Me.nudCalInterval2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudCalInterval3
        '
        Me.nudCalInterval3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudCalInterval3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudCalInterval3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudCalInterval3.ForeColor = System.Drawing.Color.Black
        Me.nudCalInterval3.InError = False
        Me.nudCalInterval3.IsChanged = False
        Me.nudCalInterval3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.ShowIcon
        Me.nudCalInterval3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Calibration
        Me.nudCalInterval3.Location = New System.Drawing.Point(303, 226)
        Me.nudCalInterval3.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudCalInterval3.Name = "nudCalInterval3"
        Me.nudCalInterval3.Size = New System.Drawing.Size(94, 23)
        Me.nudCalInterval3.TabIndex = 49
        Me.nudCalInterval3.UnitString = ""
        Me.nudCalInterval3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudCalInterval4
        '
        Me.nudCalInterval4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudCalInterval4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudCalInterval4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudCalInterval4.ForeColor = System.Drawing.Color.Black
        Me.nudCalInterval4.InError = False
        Me.nudCalInterval4.IsChanged = False
        Me.nudCalInterval4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.ShowIcon
        Me.nudCalInterval4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Calibration
        Me.nudCalInterval4.Location = New System.Drawing.Point(403, 226)
        Me.nudCalInterval4.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudCalInterval4.Name = "nudCalInterval4"
        Me.nudCalInterval4.Size = New System.Drawing.Size(94, 23)
        Me.nudCalInterval4.TabIndex = 50
        Me.nudCalInterval4.UnitString = ""
        Me.nudCalInterval4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudCalInterval5
        '
        Me.nudCalInterval5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudCalInterval5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudCalInterval5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudCalInterval5.ForeColor = System.Drawing.Color.Black
        Me.nudCalInterval5.InError = False
        Me.nudCalInterval5.IsChanged = False
        Me.nudCalInterval5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.ShowIcon
        Me.nudCalInterval5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Calibration
        Me.nudCalInterval5.Location = New System.Drawing.Point(503, 226)
        Me.nudCalInterval5.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudCalInterval5.Name = "nudCalInterval5"
        Me.nudCalInterval5.Size = New System.Drawing.Size(94, 23)
        Me.nudCalInterval5.TabIndex = 51
        Me.nudCalInterval5.UnitString = ""
        Me.nudCalInterval5.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'chkBump1
        '
        Me.chkBump1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBump1.AutoSize = True
        Me.chkBump1.Checked = True
        Me.chkBump1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBump1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkBump1.Identifier = ""
        Me.chkBump1.IsChanged = False
        Me.chkBump1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.chkBump1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.chkBump1.Location = New System.Drawing.Point(142, 256)
        Me.chkBump1.Name = "chkBump1"
        Me.chkBump1.PartnerLabel = Me.lblEnable
        Me.chkBump1.Prefix = Nothing
        Me.chkBump1.Size = New System.Drawing.Size(15, 14)
        Me.chkBump1.Suffix = Nothing
        Me.chkBump1.TabIndex = 52
        Me.chkBump1.UseVisualStyleBackColor = True
        Me.chkBump1.WordWrap = False
        '
        'chkBump2
        '
        Me.chkBump2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBump2.AutoSize = True
        Me.chkBump2.Checked = True
        Me.chkBump2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBump2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkBump2.Identifier = ""
        Me.chkBump2.IsChanged = False
        Me.chkBump2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.chkBump2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.chkBump2.Location = New System.Drawing.Point(242, 256)
        Me.chkBump2.Name = "chkBump2"
        Me.chkBump2.PartnerLabel = Me.lblEnable
        Me.chkBump2.Prefix = Nothing
        Me.chkBump2.Size = New System.Drawing.Size(15, 14)
        Me.chkBump2.Suffix = Nothing
        Me.chkBump2.TabIndex = 53
        Me.chkBump2.UseVisualStyleBackColor = True
        Me.chkBump2.WordWrap = False
        '
        'chkBump3
        '
        Me.chkBump3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBump3.AutoSize = True
        Me.chkBump3.Checked = True
        Me.chkBump3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBump3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkBump3.Identifier = ""
        Me.chkBump3.IsChanged = False
        Me.chkBump3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.chkBump3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.chkBump3.Location = New System.Drawing.Point(342, 256)
        Me.chkBump3.Name = "chkBump3"
        Me.chkBump3.PartnerLabel = Me.lblEnable
        Me.chkBump3.Prefix = Nothing
        Me.chkBump3.Size = New System.Drawing.Size(15, 14)
        Me.chkBump3.Suffix = Nothing
        Me.chkBump3.TabIndex = 54
        Me.chkBump3.UseVisualStyleBackColor = True
        Me.chkBump3.WordWrap = False
        '
        'chkBump4
        '
        Me.chkBump4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBump4.AutoSize = True
        Me.chkBump4.Checked = True
        Me.chkBump4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBump4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkBump4.Identifier = ""
        Me.chkBump4.IsChanged = False
        Me.chkBump4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.chkBump4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.chkBump4.Location = New System.Drawing.Point(442, 256)
        Me.chkBump4.Name = "chkBump4"
        Me.chkBump4.PartnerLabel = Me.lblEnable
        Me.chkBump4.Prefix = Nothing
        Me.chkBump4.Size = New System.Drawing.Size(15, 14)
        Me.chkBump4.Suffix = Nothing
        Me.chkBump4.TabIndex = 55
        Me.chkBump4.UseVisualStyleBackColor = True
        Me.chkBump4.WordWrap = False
        '
        'chkBump5
        '
        Me.chkBump5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBump5.AutoSize = True
        Me.chkBump5.Checked = True
        Me.chkBump5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBump5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkBump5.Identifier = ""
        Me.chkBump5.IsChanged = False
        Me.chkBump5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.chkBump5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.chkBump5.Location = New System.Drawing.Point(542, 256)
        Me.chkBump5.Name = "chkBump5"
        Me.chkBump5.PartnerLabel = Me.lblEnable
        Me.chkBump5.Prefix = Nothing
        Me.chkBump5.Size = New System.Drawing.Size(15, 14)
        Me.chkBump5.Suffix = Nothing
        Me.chkBump5.TabIndex = 56
        Me.chkBump5.UseVisualStyleBackColor = True
        Me.chkBump5.WordWrap = False
        '
        'cmbGroup1
        '
        Me.cmbGroup1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbGroup1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGroup1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup1.FormattingEnabled = True
        Me.cmbGroup1.IsChanged = False
        Me.cmbGroup1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbGroup1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbGroup1.Location = New System.Drawing.Point(103, 305)
        Me.cmbGroup1.Name = "cmbGroup1"
        Me.cmbGroup1.SelectedTag = Nothing
        Me.cmbGroup1.Size = New System.Drawing.Size(94, 24)
        Me.cmbGroup1.TabIndex = 77
        Me.cmbGroup1.TextInputIsAllowed = False
        '
        'cmbGroup2
        '
        Me.cmbGroup2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbGroup2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGroup2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup2.FormattingEnabled = True
        Me.cmbGroup2.IsChanged = False
        Me.cmbGroup2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbGroup2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbGroup2.Location = New System.Drawing.Point(203, 305)
        Me.cmbGroup2.Name = "cmbGroup2"
        Me.cmbGroup2.SelectedTag = Nothing
        Me.cmbGroup2.Size = New System.Drawing.Size(94, 24)
        Me.cmbGroup2.TabIndex = 78
        Me.cmbGroup2.TextInputIsAllowed = False
        '
        'cmbGroup3
        '
        Me.cmbGroup3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbGroup3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGroup3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup3.FormattingEnabled = True
        Me.cmbGroup3.IsChanged = False
        Me.cmbGroup3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbGroup3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbGroup3.Location = New System.Drawing.Point(303, 305)
        Me.cmbGroup3.Name = "cmbGroup3"
        Me.cmbGroup3.SelectedTag = Nothing
        Me.cmbGroup3.Size = New System.Drawing.Size(94, 24)
        Me.cmbGroup3.TabIndex = 79
        Me.cmbGroup3.TextInputIsAllowed = False
        '
        'cmbGroup4
        '
        Me.cmbGroup4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbGroup4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGroup4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup4.FormattingEnabled = True
        Me.cmbGroup4.IsChanged = False
        Me.cmbGroup4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbGroup4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbGroup4.Location = New System.Drawing.Point(403, 305)
        Me.cmbGroup4.Name = "cmbGroup4"
        Me.cmbGroup4.SelectedTag = Nothing
        Me.cmbGroup4.Size = New System.Drawing.Size(94, 24)
        Me.cmbGroup4.TabIndex = 80
        Me.cmbGroup4.TextInputIsAllowed = False
        '
        'cmbGroup5
        '
        Me.cmbGroup5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbGroup5.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGroup5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup5.FormattingEnabled = True
        Me.cmbGroup5.IsChanged = False
        Me.cmbGroup5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbGroup5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbGroup5.Location = New System.Drawing.Point(503, 305)
        Me.cmbGroup5.Name = "cmbGroup5"
        Me.cmbGroup5.SelectedTag = Nothing
        Me.cmbGroup5.Size = New System.Drawing.Size(94, 24)
        Me.cmbGroup5.TabIndex = 81
        Me.cmbGroup5.TextInputIsAllowed = False
        '
        'chkFollowOn1
        '
        Me.chkFollowOn1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkFollowOn1.AutoSize = True
        Me.chkFollowOn1.Checked = True
        Me.chkFollowOn1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFollowOn1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkFollowOn1.Identifier = ""
        Me.chkFollowOn1.IsChanged = False
        Me.chkFollowOn1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.ShowIcon
        Me.chkFollowOn1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Calibration
        Me.chkFollowOn1.Location = New System.Drawing.Point(142, 340)
        Me.chkFollowOn1.Name = "chkFollowOn1"
        Me.chkFollowOn1.PartnerLabel = Me.lblFollowOnCal
        Me.chkFollowOn1.Prefix = Nothing
        Me.chkFollowOn1.Size = New System.Drawing.Size(15, 14)
        Me.chkFollowOn1.Suffix = Nothing
        Me.chkFollowOn1.TabIndex = 82
        Me.chkFollowOn1.UseVisualStyleBackColor = True
        Me.chkFollowOn1.WordWrap = False
        '
        'chkFollowOn2
        '
        Me.chkFollowOn2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkFollowOn2.AutoSize = True
        Me.chkFollowOn2.Checked = True
        Me.chkFollowOn2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFollowOn2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkFollowOn2.Identifier = ""
        Me.chkFollowOn2.IsChanged = False
        Me.chkFollowOn2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.ShowIcon
        Me.chkFollowOn2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Calibration
        Me.chkFollowOn2.Location = New System.Drawing.Point(242, 340)
        Me.chkFollowOn2.Name = "chkFollowOn2"
        Me.chkFollowOn2.PartnerLabel = Me.lblFollowOnCal
        Me.chkFollowOn2.Prefix = Nothing
        Me.chkFollowOn2.Size = New System.Drawing.Size(15, 14)
        Me.chkFollowOn2.Suffix = Nothing
        Me.chkFollowOn2.TabIndex = 83
        Me.chkFollowOn2.UseVisualStyleBackColor = True
        Me.chkFollowOn2.WordWrap = False
        '
        'chkFollowOn3
        '
        Me.chkFollowOn3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkFollowOn3.AutoSize = True
        Me.chkFollowOn3.Checked = True
        Me.chkFollowOn3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFollowOn3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkFollowOn3.Identifier = ""
        Me.chkFollowOn3.IsChanged = False
        Me.chkFollowOn3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.ShowIcon
        Me.chkFollowOn3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Calibration
        Me.chkFollowOn3.Location = New System.Drawing.Point(342, 340)
        Me.chkFollowOn3.Name = "chkFollowOn3"
        Me.chkFollowOn3.PartnerLabel = Me.lblFollowOnCal
        Me.chkFollowOn3.Prefix = Nothing
        Me.chkFollowOn3.Size = New System.Drawing.Size(15, 14)
        Me.chkFollowOn3.Suffix = Nothing
        Me.chkFollowOn3.TabIndex = 84
        Me.chkFollowOn3.UseVisualStyleBackColor = True
        Me.chkFollowOn3.WordWrap = False
        '
        'chkFollowOn4
        '
        Me.chkFollowOn4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkFollowOn4.AutoSize = True
        Me.chkFollowOn4.Checked = True
        Me.chkFollowOn4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFollowOn4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkFollowOn4.Identifier = ""
        Me.chkFollowOn4.IsChanged = False
        Me.chkFollowOn4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.ShowIcon
        Me.chkFollowOn4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Calibration
        Me.chkFollowOn4.Location = New System.Drawing.Point(442, 340)
        Me.chkFollowOn4.Name = "chkFollowOn4"
        Me.chkFollowOn4.PartnerLabel = Me.lblFollowOnCal
        Me.chkFollowOn4.Prefix = Nothing
        Me.chkFollowOn4.Size = New System.Drawing.Size(15, 14)
        Me.chkFollowOn4.Suffix = Nothing
        Me.chkFollowOn4.TabIndex = 85
        Me.chkFollowOn4.UseVisualStyleBackColor = True
        Me.chkFollowOn4.WordWrap = False
        '
        'chkFollowOn5
        '
        Me.chkFollowOn5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkFollowOn5.AutoSize = True
        Me.chkFollowOn5.Checked = True
        Me.chkFollowOn5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFollowOn5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkFollowOn5.Identifier = ""
        Me.chkFollowOn5.IsChanged = False
        Me.chkFollowOn5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.ShowIcon
        Me.chkFollowOn5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Calibration
        Me.chkFollowOn5.Location = New System.Drawing.Point(542, 340)
        Me.chkFollowOn5.Name = "chkFollowOn5"
        Me.chkFollowOn5.PartnerLabel = Me.lblFollowOnCal
        Me.chkFollowOn5.Prefix = Nothing
        Me.chkFollowOn5.Size = New System.Drawing.Size(15, 14)
        Me.chkFollowOn5.Suffix = Nothing
        Me.chkFollowOn5.TabIndex = 86
        Me.chkFollowOn5.UseVisualStyleBackColor = True
        Me.chkFollowOn5.WordWrap = False
        '
        'lblGasChan1
        '
        Me.lblGasChan1.AutoSize = True
        Me.lblGasChan1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGasChan1.Identifier = Nothing
        Me.lblGasChan1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblGasChan1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGasChan1.Location = New System.Drawing.Point(103, 0)
        Me.lblGasChan1.Name = "lblGasChan1"
        Me.lblGasChan1.OverrideColor = True
        Me.lblGasChan1.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblGasChan1.Prefix = Nothing
        Me.lblGasChan1.Size = New System.Drawing.Size(94, 25)
        Me.lblGasChan1.Suffix = Nothing
        Me.lblGasChan1.TabIndex = 0
        Me.lblGasChan1.Text = "Channel 1"
        Me.lblGasChan1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblGasChan2
        '
        Me.lblGasChan2.AutoSize = True
        Me.lblGasChan2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGasChan2.Identifier = Nothing
        Me.lblGasChan2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblGasChan2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGasChan2.Location = New System.Drawing.Point(203, 0)
        Me.lblGasChan2.Name = "lblGasChan2"
        Me.lblGasChan2.OverrideColor = True
        Me.lblGasChan2.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblGasChan2.Prefix = Nothing
        Me.lblGasChan2.Size = New System.Drawing.Size(94, 25)
        Me.lblGasChan2.Suffix = Nothing
        Me.lblGasChan2.TabIndex = 1
        Me.lblGasChan2.Text = "Channel 2"
        Me.lblGasChan2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblGasChan3
        '
        Me.lblGasChan3.AutoSize = True
        Me.lblGasChan3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGasChan3.Identifier = Nothing
        Me.lblGasChan3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblGasChan3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGasChan3.Location = New System.Drawing.Point(303, 0)
        Me.lblGasChan3.Name = "lblGasChan3"
        Me.lblGasChan3.OverrideColor = True
        Me.lblGasChan3.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblGasChan3.Prefix = Nothing
        Me.lblGasChan3.Size = New System.Drawing.Size(94, 25)
        Me.lblGasChan3.Suffix = Nothing
        Me.lblGasChan3.TabIndex = 2
        Me.lblGasChan3.Text = "Channel 3"
        Me.lblGasChan3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblGasChan4
        '
        Me.lblGasChan4.AutoSize = True
        Me.lblGasChan4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGasChan4.Identifier = Nothing
        Me.lblGasChan4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblGasChan4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGasChan4.Location = New System.Drawing.Point(403, 0)
        Me.lblGasChan4.Name = "lblGasChan4"
        Me.lblGasChan4.OverrideColor = True
        Me.lblGasChan4.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblGasChan4.Prefix = Nothing
        Me.lblGasChan4.Size = New System.Drawing.Size(94, 25)
        Me.lblGasChan4.Suffix = Nothing
        Me.lblGasChan4.TabIndex = 3
        Me.lblGasChan4.Text = "Channel 4"
        Me.lblGasChan4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblGasChan5
        '
        Me.lblGasChan5.AutoSize = True
        Me.lblGasChan5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGasChan5.Identifier = Nothing
        Me.lblGasChan5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblGasChan5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGasChan5.Location = New System.Drawing.Point(503, 0)
        Me.lblGasChan5.Name = "lblGasChan5"
        Me.lblGasChan5.OverrideColor = True
        Me.lblGasChan5.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblGasChan5.Prefix = Nothing
        Me.lblGasChan5.Size = New System.Drawing.Size(94, 25)
        Me.lblGasChan5.Suffix = Nothing
        Me.lblGasChan5.TabIndex = 4
        Me.lblGasChan5.Text = "Channel 5"
        Me.lblGasChan5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'grpGas
        '
        Me.grpGas.AutoSize = True
        Me.grpGas.Collapsable = False
        Me.grpGas.Collapsed = False
        Me.tlpGas.SetColumnSpan(Me.grpGas, 6)
        Me.grpGas.Controls.Add(Me.tlpGrpGas)
        Me.grpGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpGas.Identifier = "Gas"
        Me.grpGas.ListStyle = True
        Me.grpGas.Location = New System.Drawing.Point(0, 28)
        Me.grpGas.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.grpGas.Name = "grpGas"
        Me.grpGas.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.grpGas.Prefix = Nothing
        Me.grpGas.Size = New System.Drawing.Size(600, 384)
        Me.grpGas.Suffix = Nothing
        Me.grpGas.TabIndex = 62
        Me.grpGas.TabStop = False
        Me.grpGas.Text = "Gas"
        '
        'tlpGrpGas
        '
        Me.tlpGrpGas.AutoSize = True
        Me.tlpGrpGas.ColumnCount = 6
        Me.tlpGrpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpGas.Controls.Add(Me.nudBumpLevel5, 5, 12)
        Me.tlpGrpGas.Controls.Add(Me.nudBumpLevel4, 4, 12)
        Me.tlpGrpGas.Controls.Add(Me.nudBumpLevel3, 3, 12)
        Me.tlpGrpGas.Controls.Add(Me.nudBumpLevel2, 2, 12)
        Me.tlpGrpGas.Controls.Add(Me.nudBumpLevel1, 1, 12)
        Me.tlpGrpGas.Controls.Add(Me.lblSmartBumpLevel, 0, 12)
        Me.tlpGrpGas.Controls.Add(Me.lblAmbientLevel, 0, 3)
        Me.tlpGrpGas.Controls.Add(Me.nudAmbientLevel4, 4, 3)
        Me.tlpGrpGas.Controls.Add(Me.nudAmbientLevel5, 5, 3)
        Me.tlpGrpGas.Controls.Add(Me.lblTargetGas, 0, 0)
        Me.tlpGrpGas.Controls.Add(Me.nudAmbientLevel3, 3, 3)
        Me.tlpGrpGas.Controls.Add(Me.nudAmbientLevel2, 2, 3)
        Me.tlpGrpGas.Controls.Add(Me.nudAmbientLevel1, 1, 3)
        Me.tlpGrpGas.Controls.Add(Me.lblRange, 0, 1)
        Me.tlpGrpGas.Controls.Add(Me.lblDisplayName, 0, 2)
        Me.tlpGrpGas.Controls.Add(Me.cmbGas1, 1, 0)
        Me.tlpGrpGas.Controls.Add(Me.cmbGas2, 2, 0)
        Me.tlpGrpGas.Controls.Add(Me.cmbGas3, 3, 0)
        Me.tlpGrpGas.Controls.Add(Me.cmbGas4, 4, 0)
        Me.tlpGrpGas.Controls.Add(Me.cmbGas5, 5, 0)
        Me.tlpGrpGas.Controls.Add(Me.txtRange1, 1, 1)
        Me.tlpGrpGas.Controls.Add(Me.txtRange2, 2, 1)
        Me.tlpGrpGas.Controls.Add(Me.txtRange3, 3, 1)
        Me.tlpGrpGas.Controls.Add(Me.txtRange4, 4, 1)
        Me.tlpGrpGas.Controls.Add(Me.txtRange5, 5, 1)
        Me.tlpGrpGas.Controls.Add(Me.txtName1, 1, 2)
        Me.tlpGrpGas.Controls.Add(Me.txtName2, 2, 2)
        Me.tlpGrpGas.Controls.Add(Me.txtName3, 3, 2)
        Me.tlpGrpGas.Controls.Add(Me.txtName4, 4, 2)
        Me.tlpGrpGas.Controls.Add(Me.txtName5, 5, 2)
        Me.tlpGrpGas.Controls.Add(Me.lblPIDCorrection, 0, 5)
        Me.tlpGrpGas.Controls.Add(Me.nudPIDCorrection1, 1, 5)
        Me.tlpGrpGas.Controls.Add(Me.nudPIDCorrection2, 2, 5)
        Me.tlpGrpGas.Controls.Add(Me.nudPIDCorrection3, 3, 5)
        Me.tlpGrpGas.Controls.Add(Me.nudPIDCorrection4, 4, 5)
        Me.tlpGrpGas.Controls.Add(Me.nudPIDCorrection5, 5, 5)
        Me.tlpGrpGas.Controls.Add(Me.lblThreshold, 0, 6)
        Me.tlpGrpGas.Controls.Add(Me.nudThreshold1, 1, 6)
        Me.tlpGrpGas.Controls.Add(Me.nudThreshold2, 2, 6)
        Me.tlpGrpGas.Controls.Add(Me.nudThreshold3, 3, 6)
        Me.tlpGrpGas.Controls.Add(Me.nudThreshold4, 4, 6)
        Me.tlpGrpGas.Controls.Add(Me.nudThreshold5, 5, 6)
        Me.tlpGrpGas.Controls.Add(Me.lblFollowOnCal, 0, 14)
        Me.tlpGrpGas.Controls.Add(Me.chkFollowOn1, 1, 14)
        Me.tlpGrpGas.Controls.Add(Me.chkFollowOn2, 2, 14)
        Me.tlpGrpGas.Controls.Add(Me.chkFollowOn3, 3, 14)
        Me.tlpGrpGas.Controls.Add(Me.chkFollowOn4, 4, 14)
        Me.tlpGrpGas.Controls.Add(Me.chkFollowOn5, 5, 14)
        Me.tlpGrpGas.Controls.Add(Me.lblGroup, 0, 13)
        Me.tlpGrpGas.Controls.Add(Me.cmbGroup1, 1, 13)
        Me.tlpGrpGas.Controls.Add(Me.cmbGroup2, 2, 13)
        Me.tlpGrpGas.Controls.Add(Me.cmbGroup3, 3, 13)
        Me.tlpGrpGas.Controls.Add(Me.cmbGroup4, 4, 13)
        Me.tlpGrpGas.Controls.Add(Me.cmbGroup5, 5, 13)
        Me.tlpGrpGas.Controls.Add(Me.lblEnable, 0, 11)
        Me.tlpGrpGas.Controls.Add(Me.chkBump1, 1, 11)
        Me.tlpGrpGas.Controls.Add(Me.chkBump2, 2, 11)
        Me.tlpGrpGas.Controls.Add(Me.chkBump3, 3, 11)
        Me.tlpGrpGas.Controls.Add(Me.chkBump4, 4, 11)
        Me.tlpGrpGas.Controls.Add(Me.chkBump5, 5, 11)
        Me.tlpGrpGas.Controls.Add(Me.lblCalInterval, 0, 10)
        Me.tlpGrpGas.Controls.Add(Me.nudCalInterval1, 1, 10)
        Me.tlpGrpGas.Controls.Add(Me.nudCalInterval2, 2, 10)
        Me.tlpGrpGas.Controls.Add(Me.nudCalInterval3, 3, 10)
        Me.tlpGrpGas.Controls.Add(Me.nudCalInterval4, 4, 10)
        Me.tlpGrpGas.Controls.Add(Me.nudCalInterval5, 5, 10)
        Me.tlpGrpGas.Controls.Add(Me.lblDefaultCal, 0, 8)
        Me.tlpGrpGas.Controls.Add(Me.nudDefaultCal1, 1, 8)
        Me.tlpGrpGas.Controls.Add(Me.nudDefaultCal2, 2, 8)
        Me.tlpGrpGas.Controls.Add(Me.nudDefaultCal3, 3, 8)
        Me.tlpGrpGas.Controls.Add(Me.nudDefaultCal4, 4, 8)
        Me.tlpGrpGas.Controls.Add(Me.nudDefaultCal5, 5, 8)
        Me.tlpGrpGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGrpGas.Location = New System.Drawing.Point(0, 19)
        Me.tlpGrpGas.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGrpGas.Name = "tlpGrpGas"
        Me.tlpGrpGas.RowCount = 15
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.Size = New System.Drawing.Size(600, 362)
        Me.tlpGrpGas.TabIndex = 0
        '
        'nudBumpLevel5
        '
        Me.nudBumpLevel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpLevel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpLevel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudBumpLevel5.ForeColor = System.Drawing.Color.Black
        Me.nudBumpLevel5.InError = False
        Me.nudBumpLevel5.IsChanged = False
        Me.nudBumpLevel5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudBumpLevel5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudBumpLevel5.Location = New System.Drawing.Point(503, 276)
        Me.nudBumpLevel5.Name = "nudBumpLevel5"
        Me.nudBumpLevel5.Size = New System.Drawing.Size(94, 23)
        Me.nudBumpLevel5.TabIndex = 130
        Me.nudBumpLevel5.UnitString = ""
        Me.nudBumpLevel5.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudBumpLevel4
        '
        Me.nudBumpLevel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpLevel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpLevel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudBumpLevel4.ForeColor = System.Drawing.Color.Black
        Me.nudBumpLevel4.InError = False
        Me.nudBumpLevel4.IsChanged = False
        Me.nudBumpLevel4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudBumpLevel4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudBumpLevel4.Location = New System.Drawing.Point(403, 276)
        Me.nudBumpLevel4.Name = "nudBumpLevel4"
        Me.nudBumpLevel4.Size = New System.Drawing.Size(94, 23)
        Me.nudBumpLevel4.TabIndex = 129
        Me.nudBumpLevel4.UnitString = ""
        Me.nudBumpLevel4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudBumpLevel3
        '
        Me.nudBumpLevel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpLevel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpLevel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudBumpLevel3.ForeColor = System.Drawing.Color.Black
        Me.nudBumpLevel3.InError = False
        Me.nudBumpLevel3.IsChanged = False
        Me.nudBumpLevel3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudBumpLevel3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudBumpLevel3.Location = New System.Drawing.Point(303, 276)
        Me.nudBumpLevel3.Name = "nudBumpLevel3"
        Me.nudBumpLevel3.Size = New System.Drawing.Size(94, 23)
        Me.nudBumpLevel3.TabIndex = 128
        Me.nudBumpLevel3.UnitString = ""
        Me.nudBumpLevel3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudBumpLevel2
        '
        Me.nudBumpLevel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpLevel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpLevel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudBumpLevel2.ForeColor = System.Drawing.Color.Black
        Me.nudBumpLevel2.InError = False
        Me.nudBumpLevel2.IsChanged = False
        Me.nudBumpLevel2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudBumpLevel2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudBumpLevel2.Location = New System.Drawing.Point(203, 276)
        Me.nudBumpLevel2.Name = "nudBumpLevel2"
        Me.nudBumpLevel2.Size = New System.Drawing.Size(94, 23)
        Me.nudBumpLevel2.TabIndex = 127
        Me.nudBumpLevel2.UnitString = ""
        Me.nudBumpLevel2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudBumpLevel1
        '
        Me.nudBumpLevel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpLevel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpLevel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudBumpLevel1.ForeColor = System.Drawing.Color.Black
        Me.nudBumpLevel1.InError = False
        Me.nudBumpLevel1.IsChanged = False
        Me.nudBumpLevel1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudBumpLevel1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudBumpLevel1.Location = New System.Drawing.Point(103, 276)
        Me.nudBumpLevel1.Name = "nudBumpLevel1"
        Me.nudBumpLevel1.Size = New System.Drawing.Size(94, 23)
        Me.nudBumpLevel1.TabIndex = 126
        Me.nudBumpLevel1.UnitString = ""
        Me.nudBumpLevel1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSmartBumpLevel
        '
        Me.lblSmartBumpLevel.AutoSize = True
        Me.lblSmartBumpLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSmartBumpLevel.Identifier = "BumpLevel"
        Me.lblSmartBumpLevel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblSmartBumpLevel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblSmartBumpLevel.Location = New System.Drawing.Point(3, 273)
        Me.lblSmartBumpLevel.Name = "lblSmartBumpLevel"
        Me.lblSmartBumpLevel.OverrideColor = True
        Me.lblSmartBumpLevel.Prefix = Nothing
        Me.lblSmartBumpLevel.Size = New System.Drawing.Size(94, 29)
        Me.lblSmartBumpLevel.Suffix = Nothing
        Me.lblSmartBumpLevel.TabIndex = 125
        Me.lblSmartBumpLevel.Text = "Bump Level"
        Me.lblSmartBumpLevel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTargetGas
        '
        Me.lblTargetGas.AutoSize = True
        Me.lblTargetGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTargetGas.Identifier = "TargetGas"
        Me.lblTargetGas.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblTargetGas.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblTargetGas.Location = New System.Drawing.Point(3, 0)
        Me.lblTargetGas.Name = "lblTargetGas"
        Me.lblTargetGas.OverrideColor = True
        Me.lblTargetGas.Prefix = Nothing
        Me.lblTargetGas.Size = New System.Drawing.Size(94, 30)
        Me.lblTargetGas.Suffix = Nothing
        Me.lblTargetGas.TabIndex = 5
        Me.lblTargetGas.Text = "Target Gas"
        Me.lblTargetGas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRange
        '
        Me.lblRange.AutoSize = True
        Me.lblRange.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRange.Identifier = "Range"
        Me.lblRange.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblRange.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblRange.Location = New System.Drawing.Point(3, 30)
        Me.lblRange.Name = "lblRange"
        Me.lblRange.OverrideColor = True
        Me.lblRange.Prefix = Nothing
        Me.lblRange.Size = New System.Drawing.Size(94, 29)
        Me.lblRange.Suffix = Nothing
        Me.lblRange.TabIndex = 56
        Me.lblRange.Text = "Range"
        Me.lblRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDisplayName
        '
        Me.lblDisplayName.AutoSize = True
        Me.lblDisplayName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDisplayName.Identifier = "DisplayName"
        Me.lblDisplayName.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblDisplayName.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblDisplayName.Location = New System.Drawing.Point(3, 59)
        Me.lblDisplayName.Name = "lblDisplayName"
        Me.lblDisplayName.OverrideColor = True
        Me.lblDisplayName.Prefix = Nothing
        Me.lblDisplayName.Size = New System.Drawing.Size(94, 29)
        Me.lblDisplayName.Suffix = Nothing
        Me.lblDisplayName.TabIndex = 11
        Me.lblDisplayName.Text = "Display Name"
        Me.lblDisplayName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGas1
        '
        Me.cmbGas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbGas1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGas1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGas1.FormattingEnabled = True
        Me.cmbGas1.IsChanged = False
        Me.cmbGas1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.ShowIcon
        Me.cmbGas1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.GasMap
        Me.cmbGas1.Location = New System.Drawing.Point(103, 3)
        Me.cmbGas1.Name = "cmbGas1"
        Me.cmbGas1.SelectedTag = Nothing
        Me.cmbGas1.Size = New System.Drawing.Size(94, 24)
        Me.cmbGas1.TabIndex = 6
        Me.cmbGas1.TextInputIsAllowed = False
        '
        'cmbGas2
        '
        Me.cmbGas2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbGas2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGas2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGas2.FormattingEnabled = True
        Me.cmbGas2.IsChanged = False
        Me.cmbGas2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.ShowIcon
        Me.cmbGas2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.GasMap
        Me.cmbGas2.Location = New System.Drawing.Point(203, 3)
        Me.cmbGas2.Name = "cmbGas2"
        Me.cmbGas2.SelectedTag = Nothing
        Me.cmbGas2.Size = New System.Drawing.Size(94, 24)
        Me.cmbGas2.TabIndex = 7
        Me.cmbGas2.TextInputIsAllowed = False
        '
        'cmbGas3
        '
        Me.cmbGas3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbGas3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGas3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGas3.FormattingEnabled = True
        Me.cmbGas3.IsChanged = False
        Me.cmbGas3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.ShowIcon
        Me.cmbGas3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.GasMap
        Me.cmbGas3.Location = New System.Drawing.Point(303, 3)
        Me.cmbGas3.Name = "cmbGas3"
        Me.cmbGas3.SelectedTag = Nothing
        Me.cmbGas3.Size = New System.Drawing.Size(94, 24)
        Me.cmbGas3.TabIndex = 8
        Me.cmbGas3.TextInputIsAllowed = False
        '
        'cmbGas4
        '
        Me.cmbGas4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbGas4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGas4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGas4.FormattingEnabled = True
        Me.cmbGas4.IsChanged = False
        Me.cmbGas4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.ShowIcon
        Me.cmbGas4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.GasMap
        Me.cmbGas4.Location = New System.Drawing.Point(403, 3)
        Me.cmbGas4.Name = "cmbGas4"
        Me.cmbGas4.SelectedTag = Nothing
        Me.cmbGas4.Size = New System.Drawing.Size(94, 24)
        Me.cmbGas4.TabIndex = 9
        Me.cmbGas4.TextInputIsAllowed = False
        '
        'cmbGas5
        '
        Me.cmbGas5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbGas5.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGas5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGas5.FormattingEnabled = True
        Me.cmbGas5.IsChanged = False
        Me.cmbGas5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.ShowIcon
        Me.cmbGas5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.GasMap
        Me.cmbGas5.Location = New System.Drawing.Point(503, 3)
        Me.cmbGas5.Name = "cmbGas5"
        Me.cmbGas5.SelectedTag = Nothing
        Me.cmbGas5.Size = New System.Drawing.Size(94, 24)
        Me.cmbGas5.TabIndex = 10
        Me.cmbGas5.TextInputIsAllowed = False
        '
        'txtRange1
        '
        Me.txtRange1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRange1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRange1.Identifier = Nothing
        Me.txtRange1.IsChanged = False
        Me.txtRange1.IsError = False
        Me.txtRange1.IsReadOnly = True
        Me.txtRange1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtRange1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtRange1.Location = New System.Drawing.Point(103, 33)
        Me.txtRange1.Name = "txtRange1"
        Me.txtRange1.Prefix = Nothing
        Me.txtRange1.Size = New System.Drawing.Size(94, 23)
        Me.txtRange1.Suffix = Nothing
        Me.txtRange1.TabIndex = 57
        '
        'txtRange2
        '
        Me.txtRange2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRange2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRange2.Identifier = Nothing
        Me.txtRange2.IsChanged = False
        Me.txtRange2.IsError = False
        Me.txtRange2.IsReadOnly = False
        Me.txtRange2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtRange2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtRange2.Location = New System.Drawing.Point(203, 33)
        Me.txtRange2.Name = "txtRange2"
        Me.txtRange2.Prefix = Nothing
        Me.txtRange2.ReadOnly = True
        Me.txtRange2.Size = New System.Drawing.Size(94, 23)
        Me.txtRange2.Suffix = Nothing
        Me.txtRange2.TabIndex = 58
        '
        'txtRange3
        '
        Me.txtRange3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRange3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRange3.Identifier = Nothing
        Me.txtRange3.IsChanged = False
        Me.txtRange3.IsError = False
        Me.txtRange3.IsReadOnly = False
        Me.txtRange3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtRange3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtRange3.Location = New System.Drawing.Point(303, 33)
        Me.txtRange3.Name = "txtRange3"
        Me.txtRange3.Prefix = Nothing
        Me.txtRange3.Size = New System.Drawing.Size(94, 23)
        Me.txtRange3.Suffix = Nothing
        Me.txtRange3.TabIndex = 59
        '
        'txtRange4
        '
        Me.txtRange4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRange4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRange4.Identifier = Nothing
        Me.txtRange4.IsChanged = False
        Me.txtRange4.IsError = False
        Me.txtRange4.IsReadOnly = False
        Me.txtRange4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtRange4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtRange4.Location = New System.Drawing.Point(403, 33)
        Me.txtRange4.Name = "txtRange4"
        Me.txtRange4.Prefix = Nothing
        Me.txtRange4.Size = New System.Drawing.Size(94, 23)
        Me.txtRange4.Suffix = Nothing
        Me.txtRange4.TabIndex = 60
        '
        'txtRange5
        '
        Me.txtRange5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRange5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRange5.Identifier = Nothing
        Me.txtRange5.IsChanged = False
        Me.txtRange5.IsError = False
        Me.txtRange5.IsReadOnly = False
        Me.txtRange5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtRange5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtRange5.Location = New System.Drawing.Point(503, 33)
        Me.txtRange5.Name = "txtRange5"
        Me.txtRange5.Prefix = Nothing
        Me.txtRange5.Size = New System.Drawing.Size(94, 23)
        Me.txtRange5.Suffix = Nothing
        Me.txtRange5.TabIndex = 61
        '
        'txtName1
        '
        Me.txtName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName1.Identifier = Nothing
        Me.txtName1.IsChanged = False
        Me.txtName1.IsError = False
        Me.txtName1.IsReadOnly = False
        Me.txtName1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtName1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtName1.Location = New System.Drawing.Point(103, 62)
        Me.txtName1.Name = "txtName1"
        Me.txtName1.Prefix = Nothing
        Me.txtName1.Size = New System.Drawing.Size(94, 23)
        Me.txtName1.Suffix = Nothing
        Me.txtName1.TabIndex = 12
        '
        'txtName2
        '
        Me.txtName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName2.Identifier = Nothing
        Me.txtName2.IsChanged = False
        Me.txtName2.IsError = False
        Me.txtName2.IsReadOnly = False
        Me.txtName2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtName2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtName2.Location = New System.Drawing.Point(203, 62)
        Me.txtName2.Name = "txtName2"
        Me.txtName2.Prefix = Nothing
        Me.txtName2.Size = New System.Drawing.Size(94, 23)
        Me.txtName2.Suffix = Nothing
        Me.txtName2.TabIndex = 13
        '
        'txtName3
        '
        Me.txtName3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName3.Identifier = Nothing
        Me.txtName3.IsChanged = False
        Me.txtName3.IsError = False
        Me.txtName3.IsReadOnly = False
        Me.txtName3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtName3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtName3.Location = New System.Drawing.Point(303, 62)
        Me.txtName3.Name = "txtName3"
        Me.txtName3.Prefix = Nothing
        Me.txtName3.Size = New System.Drawing.Size(94, 23)
        Me.txtName3.Suffix = Nothing
        Me.txtName3.TabIndex = 14
        '
        'txtName4
        '
        Me.txtName4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName4.Identifier = Nothing
        Me.txtName4.IsChanged = False
        Me.txtName4.IsError = False
        Me.txtName4.IsReadOnly = False
        Me.txtName4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtName4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtName4.Location = New System.Drawing.Point(403, 62)
        Me.txtName4.Name = "txtName4"
        Me.txtName4.Prefix = Nothing
        Me.txtName4.Size = New System.Drawing.Size(94, 23)
        Me.txtName4.Suffix = Nothing
        Me.txtName4.TabIndex = 15
        '
        'txtName5
        '
        Me.txtName5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName5.Identifier = Nothing
        Me.txtName5.IsChanged = False
        Me.txtName5.IsError = False
        Me.txtName5.IsReadOnly = False
        Me.txtName5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtName5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtName5.Location = New System.Drawing.Point(503, 62)
        Me.txtName5.Name = "txtName5"
        Me.txtName5.Prefix = Nothing
        Me.txtName5.Size = New System.Drawing.Size(94, 23)
        Me.txtName5.Suffix = Nothing
        Me.txtName5.TabIndex = 16
        '
        'lblDefaultCal
        '
        Me.lblDefaultCal.AutoSize = True
        Me.lblDefaultCal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDefaultCal.Identifier = "DefaultCalLevel"
        Me.lblDefaultCal.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblDefaultCal.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblDefaultCal.Location = New System.Drawing.Point(3, 178)
        Me.lblDefaultCal.Name = "lblDefaultCal"
        Me.lblDefaultCal.OverrideColor = True
        Me.lblDefaultCal.Prefix = Nothing
        Me.lblDefaultCal.Size = New System.Drawing.Size(94, 45)
        Me.lblDefaultCal.Suffix = Nothing
        Me.lblDefaultCal.TabIndex = 119
        Me.lblDefaultCal.Text = "Default Calibration Level"
        Me.lblDefaultCal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudDefaultCal1
        '
        Me.nudDefaultCal1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudDefaultCal1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudDefaultCal1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudDefaultCal1.ForeColor = System.Drawing.Color.Black
        Me.nudDefaultCal1.InError = False
        Me.nudDefaultCal1.IsChanged = False
        Me.nudDefaultCal1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudDefaultCal1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudDefaultCal1.Location = New System.Drawing.Point(103, 181)
        Me.nudDefaultCal1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.nudDefaultCal1.Name = "nudDefaultCal1"
        Me.nudDefaultCal1.Size = New System.Drawing.Size(94, 23)
        Me.nudDefaultCal1.TabIndex = 120
        Me.nudDefaultCal1.UnitString = ""
        Me.nudDefaultCal1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudDefaultCal2
        '
        Me.nudDefaultCal2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudDefaultCal2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudDefaultCal2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudDefaultCal2.ForeColor = System.Drawing.Color.Black
        Me.nudDefaultCal2.InError = False
        Me.nudDefaultCal2.IsChanged = False
        Me.nudDefaultCal2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudDefaultCal2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudDefaultCal2.Location = New System.Drawing.Point(203, 181)
        Me.nudDefaultCal2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.nudDefaultCal2.Name = "nudDefaultCal2"
        Me.nudDefaultCal2.Size = New System.Drawing.Size(94, 23)
        Me.nudDefaultCal2.TabIndex = 121
        Me.nudDefaultCal2.UnitString = ""
        Me.nudDefaultCal2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudDefaultCal3
        '
        Me.nudDefaultCal3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudDefaultCal3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudDefaultCal3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudDefaultCal3.ForeColor = System.Drawing.Color.Black
        Me.nudDefaultCal3.InError = False
        Me.nudDefaultCal3.IsChanged = False
        Me.nudDefaultCal3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudDefaultCal3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudDefaultCal3.Location = New System.Drawing.Point(303, 181)
        Me.nudDefaultCal3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.nudDefaultCal3.Name = "nudDefaultCal3"
        Me.nudDefaultCal3.Size = New System.Drawing.Size(94, 23)
        Me.nudDefaultCal3.TabIndex = 122
        Me.nudDefaultCal3.UnitString = ""
        Me.nudDefaultCal3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudDefaultCal4
        '
        Me.nudDefaultCal4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudDefaultCal4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudDefaultCal4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudDefaultCal4.ForeColor = System.Drawing.Color.Black
        Me.nudDefaultCal4.InError = False
        Me.nudDefaultCal4.IsChanged = False
        Me.nudDefaultCal4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudDefaultCal4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudDefaultCal4.Location = New System.Drawing.Point(403, 181)
        Me.nudDefaultCal4.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.nudDefaultCal4.Name = "nudDefaultCal4"
        Me.nudDefaultCal4.Size = New System.Drawing.Size(94, 23)
        Me.nudDefaultCal4.TabIndex = 123
        Me.nudDefaultCal4.UnitString = ""
        Me.nudDefaultCal4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudDefaultCal5
        '
        Me.nudDefaultCal5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudDefaultCal5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudDefaultCal5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudDefaultCal5.ForeColor = System.Drawing.Color.Black
        Me.nudDefaultCal5.InError = False
        Me.nudDefaultCal5.IsChanged = False
        Me.nudDefaultCal5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudDefaultCal5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudDefaultCal5.Location = New System.Drawing.Point(503, 181)
        Me.nudDefaultCal5.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.nudDefaultCal5.Name = "nudDefaultCal5"
        Me.nudDefaultCal5.Size = New System.Drawing.Size(94, 23)
        Me.nudDefaultCal5.TabIndex = 124
        Me.nudDefaultCal5.UnitString = ""
        Me.nudDefaultCal5.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'grpAlarm
        '
        Me.grpAlarm.AutoSize = True
        Me.grpAlarm.Collapsable = False
        Me.grpAlarm.Collapsed = False
        Me.tlpAlarm.SetColumnSpan(Me.grpAlarm, 6)
        Me.grpAlarm.Controls.Add(Me.tlpGrpAlarm)
        Me.grpAlarm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAlarm.Identifier = "Alarms"
        Me.grpAlarm.ListStyle = True
        Me.grpAlarm.Location = New System.Drawing.Point(0, 28)
        Me.grpAlarm.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.grpAlarm.Name = "grpAlarm"
        Me.grpAlarm.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.grpAlarm.Prefix = Nothing
        Me.grpAlarm.Size = New System.Drawing.Size(600, 293)
        Me.grpAlarm.Suffix = Nothing
        Me.grpAlarm.TabIndex = 63
        Me.grpAlarm.TabStop = False
        Me.grpAlarm.Text = "Alarms"
        '
        'tlpGrpAlarm
        '
        Me.tlpGrpAlarm.AutoSize = True
        Me.tlpGrpAlarm.ColumnCount = 6
        Me.tlpGrpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpAlarm.Controls.Add(Me.lblOne, 0, 0)
        Me.tlpGrpAlarm.Controls.Add(Me.lblOneLevel, 0, 1)
        Me.tlpGrpAlarm.Controls.Add(Me.nudOne1, 1, 1)
        Me.tlpGrpAlarm.Controls.Add(Me.nudOne2, 2, 1)
        Me.tlpGrpAlarm.Controls.Add(Me.nudOne3, 3, 1)
        Me.tlpGrpAlarm.Controls.Add(Me.nudOne4, 4, 1)
        Me.tlpGrpAlarm.Controls.Add(Me.nudOne5, 5, 1)
        Me.tlpGrpAlarm.Controls.Add(Me.nudLong5, 5, 12)
        Me.tlpGrpAlarm.Controls.Add(Me.nudLong4, 4, 12)
        Me.tlpGrpAlarm.Controls.Add(Me.nudLong3, 3, 12)
        Me.tlpGrpAlarm.Controls.Add(Me.nudLong2, 2, 12)
        Me.tlpGrpAlarm.Controls.Add(Me.nudLong1, 1, 12)
        Me.tlpGrpAlarm.Controls.Add(Me.lblLong, 0, 12)
        Me.tlpGrpAlarm.Controls.Add(Me.lblShort, 0, 10)
        Me.tlpGrpAlarm.Controls.Add(Me.nudShort1, 1, 10)
        Me.tlpGrpAlarm.Controls.Add(Me.nudShort2, 2, 10)
        Me.tlpGrpAlarm.Controls.Add(Me.nudShort3, 3, 10)
        Me.tlpGrpAlarm.Controls.Add(Me.nudShort4, 4, 10)
        Me.tlpGrpAlarm.Controls.Add(Me.nudShort5, 5, 10)
        Me.tlpGrpAlarm.Controls.Add(Me.lblTWA, 0, 9)
        Me.tlpGrpAlarm.Controls.Add(Me.lblTwoDirection, 0, 8)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbTwoDir1, 1, 8)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbTwoDir2, 2, 8)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbTwoDir3, 3, 8)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbTwoDir4, 4, 8)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbTwoDir5, 5, 8)
        Me.tlpGrpAlarm.Controls.Add(Me.lblTwoLevel, 0, 6)
        Me.tlpGrpAlarm.Controls.Add(Me.nudTwo1, 1, 6)
        Me.tlpGrpAlarm.Controls.Add(Me.nudTwo2, 2, 6)
        Me.tlpGrpAlarm.Controls.Add(Me.nudTwo4, 4, 6)
        Me.tlpGrpAlarm.Controls.Add(Me.nudTwo3, 3, 6)
        Me.tlpGrpAlarm.Controls.Add(Me.nudTwo5, 5, 6)
        Me.tlpGrpAlarm.Controls.Add(Me.lblTwo, 0, 5)
        Me.tlpGrpAlarm.Controls.Add(Me.lblOneLatching, 0, 4)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneLatch1, 1, 4)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneLatch2, 2, 4)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneLatch3, 3, 4)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneLatch4, 4, 4)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneLatch5, 5, 4)
        Me.tlpGrpAlarm.Controls.Add(Me.lblOneDirection, 0, 3)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneDir1, 1, 3)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneDir2, 2, 3)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneDir3, 3, 3)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneDir4, 4, 3)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneDir5, 5, 3)
        Me.tlpGrpAlarm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGrpAlarm.Location = New System.Drawing.Point(0, 19)
        Me.tlpGrpAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGrpAlarm.Name = "tlpGrpAlarm"
        Me.tlpGrpAlarm.RowCount = 14
        Me.tlpGrpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpAlarm.Size = New System.Drawing.Size(600, 271)
        Me.tlpGrpAlarm.TabIndex = 0
        '
        'lblOne
        '
        Me.lblOne.AutoSize = True
        Me.lblOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOne.Identifier = "AlarmOne"
        Me.lblOne.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblOne.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblOne.Location = New System.Drawing.Point(3, 0)
        Me.lblOne.Name = "lblOne"
        Me.lblOne.OverrideColor = True
        Me.lblOne.Prefix = Nothing
        Me.lblOne.Size = New System.Drawing.Size(94, 15)
        Me.lblOne.Suffix = ""
        Me.lblOne.TabIndex = 24
        Me.lblOne.Text = "Alarm One:"
        Me.lblOne.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOneLevel
        '
        Me.lblOneLevel.AutoSize = True
        Me.lblOneLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOneLevel.Identifier = "Level"
        Me.lblOneLevel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblOneLevel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblOneLevel.Location = New System.Drawing.Point(3, 15)
        Me.lblOneLevel.Name = "lblOneLevel"
        Me.lblOneLevel.OverrideColor = True
        Me.lblOneLevel.Prefix = Nothing
        Me.lblOneLevel.Size = New System.Drawing.Size(94, 29)
        Me.lblOneLevel.Suffix = Nothing
        Me.lblOneLevel.TabIndex = 30
        Me.lblOneLevel.Text = "Level"
        Me.lblOneLevel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudOne1
        '
        Me.nudOne1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOne1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOne1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudOne1.ForeColor = System.Drawing.Color.Black
        Me.nudOne1.InError = False
        Me.nudOne1.IsChanged = False
        Me.nudOne1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudOne1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudOne1.Location = New System.Drawing.Point(103, 18)
        Me.nudOne1.Name = "nudOne1"
        Me.nudOne1.Size = New System.Drawing.Size(94, 23)
        Me.nudOne1.TabIndex = 25
        Me.nudOne1.UnitString = ""
        Me.nudOne1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOne2
        '
        Me.nudOne2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOne2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOne2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudOne2.ForeColor = System.Drawing.Color.Black
        Me.nudOne2.InError = False
        Me.nudOne2.IsChanged = False
        Me.nudOne2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudOne2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudOne2.Location = New System.Drawing.Point(203, 18)
        Me.nudOne2.Name = "nudOne2"
        Me.nudOne2.Size = New System.Drawing.Size(94, 23)
        Me.nudOne2.TabIndex = 26
        Me.nudOne2.UnitString = ""
        Me.nudOne2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOne3
        '
        Me.nudOne3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOne3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOne3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudOne3.ForeColor = System.Drawing.Color.Black
        Me.nudOne3.InError = False
        Me.nudOne3.IsChanged = False
        Me.nudOne3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudOne3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudOne3.Location = New System.Drawing.Point(303, 18)
        Me.nudOne3.Name = "nudOne3"
        Me.nudOne3.Size = New System.Drawing.Size(94, 23)
        Me.nudOne3.TabIndex = 27
        Me.nudOne3.UnitString = ""
        Me.nudOne3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOne4
        '
        Me.nudOne4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOne4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOne4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudOne4.ForeColor = System.Drawing.Color.Black
        Me.nudOne4.InError = False
        Me.nudOne4.IsChanged = False
        Me.nudOne4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudOne4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudOne4.Location = New System.Drawing.Point(403, 18)
        Me.nudOne4.Name = "nudOne4"
        Me.nudOne4.Size = New System.Drawing.Size(94, 23)
        Me.nudOne4.TabIndex = 28
        Me.nudOne4.UnitString = ""
        Me.nudOne4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOne5
        '
        Me.nudOne5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOne5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOne5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudOne5.ForeColor = System.Drawing.Color.Black
        Me.nudOne5.InError = False
        Me.nudOne5.IsChanged = False
        Me.nudOne5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudOne5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudOne5.Location = New System.Drawing.Point(503, 18)
        Me.nudOne5.Name = "nudOne5"
        Me.nudOne5.Size = New System.Drawing.Size(94, 23)
        Me.nudOne5.TabIndex = 29
        Me.nudOne5.UnitString = ""
        Me.nudOne5.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudLong5
        '
        Me.nudLong5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudLong5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudLong5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudLong5.ForeColor = System.Drawing.Color.Black
        Me.nudLong5.InError = False
        Me.nudLong5.IsChanged = False
        Me.nudLong5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudLong5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudLong5.Location = New System.Drawing.Point(503, 245)
        Me.nudLong5.Name = "nudLong5"
        Me.nudLong5.Size = New System.Drawing.Size(94, 23)
        Me.nudLong5.TabIndex = 101
        Me.nudLong5.UnitString = ""
        Me.nudLong5.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudLong4
        '
        Me.nudLong4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudLong4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudLong4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudLong4.ForeColor = System.Drawing.Color.Black
        Me.nudLong4.InError = False
        Me.nudLong4.IsChanged = False
        Me.nudLong4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudLong4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudLong4.Location = New System.Drawing.Point(403, 245)
        Me.nudLong4.Name = "nudLong4"
        Me.nudLong4.Size = New System.Drawing.Size(94, 23)
        Me.nudLong4.TabIndex = 66
        Me.nudLong4.UnitString = ""
        Me.nudLong4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudLong3
        '
        Me.nudLong3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudLong3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudLong3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudLong3.ForeColor = System.Drawing.Color.Black
        Me.nudLong3.InError = False
        Me.nudLong3.IsChanged = False
        Me.nudLong3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudLong3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudLong3.Location = New System.Drawing.Point(303, 245)
        Me.nudLong3.Name = "nudLong3"
        Me.nudLong3.Size = New System.Drawing.Size(94, 23)
        Me.nudLong3.TabIndex = 67
        Me.nudLong3.UnitString = ""
        Me.nudLong3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudLong2
        '
        Me.nudLong2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudLong2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudLong2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudLong2.ForeColor = System.Drawing.Color.Black
        Me.nudLong2.InError = False
        Me.nudLong2.IsChanged = False
        Me.nudLong2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudLong2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudLong2.Location = New System.Drawing.Point(203, 245)
        Me.nudLong2.Name = "nudLong2"
        Me.nudLong2.Size = New System.Drawing.Size(94, 23)
        Me.nudLong2.TabIndex = 65
        Me.nudLong2.UnitString = ""
        Me.nudLong2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudLong1
        '
        Me.nudLong1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudLong1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudLong1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudLong1.ForeColor = System.Drawing.Color.Black
        Me.nudLong1.InError = False
        Me.nudLong1.IsChanged = False
        Me.nudLong1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudLong1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudLong1.Location = New System.Drawing.Point(103, 245)
        Me.nudLong1.Name = "nudLong1"
        Me.nudLong1.Size = New System.Drawing.Size(94, 23)
        Me.nudLong1.TabIndex = 64
        Me.nudLong1.UnitString = ""
        Me.nudLong1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblLong
        '
        Me.lblLong.AutoSize = True
        Me.lblLong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLong.Identifier = "LTWA"
        Me.lblLong.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblLong.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblLong.Location = New System.Drawing.Point(3, 242)
        Me.lblLong.Name = "lblLong"
        Me.lblLong.OverrideColor = True
        Me.lblLong.Prefix = Nothing
        Me.lblLong.Size = New System.Drawing.Size(94, 29)
        Me.lblLong.Suffix = Nothing
        Me.lblLong.TabIndex = 58
        Me.lblLong.Text = "Long Term"
        Me.lblLong.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblShort
        '
        Me.lblShort.AutoSize = True
        Me.lblShort.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShort.Identifier = "STWA"
        Me.lblShort.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblShort.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblShort.Location = New System.Drawing.Point(3, 213)
        Me.lblShort.Name = "lblShort"
        Me.lblShort.OverrideColor = True
        Me.lblShort.Prefix = Nothing
        Me.lblShort.Size = New System.Drawing.Size(94, 29)
        Me.lblShort.Suffix = Nothing
        Me.lblShort.TabIndex = 57
        Me.lblShort.Text = "Short Term"
        Me.lblShort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudShort1
        '
        Me.nudShort1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudShort1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudShort1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudShort1.ForeColor = System.Drawing.Color.Black
        Me.nudShort1.InError = False
        Me.nudShort1.IsChanged = False
        Me.nudShort1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudShort1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudShort1.Location = New System.Drawing.Point(103, 216)
        Me.nudShort1.Name = "nudShort1"
        Me.nudShort1.Size = New System.Drawing.Size(94, 23)
        Me.nudShort1.TabIndex = 59
        Me.nudShort1.UnitString = ""
        Me.nudShort1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudShort2
        '
        Me.nudShort2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudShort2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudShort2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudShort2.ForeColor = System.Drawing.Color.Black
        Me.nudShort2.InError = False
        Me.nudShort2.IsChanged = False
        Me.nudShort2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudShort2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudShort2.Location = New System.Drawing.Point(203, 216)
        Me.nudShort2.Name = "nudShort2"
        Me.nudShort2.Size = New System.Drawing.Size(94, 23)
        Me.nudShort2.TabIndex = 60
        Me.nudShort2.UnitString = ""
        Me.nudShort2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudShort3
        '
        Me.nudShort3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudShort3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudShort3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudShort3.ForeColor = System.Drawing.Color.Black
        Me.nudShort3.InError = False
        Me.nudShort3.IsChanged = False
        Me.nudShort3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudShort3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudShort3.Location = New System.Drawing.Point(303, 216)
        Me.nudShort3.Name = "nudShort3"
        Me.nudShort3.Size = New System.Drawing.Size(94, 23)
        Me.nudShort3.TabIndex = 61
        Me.nudShort3.UnitString = ""
        Me.nudShort3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudShort4
        '
        Me.nudShort4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudShort4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudShort4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudShort4.ForeColor = System.Drawing.Color.Black
        Me.nudShort4.InError = False
        Me.nudShort4.IsChanged = False
        Me.nudShort4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudShort4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudShort4.Location = New System.Drawing.Point(403, 216)
        Me.nudShort4.Name = "nudShort4"
        Me.nudShort4.Size = New System.Drawing.Size(94, 23)
        Me.nudShort4.TabIndex = 62
        Me.nudShort4.UnitString = ""
        Me.nudShort4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudShort5
        '
        Me.nudShort5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudShort5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudShort5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudShort5.ForeColor = System.Drawing.Color.Black
        Me.nudShort5.InError = False
        Me.nudShort5.IsChanged = False
        Me.nudShort5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudShort5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudShort5.Location = New System.Drawing.Point(503, 216)
        Me.nudShort5.Name = "nudShort5"
        Me.nudShort5.Size = New System.Drawing.Size(94, 23)
        Me.nudShort5.TabIndex = 100
        Me.nudShort5.UnitString = ""
        Me.nudShort5.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblTWA
        '
        Me.lblTWA.AutoSize = True
        Me.lblTWA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTWA.Identifier = "ExposureLimits"
        Me.lblTWA.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblTWA.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblTWA.Location = New System.Drawing.Point(3, 188)
        Me.lblTWA.Name = "lblTWA"
        Me.lblTWA.OverrideColor = True
        Me.lblTWA.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblTWA.Prefix = Nothing
        Me.lblTWA.Size = New System.Drawing.Size(94, 25)
        Me.lblTWA.Suffix = Nothing
        Me.lblTWA.TabIndex = 56
        Me.lblTWA.Text = "Exposure Limits:"
        Me.lblTWA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTwoDirection
        '
        Me.lblTwoDirection.AutoSize = True
        Me.lblTwoDirection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTwoDirection.Identifier = "Direction"
        Me.lblTwoDirection.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblTwoDirection.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblTwoDirection.Location = New System.Drawing.Point(3, 158)
        Me.lblTwoDirection.Name = "lblTwoDirection"
        Me.lblTwoDirection.OverrideColor = True
        Me.lblTwoDirection.Prefix = Nothing
        Me.lblTwoDirection.Size = New System.Drawing.Size(94, 30)
        Me.lblTwoDirection.Suffix = Nothing
        Me.lblTwoDirection.TabIndex = 45
        Me.lblTwoDirection.Text = "Direction"
        Me.lblTwoDirection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTwoDir1
        '
        Me.cmbTwoDir1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTwoDir1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTwoDir1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTwoDir1.FormattingEnabled = True
        Me.cmbTwoDir1.IsChanged = False
        Me.cmbTwoDir1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbTwoDir1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbTwoDir1.Location = New System.Drawing.Point(103, 161)
        Me.cmbTwoDir1.Name = "cmbTwoDir1"
        Me.cmbTwoDir1.SelectedTag = Nothing
        Me.cmbTwoDir1.Size = New System.Drawing.Size(94, 24)
        Me.cmbTwoDir1.TabIndex = 51
        Me.cmbTwoDir1.TextInputIsAllowed = False
        '
        'cmbTwoDir2
        '
        Me.cmbTwoDir2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTwoDir2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTwoDir2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTwoDir2.FormattingEnabled = True
        Me.cmbTwoDir2.IsChanged = False
        Me.cmbTwoDir2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbTwoDir2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbTwoDir2.Location = New System.Drawing.Point(203, 161)
        Me.cmbTwoDir2.Name = "cmbTwoDir2"
        Me.cmbTwoDir2.SelectedTag = Nothing
        Me.cmbTwoDir2.Size = New System.Drawing.Size(94, 24)
        Me.cmbTwoDir2.TabIndex = 52
        Me.cmbTwoDir2.TextInputIsAllowed = False
        '
        'cmbTwoDir3
        '
        Me.cmbTwoDir3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTwoDir3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTwoDir3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTwoDir3.FormattingEnabled = True
        Me.cmbTwoDir3.IsChanged = False
        Me.cmbTwoDir3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbTwoDir3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbTwoDir3.Location = New System.Drawing.Point(303, 161)
        Me.cmbTwoDir3.Name = "cmbTwoDir3"
        Me.cmbTwoDir3.SelectedTag = Nothing
        Me.cmbTwoDir3.Size = New System.Drawing.Size(94, 24)
        Me.cmbTwoDir3.TabIndex = 53
        Me.cmbTwoDir3.TextInputIsAllowed = False
        '
        'cmbTwoDir4
        '
        Me.cmbTwoDir4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTwoDir4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTwoDir4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTwoDir4.FormattingEnabled = True
        Me.cmbTwoDir4.IsChanged = False
        Me.cmbTwoDir4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbTwoDir4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbTwoDir4.Location = New System.Drawing.Point(403, 161)
        Me.cmbTwoDir4.Name = "cmbTwoDir4"
        Me.cmbTwoDir4.SelectedTag = Nothing
        Me.cmbTwoDir4.Size = New System.Drawing.Size(94, 24)
        Me.cmbTwoDir4.TabIndex = 54
        Me.cmbTwoDir4.TextInputIsAllowed = False
        '
        'cmbTwoDir5
        '
        Me.cmbTwoDir5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTwoDir5.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTwoDir5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTwoDir5.FormattingEnabled = True
        Me.cmbTwoDir5.IsChanged = False
        Me.cmbTwoDir5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbTwoDir5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbTwoDir5.Location = New System.Drawing.Point(503, 161)
        Me.cmbTwoDir5.Name = "cmbTwoDir5"
        Me.cmbTwoDir5.SelectedTag = Nothing
        Me.cmbTwoDir5.Size = New System.Drawing.Size(94, 24)
        Me.cmbTwoDir5.TabIndex = 55
        Me.cmbTwoDir5.TextInputIsAllowed = False
        '
        'lblTwoLevel
        '
        Me.lblTwoLevel.AutoSize = True
        Me.lblTwoLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTwoLevel.Identifier = "Level"
        Me.lblTwoLevel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblTwoLevel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblTwoLevel.Location = New System.Drawing.Point(3, 129)
        Me.lblTwoLevel.Name = "lblTwoLevel"
        Me.lblTwoLevel.OverrideColor = True
        Me.lblTwoLevel.Prefix = Nothing
        Me.lblTwoLevel.Size = New System.Drawing.Size(94, 29)
        Me.lblTwoLevel.Suffix = Nothing
        Me.lblTwoLevel.TabIndex = 44
        Me.lblTwoLevel.Text = "Level"
        Me.lblTwoLevel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudTwo1
        '
        Me.nudTwo1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudTwo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudTwo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudTwo1.ForeColor = System.Drawing.Color.Black
        Me.nudTwo1.InError = False
        Me.nudTwo1.IsChanged = False
        Me.nudTwo1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudTwo1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudTwo1.Location = New System.Drawing.Point(103, 132)
        Me.nudTwo1.Name = "nudTwo1"
        Me.nudTwo1.Size = New System.Drawing.Size(94, 23)
        Me.nudTwo1.TabIndex = 46
        Me.nudTwo1.UnitString = ""
        Me.nudTwo1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudTwo2
        '
        Me.nudTwo2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudTwo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudTwo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudTwo2.ForeColor = System.Drawing.Color.Black
        Me.nudTwo2.InError = False
        Me.nudTwo2.IsChanged = False
        Me.nudTwo2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudTwo2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudTwo2.Location = New System.Drawing.Point(203, 132)
        Me.nudTwo2.Name = "nudTwo2"
        Me.nudTwo2.Size = New System.Drawing.Size(94, 23)
        Me.nudTwo2.TabIndex = 47
        Me.nudTwo2.UnitString = ""
        Me.nudTwo2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudTwo4
        '
        Me.nudTwo4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudTwo4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudTwo4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudTwo4.ForeColor = System.Drawing.Color.Black
        Me.nudTwo4.InError = False
        Me.nudTwo4.IsChanged = False
        Me.nudTwo4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudTwo4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudTwo4.Location = New System.Drawing.Point(403, 132)
        Me.nudTwo4.Name = "nudTwo4"
        Me.nudTwo4.Size = New System.Drawing.Size(94, 23)
        Me.nudTwo4.TabIndex = 49
        Me.nudTwo4.UnitString = ""
        Me.nudTwo4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudTwo3
        '
        Me.nudTwo3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudTwo3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudTwo3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudTwo3.ForeColor = System.Drawing.Color.Black
        Me.nudTwo3.InError = False
        Me.nudTwo3.IsChanged = False
        Me.nudTwo3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudTwo3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudTwo3.Location = New System.Drawing.Point(303, 132)
        Me.nudTwo3.Name = "nudTwo3"
        Me.nudTwo3.Size = New System.Drawing.Size(94, 23)
        Me.nudTwo3.TabIndex = 48
        Me.nudTwo3.UnitString = ""
        Me.nudTwo3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudTwo5
        '
        Me.nudTwo5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudTwo5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudTwo5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudTwo5.ForeColor = System.Drawing.Color.Black
        Me.nudTwo5.InError = False
        Me.nudTwo5.IsChanged = False
        Me.nudTwo5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudTwo5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudTwo5.Location = New System.Drawing.Point(503, 132)
        Me.nudTwo5.Name = "nudTwo5"
        Me.nudTwo5.Size = New System.Drawing.Size(94, 23)
        Me.nudTwo5.TabIndex = 50
        Me.nudTwo5.UnitString = ""
        Me.nudTwo5.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblTwo
        '
        Me.lblTwo.AutoSize = True
        Me.lblTwo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTwo.Identifier = "AlarmTwo"
        Me.lblTwo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblTwo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblTwo.Location = New System.Drawing.Point(3, 104)
        Me.lblTwo.Name = "lblTwo"
        Me.lblTwo.OverrideColor = True
        Me.lblTwo.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblTwo.Prefix = Nothing
        Me.lblTwo.Size = New System.Drawing.Size(94, 25)
        Me.lblTwo.Suffix = ""
        Me.lblTwo.TabIndex = 43
        Me.lblTwo.Text = "Alarm Two:"
        Me.lblTwo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOneLatching
        '
        Me.lblOneLatching.AutoSize = True
        Me.lblOneLatching.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOneLatching.Identifier = "Latching"
        Me.lblOneLatching.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblOneLatching.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblOneLatching.Location = New System.Drawing.Point(3, 74)
        Me.lblOneLatching.Name = "lblOneLatching"
        Me.lblOneLatching.OverrideColor = True
        Me.lblOneLatching.Prefix = Nothing
        Me.lblOneLatching.Size = New System.Drawing.Size(94, 30)
        Me.lblOneLatching.Suffix = Nothing
        Me.lblOneLatching.TabIndex = 32
        Me.lblOneLatching.Text = "Latching"
        Me.lblOneLatching.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbOneLatch1
        '
        Me.cmbOneLatch1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbOneLatch1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneLatch1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneLatch1.FormattingEnabled = True
        Me.cmbOneLatch1.IsChanged = False
        Me.cmbOneLatch1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbOneLatch1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbOneLatch1.Location = New System.Drawing.Point(103, 77)
        Me.cmbOneLatch1.Name = "cmbOneLatch1"
        Me.cmbOneLatch1.SelectedTag = Nothing
        Me.cmbOneLatch1.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneLatch1.TabIndex = 38
        Me.cmbOneLatch1.TextInputIsAllowed = False
        '
        'cmbOneLatch2
        '
        Me.cmbOneLatch2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbOneLatch2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneLatch2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneLatch2.FormattingEnabled = True
        Me.cmbOneLatch2.IsChanged = False
        Me.cmbOneLatch2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbOneLatch2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbOneLatch2.Location = New System.Drawing.Point(203, 77)
        Me.cmbOneLatch2.Name = "cmbOneLatch2"
        Me.cmbOneLatch2.SelectedTag = Nothing
        Me.cmbOneLatch2.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneLatch2.TabIndex = 39
        Me.cmbOneLatch2.TextInputIsAllowed = False
        '
        'cmbOneLatch3
        '
        Me.cmbOneLatch3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbOneLatch3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneLatch3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneLatch3.FormattingEnabled = True
        Me.cmbOneLatch3.IsChanged = False
        Me.cmbOneLatch3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbOneLatch3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbOneLatch3.Location = New System.Drawing.Point(303, 77)
        Me.cmbOneLatch3.Name = "cmbOneLatch3"
        Me.cmbOneLatch3.SelectedTag = Nothing
        Me.cmbOneLatch3.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneLatch3.TabIndex = 40
        Me.cmbOneLatch3.TextInputIsAllowed = False
        '
        'cmbOneLatch4
        '
        Me.cmbOneLatch4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbOneLatch4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneLatch4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneLatch4.FormattingEnabled = True
        Me.cmbOneLatch4.IsChanged = False
        Me.cmbOneLatch4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbOneLatch4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbOneLatch4.Location = New System.Drawing.Point(403, 77)
        Me.cmbOneLatch4.Name = "cmbOneLatch4"
        Me.cmbOneLatch4.SelectedTag = Nothing
        Me.cmbOneLatch4.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneLatch4.TabIndex = 41
        Me.cmbOneLatch4.TextInputIsAllowed = False
        '
        'cmbOneLatch5
        '
        Me.cmbOneLatch5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbOneLatch5.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneLatch5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneLatch5.FormattingEnabled = True
        Me.cmbOneLatch5.IsChanged = False
        Me.cmbOneLatch5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbOneLatch5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbOneLatch5.Location = New System.Drawing.Point(503, 77)
        Me.cmbOneLatch5.Name = "cmbOneLatch5"
        Me.cmbOneLatch5.SelectedTag = Nothing
        Me.cmbOneLatch5.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneLatch5.TabIndex = 42
        Me.cmbOneLatch5.TextInputIsAllowed = False
        '
        'lblOneDirection
        '
        Me.lblOneDirection.AutoSize = True
        Me.lblOneDirection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOneDirection.Identifier = "Direction"
        Me.lblOneDirection.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblOneDirection.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblOneDirection.Location = New System.Drawing.Point(3, 44)
        Me.lblOneDirection.Name = "lblOneDirection"
        Me.lblOneDirection.OverrideColor = True
        Me.lblOneDirection.Prefix = Nothing
        Me.lblOneDirection.Size = New System.Drawing.Size(94, 30)
        Me.lblOneDirection.Suffix = Nothing
        Me.lblOneDirection.TabIndex = 31
        Me.lblOneDirection.Text = "Direction"
        Me.lblOneDirection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbOneDir1
        '
        Me.cmbOneDir1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbOneDir1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneDir1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneDir1.FormattingEnabled = True
        Me.cmbOneDir1.IsChanged = False
        Me.cmbOneDir1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbOneDir1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbOneDir1.Location = New System.Drawing.Point(103, 47)
        Me.cmbOneDir1.Name = "cmbOneDir1"
        Me.cmbOneDir1.SelectedTag = Nothing
        Me.cmbOneDir1.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneDir1.TabIndex = 33
        Me.cmbOneDir1.TextInputIsAllowed = False
        '
        'cmbOneDir2
        '
        Me.cmbOneDir2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbOneDir2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneDir2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneDir2.FormattingEnabled = True
        Me.cmbOneDir2.IsChanged = False
        Me.cmbOneDir2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbOneDir2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbOneDir2.Location = New System.Drawing.Point(203, 47)
        Me.cmbOneDir2.Name = "cmbOneDir2"
        Me.cmbOneDir2.SelectedTag = Nothing
        Me.cmbOneDir2.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneDir2.TabIndex = 34
        Me.cmbOneDir2.TextInputIsAllowed = False
        '
        'cmbOneDir3
        '
        Me.cmbOneDir3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbOneDir3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneDir3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneDir3.FormattingEnabled = True
        Me.cmbOneDir3.IsChanged = False
        Me.cmbOneDir3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbOneDir3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbOneDir3.Location = New System.Drawing.Point(303, 47)
        Me.cmbOneDir3.Name = "cmbOneDir3"
        Me.cmbOneDir3.SelectedTag = Nothing
        Me.cmbOneDir3.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneDir3.TabIndex = 35
        Me.cmbOneDir3.TextInputIsAllowed = False
        '
        'cmbOneDir4
        '
        Me.cmbOneDir4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbOneDir4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneDir4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneDir4.FormattingEnabled = True
        Me.cmbOneDir4.IsChanged = False
        Me.cmbOneDir4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbOneDir4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbOneDir4.Location = New System.Drawing.Point(403, 47)
        Me.cmbOneDir4.Name = "cmbOneDir4"
        Me.cmbOneDir4.SelectedTag = Nothing
        Me.cmbOneDir4.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneDir4.TabIndex = 36
        Me.cmbOneDir4.TextInputIsAllowed = False
        '
        'cmbOneDir5
        '
        Me.cmbOneDir5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbOneDir5.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneDir5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneDir5.FormattingEnabled = True
        Me.cmbOneDir5.IsChanged = False
        Me.cmbOneDir5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbOneDir5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbOneDir5.Location = New System.Drawing.Point(503, 47)
        Me.cmbOneDir5.Name = "cmbOneDir5"
        Me.cmbOneDir5.SelectedTag = Nothing
        Me.cmbOneDir5.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneDir5.TabIndex = 37
        Me.cmbOneDir5.TextInputIsAllowed = False
        '
        'tlpGas
        '
        Me.tlpGas.AutoSize = True
        Me.tlpGas.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpGas.BackColor = System.Drawing.Color.Transparent
        Me.tlpGas.ColumnCount = 6
        Me.tlpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGas.Controls.Add(Me.lblGasChan1, 1, 0)
        Me.tlpGas.Controls.Add(Me.lblGasChan2, 2, 0)
        Me.tlpGas.Controls.Add(Me.lblGasChan3, 3, 0)
        Me.tlpGas.Controls.Add(Me.lblGasChan4, 4, 0)
        Me.tlpGas.Controls.Add(Me.lblGasChan5, 5, 0)
        Me.tlpGas.Controls.Add(Me.grpGas, 0, 1)
        Me.tlpGas.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpGas.Location = New System.Drawing.Point(170, 10)
        Me.tlpGas.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpGas.Name = "tlpGas"
        Me.tlpGas.RowCount = 2
        Me.tlpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGas.Size = New System.Drawing.Size(600, 415)
        Me.tlpGas.TabIndex = 4
        '
        'tlpAlarm
        '
        Me.tlpAlarm.AutoSize = True
        Me.tlpAlarm.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpAlarm.ColumnCount = 6
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpAlarm.Controls.Add(Me.lblAlarmChan1, 1, 0)
        Me.tlpAlarm.Controls.Add(Me.lblAlarmChan2, 2, 0)
        Me.tlpAlarm.Controls.Add(Me.lblAlarmChan3, 3, 0)
        Me.tlpAlarm.Controls.Add(Me.lblAlarmChan4, 4, 0)
        Me.tlpAlarm.Controls.Add(Me.lblAlarmChan5, 5, 0)
        Me.tlpAlarm.Controls.Add(Me.grpAlarm, 0, 1)
        Me.tlpAlarm.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpAlarm.Location = New System.Drawing.Point(790, 10)
        Me.tlpAlarm.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpAlarm.Name = "tlpAlarm"
        Me.tlpAlarm.RowCount = 2
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.Size = New System.Drawing.Size(600, 324)
        Me.tlpAlarm.TabIndex = 1
        '
        'lblAlarmChan1
        '
        Me.lblAlarmChan1.AutoSize = True
        Me.lblAlarmChan1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmChan1.Identifier = Nothing
        Me.lblAlarmChan1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmChan1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblAlarmChan1.Location = New System.Drawing.Point(103, 0)
        Me.lblAlarmChan1.Name = "lblAlarmChan1"
        Me.lblAlarmChan1.OverrideColor = True
        Me.lblAlarmChan1.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblAlarmChan1.Prefix = Nothing
        Me.lblAlarmChan1.Size = New System.Drawing.Size(94, 25)
        Me.lblAlarmChan1.Suffix = Nothing
        Me.lblAlarmChan1.TabIndex = 1
        Me.lblAlarmChan1.Text = "Channel 1"
        Me.lblAlarmChan1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblAlarmChan2
        '
        Me.lblAlarmChan2.AutoSize = True
        Me.lblAlarmChan2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmChan2.Identifier = Nothing
        Me.lblAlarmChan2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmChan2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblAlarmChan2.Location = New System.Drawing.Point(203, 0)
        Me.lblAlarmChan2.Name = "lblAlarmChan2"
        Me.lblAlarmChan2.OverrideColor = True
        Me.lblAlarmChan2.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblAlarmChan2.Prefix = Nothing
        Me.lblAlarmChan2.Size = New System.Drawing.Size(94, 25)
        Me.lblAlarmChan2.Suffix = Nothing
        Me.lblAlarmChan2.TabIndex = 5
        Me.lblAlarmChan2.Text = "Channel 2"
        Me.lblAlarmChan2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblAlarmChan3
        '
        Me.lblAlarmChan3.AutoSize = True
        Me.lblAlarmChan3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmChan3.Identifier = Nothing
        Me.lblAlarmChan3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmChan3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblAlarmChan3.Location = New System.Drawing.Point(303, 0)
        Me.lblAlarmChan3.Name = "lblAlarmChan3"
        Me.lblAlarmChan3.OverrideColor = True
        Me.lblAlarmChan3.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblAlarmChan3.Prefix = Nothing
        Me.lblAlarmChan3.Size = New System.Drawing.Size(94, 25)
        Me.lblAlarmChan3.Suffix = Nothing
        Me.lblAlarmChan3.TabIndex = 4
        Me.lblAlarmChan3.Text = "Channel 3"
        Me.lblAlarmChan3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblAlarmChan4
        '
        Me.lblAlarmChan4.AutoSize = True
        Me.lblAlarmChan4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmChan4.Identifier = Nothing
        Me.lblAlarmChan4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmChan4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblAlarmChan4.Location = New System.Drawing.Point(403, 0)
        Me.lblAlarmChan4.Name = "lblAlarmChan4"
        Me.lblAlarmChan4.OverrideColor = True
        Me.lblAlarmChan4.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblAlarmChan4.Prefix = Nothing
        Me.lblAlarmChan4.Size = New System.Drawing.Size(94, 25)
        Me.lblAlarmChan4.Suffix = Nothing
        Me.lblAlarmChan4.TabIndex = 2
        Me.lblAlarmChan4.Text = "Channel 4"
        Me.lblAlarmChan4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblAlarmChan5
        '
        Me.lblAlarmChan5.AutoSize = True
        Me.lblAlarmChan5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmChan5.Identifier = Nothing
        Me.lblAlarmChan5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmChan5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblAlarmChan5.Location = New System.Drawing.Point(503, 0)
        Me.lblAlarmChan5.Name = "lblAlarmChan5"
        Me.lblAlarmChan5.OverrideColor = True
        Me.lblAlarmChan5.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblAlarmChan5.Prefix = Nothing
        Me.lblAlarmChan5.Size = New System.Drawing.Size(94, 25)
        Me.lblAlarmChan5.Suffix = Nothing
        Me.lblAlarmChan5.TabIndex = 3
        Me.lblAlarmChan5.Text = "Channel 5"
        Me.lblAlarmChan5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'confGasProChan
        '
        Me.Controls.Add(Me.tlpGas)
        Me.Controls.Add(Me.tlpAlarm)
        Me.Identifier = "Channels"
        Me.Name = "confGasProChan"
        Me.Padding = New System.Windows.Forms.Padding(170, 10, 10, 20)
        Me.Size = New System.Drawing.Size(1469, 445)
        CType(Me.nudThreshold1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudThreshold2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudThreshold3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudThreshold4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudThreshold5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAmbientLevel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPIDCorrection3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPIDCorrection4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAmbientLevel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAmbientLevel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAmbientLevel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAmbientLevel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPIDCorrection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPIDCorrection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPIDCorrection5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCalInterval1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCalInterval2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCalInterval3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCalInterval4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCalInterval5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpGas.ResumeLayout(False)
        Me.grpGas.PerformLayout()
        Me.tlpGrpGas.ResumeLayout(False)
        Me.tlpGrpGas.PerformLayout()
        CType(Me.nudBumpLevel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpLevel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpLevel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpLevel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpLevel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDefaultCal1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDefaultCal2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDefaultCal3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDefaultCal4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDefaultCal5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAlarm.ResumeLayout(False)
        Me.grpAlarm.PerformLayout()
        Me.tlpGrpAlarm.ResumeLayout(False)
        Me.tlpGrpAlarm.PerformLayout()
        CType(Me.nudOne1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOne2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOne3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOne4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOne5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLong5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLong4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLong3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLong2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLong1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudShort1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudShort2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudShort3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudShort4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudShort5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTwo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTwo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTwo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTwo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTwo5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpGas.ResumeLayout(False)
        Me.tlpGas.PerformLayout()
        Me.tlpAlarm.ResumeLayout(False)
        Me.tlpAlarm.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
