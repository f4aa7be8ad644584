Partial Class confT3Chan
    Inherits Renriren.Controls.ConfigSection

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.lblRange5 = New Renriren.Controls.Label()
        Me.lblGas1 = New Renriren.Controls.Label()
        Me.lblRange4 = New Renriren.Controls.Label()
        Me.lblUnit3 = New Renriren.Controls.Label()
        Me.lblUnit5 = New Renriren.Controls.Label()
        Me.lblRange3 = New Renriren.Controls.Label()
        Me.lblGas5 = New Renriren.Controls.Label()
        Me.lblUnit4 = New Renriren.Controls.Label()
        Me.lblUnit1 = New Renriren.Controls.Label()
        Me.lblRange2 = New Renriren.Controls.Label()
        Me.lblGas4 = New Renriren.Controls.Label()
        Me.lblGas2 = New Renriren.Controls.Label()
        Me.lblRange1 = New Renriren.Controls.Label()
        Me.lblUnit2 = New Renriren.Controls.Label()
        Me.lblGas3 = New Renriren.Controls.Label()
        Me.lblGasChan1 = New Renriren.Controls.Label()
        Me.lblGasChan2 = New Renriren.Controls.Label()
        Me.lblGasChan3 = New Renriren.Controls.Label()
        Me.lblGasChan4 = New Renriren.Controls.Label()
        Me.grpGas = New Renriren.Controls.GroupBox()
        Me.tlpGrpGas = New Renriren.Controls.TableLayoutPanel()
        Me.lblBumpLow = New Renriren.Controls.Label()
        Me.lblBumpHigh = New Renriren.Controls.Label()
        Me.lblThreshold = New Renriren.Controls.Label()
        Me.lblGasUnits = New Renriren.Controls.Label()
        Me.lblTargetGas = New Renriren.Controls.Label()
        Me.lblRange = New Renriren.Controls.Label()
        Me.txtRange1 = New Renriren.Controls.TextBox()
        Me.txtRange2 = New Renriren.Controls.TextBox()
        Me.txtRange3 = New Renriren.Controls.TextBox()
        Me.txtRange4 = New Renriren.Controls.TextBox()
        Me.lblBumpEnable = New Renriren.Controls.Label()
        Me.txtGas1 = New Renriren.Controls.TextBox()
        Me.txtGas2 = New Renriren.Controls.TextBox()
        Me.txtGas3 = New Renriren.Controls.TextBox()
        Me.txtGas4 = New Renriren.Controls.TextBox()
        Me.txtGasUnits1 = New Renriren.Controls.TextBox()
        Me.txtGasUnits2 = New Renriren.Controls.TextBox()
        Me.txtGasUnits3 = New Renriren.Controls.TextBox()
        Me.txtGasUnits4 = New Renriren.Controls.TextBox()
        Me.chkBumpEnable1 = New Renriren.Controls.CheckBox()
        Me.chkBumpEnable2 = New Renriren.Controls.CheckBox()
        Me.chkBumpEnable3 = New Renriren.Controls.CheckBox()
        Me.chkBumpEnable4 = New Renriren.Controls.CheckBox()
        Me.nudThreshold1 = New Renriren.Controls.NumericUpDown()
        Me.nudThreshold2 = New Renriren.Controls.NumericUpDown()
        Me.nudThreshold3 = New Renriren.Controls.NumericUpDown()
        Me.nudThreshold4 = New Renriren.Controls.NumericUpDown()
        Me.nudBumpLow4 = New Renriren.Controls.NumericUpDown()
        Me.nudBumpLow3 = New Renriren.Controls.NumericUpDown()
        Me.nudBumpLow2 = New Renriren.Controls.NumericUpDown()
        Me.nudBumpLow1 = New Renriren.Controls.NumericUpDown()
        Me.nudBumpHigh1 = New Renriren.Controls.NumericUpDown()
        Me.nudBumpHigh2 = New Renriren.Controls.NumericUpDown()
        Me.nudBumpHigh3 = New Renriren.Controls.NumericUpDown()
        Me.nudBumpHigh4 = New Renriren.Controls.NumericUpDown()
        Me.grpAlarm = New Renriren.Controls.GroupBox()
        Me.tlpGrpAlarm = New Renriren.Controls.TableLayoutPanel()
        Me.lblOne = New Renriren.Controls.Label()
        Me.lblOneLevel = New Renriren.Controls.Label()
        Me.nudOne1 = New Renriren.Controls.NumericUpDown()
        Me.nudOne2 = New Renriren.Controls.NumericUpDown()
        Me.nudOne3 = New Renriren.Controls.NumericUpDown()
        Me.nudOne4 = New Renriren.Controls.NumericUpDown()
        Me.nudLong4 = New Renriren.Controls.NumericUpDown()
        Me.nudLong3 = New Renriren.Controls.NumericUpDown()
        Me.nudLong2 = New Renriren.Controls.NumericUpDown()
        Me.nudLong1 = New Renriren.Controls.NumericUpDown()
        Me.lblLong = New Renriren.Controls.Label()
        Me.lblOneDirection = New Renriren.Controls.Label()
        Me.cmbOneDir1 = New Renriren.Controls.ComboBox()
        Me.cmbOneDir2 = New Renriren.Controls.ComboBox()
        Me.cmbOneDir3 = New Renriren.Controls.ComboBox()
        Me.cmbOneDir4 = New Renriren.Controls.ComboBox()
        Me.lblOneLatching = New Renriren.Controls.Label()
        Me.cmbOneLatch1 = New Renriren.Controls.ComboBox()
        Me.cmbOneLatch2 = New Renriren.Controls.ComboBox()
        Me.cmbOneLatch3 = New Renriren.Controls.ComboBox()
        Me.cmbOneLatch4 = New Renriren.Controls.ComboBox()
        Me.lblTwo = New Renriren.Controls.Label()
        Me.lblTwoLevel = New Renriren.Controls.Label()
        Me.nudTwo1 = New Renriren.Controls.NumericUpDown()
        Me.nudTwo2 = New Renriren.Controls.NumericUpDown()
        Me.nudTwo3 = New Renriren.Controls.NumericUpDown()
        Me.nudTwo4 = New Renriren.Controls.NumericUpDown()
        Me.lblTWA = New Renriren.Controls.Label()
        Me.lblShort = New Renriren.Controls.Label()
        Me.nudShort1 = New Renriren.Controls.NumericUpDown()
        Me.nudShort2 = New Renriren.Controls.NumericUpDown()
        Me.nudShort3 = New Renriren.Controls.NumericUpDown()
        Me.nudShort4 = New Renriren.Controls.NumericUpDown()
        Me.lblTwoDirection = New Renriren.Controls.Label()
        Me.cmbTwoDir1 = New Renriren.Controls.ComboBox()
        Me.cmbTwoDir2 = New Renriren.Controls.ComboBox()
        Me.cmbTwoDir3 = New Renriren.Controls.ComboBox()
        Me.cmbTwoDir4 = New Renriren.Controls.ComboBox()
        Me.lblAlarm2Latch = New Renriren.Controls.Label()
        Me.cmbTwoLatch1 = New Renriren.Controls.ComboBox()
        Me.cmbTwoLatch2 = New Renriren.Controls.ComboBox()
        Me.cmbTwoLatch3 = New Renriren.Controls.ComboBox()
        Me.cmbTwoLatch4 = New Renriren.Controls.ComboBox()
        Me.tlpGas = New Renriren.Controls.TableLayoutPanel()
        Me.tlpAlarm = New Renriren.Controls.TableLayoutPanel()
        Me.lblAlarmChan1 = New Renriren.Controls.Label()
        Me.lblAlarmChan2 = New Renriren.Controls.Label()
        Me.lblAlarmChan3 = New Renriren.Controls.Label()
        Me.lblAlarmChan4 = New Renriren.Controls.Label()
        Me.grpGas.SuspendLayout()
        Me.tlpGrpGas.SuspendLayout()
        CType(Me.nudThreshold1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudThreshold2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudThreshold3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudThreshold4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpLow4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpLow3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpLow2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpLow1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpHigh1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpHigh2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpHigh3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpHigh4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAlarm.SuspendLayout()
        Me.tlpGrpAlarm.SuspendLayout()
        CType(Me.nudOne1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOne2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOne3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOne4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLong4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLong3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLong2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLong1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTwo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTwo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTwo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTwo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudShort1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudShort2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudShort3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudShort4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpGas.SuspendLayout()
        Me.tlpAlarm.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblRange5
        '
        Me.lblRange5.AutoSize = True
        Me.lblRange5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRange5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRange5.Identifier = Nothing
        Me.lblRange5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblRange5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblRange5.Location = New System.Drawing.Point(96, 53)
        Me.lblRange5.Margin = New System.Windows.Forms.Padding(0)
        Me.lblRange5.Name = "lblRange5"
        Me.lblRange5.OverrideColor = True
        Me.lblRange5.Prefix = Nothing
        Me.lblRange5.Size = New System.Drawing.Size(64, 23)
        Me.lblRange5.Suffix = Nothing
        Me.lblRange5.TabIndex = 14
        Me.lblRange5.Text = "0"
        Me.lblRange5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGas1
        '
        Me.lblGas1.AutoSize = True
        Me.lblGas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGas1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas1.Identifier = Nothing
        Me.lblGas1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGas1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblGas1.Location = New System.Drawing.Point(0, 0)
        Me.lblGas1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblGas1.Name = "lblGas1"
        Me.lblGas1.OverrideColor = True
        Me.lblGas1.Prefix = Nothing
        Me.lblGas1.Size = New System.Drawing.Size(32, 15)
        Me.lblGas1.Suffix = Nothing
        Me.lblGas1.TabIndex = 0
        Me.lblGas1.Text = "H2S"
        '
        'lblRange4
        '
        Me.lblRange4.AutoSize = True
        Me.lblRange4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRange4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRange4.Identifier = Nothing
        Me.lblRange4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblRange4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblRange4.Location = New System.Drawing.Point(32, 53)
        Me.lblRange4.Margin = New System.Windows.Forms.Padding(0)
        Me.lblRange4.Name = "lblRange4"
        Me.lblRange4.OverrideColor = True
        Me.lblRange4.Prefix = Nothing
        Me.lblRange4.Size = New System.Drawing.Size(64, 23)
        Me.lblRange4.Suffix = Nothing
        Me.lblRange4.TabIndex = 13
        Me.lblRange4.Text = "0"
        Me.lblRange4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnit3
        '
        Me.lblUnit3.AutoSize = True
        Me.lblUnit3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUnit3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblUnit3.Identifier = Nothing
        Me.lblUnit3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblUnit3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblUnit3.Location = New System.Drawing.Point(160, 0)
        Me.lblUnit3.Margin = New System.Windows.Forms.Padding(0)
        Me.lblUnit3.Name = "lblUnit3"
        Me.lblUnit3.OverrideColor = True
        Me.lblUnit3.Prefix = Nothing
        Me.lblUnit3.Size = New System.Drawing.Size(35, 15)
        Me.lblUnit3.Suffix = Nothing
        Me.lblUnit3.TabIndex = 7
        Me.lblUnit3.Text = "%VOL"
        Me.lblUnit3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUnit5
        '
        Me.lblUnit5.AutoSize = True
        Me.lblUnit5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUnit5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblUnit5.Identifier = Nothing
        Me.lblUnit5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblUnit5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblUnit5.Location = New System.Drawing.Point(128, 38)
        Me.lblUnit5.Margin = New System.Windows.Forms.Padding(0)
        Me.lblUnit5.Name = "lblUnit5"
        Me.lblUnit5.OverrideColor = True
        Me.lblUnit5.Prefix = Nothing
        Me.lblUnit5.Size = New System.Drawing.Size(32, 15)
        Me.lblUnit5.Suffix = Nothing
        Me.lblUnit5.TabIndex = 9
        Me.lblUnit5.Text = "%VOL"
        Me.lblUnit5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblRange3
        '
        Me.lblRange3.AutoSize = True
        Me.lblRange3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRange3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRange3.Identifier = Nothing
        Me.lblRange3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblRange3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblRange3.Location = New System.Drawing.Point(128, 15)
        Me.lblRange3.Margin = New System.Windows.Forms.Padding(0)
        Me.lblRange3.Name = "lblRange3"
        Me.lblRange3.OverrideColor = True
        Me.lblRange3.Prefix = Nothing
        Me.lblRange3.Size = New System.Drawing.Size(67, 23)
        Me.lblRange3.Suffix = Nothing
        Me.lblRange3.TabIndex = 12
        Me.lblRange3.Text = "20.9"
        Me.lblRange3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGas5
        '
        Me.lblGas5.AutoSize = True
        Me.lblGas5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGas5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas5.Identifier = Nothing
        Me.lblGas5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGas5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblGas5.Location = New System.Drawing.Point(96, 38)
        Me.lblGas5.Margin = New System.Windows.Forms.Padding(0)
        Me.lblGas5.Name = "lblGas5"
        Me.lblGas5.OverrideColor = True
        Me.lblGas5.Prefix = Nothing
        Me.lblGas5.Size = New System.Drawing.Size(32, 15)
        Me.lblGas5.Suffix = Nothing
        Me.lblGas5.TabIndex = 4
        Me.lblGas5.Text = "CO2"
        '
        'lblUnit4
        '
        Me.lblUnit4.AutoSize = True
        Me.lblUnit4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUnit4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblUnit4.Identifier = Nothing
        Me.lblUnit4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblUnit4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblUnit4.Location = New System.Drawing.Point(64, 38)
        Me.lblUnit4.Margin = New System.Windows.Forms.Padding(0)
        Me.lblUnit4.Name = "lblUnit4"
        Me.lblUnit4.OverrideColor = True
        Me.lblUnit4.Prefix = Nothing
        Me.lblUnit4.Size = New System.Drawing.Size(32, 15)
        Me.lblUnit4.Suffix = Nothing
        Me.lblUnit4.TabIndex = 8
        Me.lblUnit4.Text = "%LEL"
        Me.lblUnit4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUnit1
        '
        Me.lblUnit1.AutoSize = True
        Me.lblUnit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUnit1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblUnit1.Identifier = Nothing
        Me.lblUnit1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblUnit1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblUnit1.Location = New System.Drawing.Point(32, 0)
        Me.lblUnit1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblUnit1.Name = "lblUnit1"
        Me.lblUnit1.OverrideColor = True
        Me.lblUnit1.Prefix = Nothing
        Me.lblUnit1.Size = New System.Drawing.Size(32, 15)
        Me.lblUnit1.Suffix = Nothing
        Me.lblUnit1.TabIndex = 5
        Me.lblUnit1.Text = "PPM"
        Me.lblUnit1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblRange2
        '
        Me.lblRange2.AutoSize = True
        Me.lblRange2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRange2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRange2.Identifier = Nothing
        Me.lblRange2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblRange2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblRange2.Location = New System.Drawing.Point(64, 15)
        Me.lblRange2.Margin = New System.Windows.Forms.Padding(0)
        Me.lblRange2.Name = "lblRange2"
        Me.lblRange2.OverrideColor = True
        Me.lblRange2.Prefix = Nothing
        Me.lblRange2.Size = New System.Drawing.Size(64, 23)
        Me.lblRange2.Suffix = Nothing
        Me.lblRange2.TabIndex = 11
        Me.lblRange2.Text = "0"
        Me.lblRange2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGas4
        '
        Me.lblGas4.AutoSize = True
        Me.lblGas4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGas4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas4.Identifier = Nothing
        Me.lblGas4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGas4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblGas4.Location = New System.Drawing.Point(32, 38)
        Me.lblGas4.Margin = New System.Windows.Forms.Padding(0)
        Me.lblGas4.Name = "lblGas4"
        Me.lblGas4.OverrideColor = True
        Me.lblGas4.Prefix = Nothing
        Me.lblGas4.Size = New System.Drawing.Size(32, 15)
        Me.lblGas4.Suffix = Nothing
        Me.lblGas4.TabIndex = 3
        Me.lblGas4.Text = "CH4"
        '
        'lblGas2
        '
        Me.lblGas2.AutoSize = True
        Me.lblGas2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGas2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas2.Identifier = Nothing
        Me.lblGas2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGas2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblGas2.Location = New System.Drawing.Point(64, 0)
        Me.lblGas2.Margin = New System.Windows.Forms.Padding(0)
        Me.lblGas2.Name = "lblGas2"
        Me.lblGas2.OverrideColor = True
        Me.lblGas2.Prefix = Nothing
        Me.lblGas2.Size = New System.Drawing.Size(32, 15)
        Me.lblGas2.Suffix = Nothing
        Me.lblGas2.TabIndex = 1
        Me.lblGas2.Text = "CO"
        '
        'lblRange1
        '
        Me.lblRange1.AutoSize = True
        Me.lblRange1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRange1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRange1.Identifier = Nothing
        Me.lblRange1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblRange1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblRange1.Location = New System.Drawing.Point(0, 15)
        Me.lblRange1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblRange1.Name = "lblRange1"
        Me.lblRange1.OverrideColor = True
        Me.lblRange1.Prefix = Nothing
        Me.lblRange1.Size = New System.Drawing.Size(64, 23)
        Me.lblRange1.Suffix = Nothing
        Me.lblRange1.TabIndex = 10
        Me.lblRange1.Text = "0"
        Me.lblRange1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnit2
        '
        Me.lblUnit2.AutoSize = True
        Me.lblUnit2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUnit2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblUnit2.Identifier = Nothing
        Me.lblUnit2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblUnit2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblUnit2.Location = New System.Drawing.Point(96, 0)
        Me.lblUnit2.Margin = New System.Windows.Forms.Padding(0)
        Me.lblUnit2.Name = "lblUnit2"
        Me.lblUnit2.OverrideColor = True
        Me.lblUnit2.Prefix = Nothing
        Me.lblUnit2.Size = New System.Drawing.Size(32, 15)
        Me.lblUnit2.Suffix = Nothing
        Me.lblUnit2.TabIndex = 6
        Me.lblUnit2.Text = "PPM"
        Me.lblUnit2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGas3
        '
        Me.lblGas3.AutoSize = True
        Me.lblGas3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGas3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas3.Identifier = Nothing
        Me.lblGas3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGas3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblGas3.Location = New System.Drawing.Point(128, 0)
        Me.lblGas3.Margin = New System.Windows.Forms.Padding(0)
        Me.lblGas3.Name = "lblGas3"
        Me.lblGas3.OverrideColor = True
        Me.lblGas3.Prefix = Nothing
        Me.lblGas3.Size = New System.Drawing.Size(32, 15)
        Me.lblGas3.Suffix = Nothing
        Me.lblGas3.TabIndex = 2
        Me.lblGas3.Text = "O2"
        '
        'lblGasChan1
        '
        Me.lblGasChan1.AutoSize = True
        Me.lblGasChan1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGasChan1.Identifier = "Channel"
        Me.lblGasChan1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGasChan1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblGasChan1.Location = New System.Drawing.Point(103, 0)
        Me.lblGasChan1.Name = "lblGasChan1"
        Me.lblGasChan1.OverrideColor = False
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
        Me.lblGasChan2.Identifier = "Channel"
        Me.lblGasChan2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGasChan2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblGasChan2.Location = New System.Drawing.Point(203, 0)
        Me.lblGasChan2.Name = "lblGasChan2"
        Me.lblGasChan2.OverrideColor = False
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
        Me.lblGasChan3.Identifier = "Channel"
        Me.lblGasChan3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGasChan3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblGasChan3.Location = New System.Drawing.Point(303, 0)
        Me.lblGasChan3.Name = "lblGasChan3"
        Me.lblGasChan3.OverrideColor = False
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
        Me.lblGasChan4.Identifier = "Channel"
        Me.lblGasChan4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGasChan4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblGasChan4.Location = New System.Drawing.Point(403, 0)
        Me.lblGasChan4.Name = "lblGasChan4"
        Me.lblGasChan4.OverrideColor = False
        Me.lblGasChan4.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblGasChan4.Prefix = Nothing
        Me.lblGasChan4.Size = New System.Drawing.Size(94, 25)
        Me.lblGasChan4.Suffix = Nothing
        Me.lblGasChan4.TabIndex = 3
        Me.lblGasChan4.Text = "Channel 4"
        Me.lblGasChan4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'grpGas
        '
        Me.grpGas.AutoSize = True
        Me.grpGas.Collapsable = False
        Me.grpGas.Collapsed = False
        Me.tlpGas.SetColumnSpan(Me.grpGas, 5)
        Me.grpGas.Controls.Add(Me.tlpGrpGas)
        Me.grpGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpGas.Identifier = "Gas"
        Me.grpGas.ListStyle = True
        Me.grpGas.Location = New System.Drawing.Point(0, 25)
        Me.grpGas.Margin = New System.Windows.Forms.Padding(0)
        Me.grpGas.Name = "grpGas"
        Me.grpGas.Padding = New System.Windows.Forms.Padding(0)
        Me.grpGas.Prefix = Nothing
        Me.grpGas.Size = New System.Drawing.Size(500, 212)
        Me.grpGas.Suffix = Nothing
        Me.grpGas.TabIndex = 62
        Me.grpGas.TabStop = False
        Me.grpGas.Text = "Gas"
        '
        'tlpGrpGas
        '
        Me.tlpGrpGas.AutoSize = True
        Me.tlpGrpGas.ColumnCount = 5
        Me.tlpGrpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGrpGas.Controls.Add(Me.lblBumpLow, 0, 7)
        Me.tlpGrpGas.Controls.Add(Me.lblBumpHigh, 0, 8)
        Me.tlpGrpGas.Controls.Add(Me.lblThreshold, 0, 3)
        Me.tlpGrpGas.Controls.Add(Me.lblGasUnits, 0, 2)
        Me.tlpGrpGas.Controls.Add(Me.lblTargetGas, 0, 0)
        Me.tlpGrpGas.Controls.Add(Me.lblRange, 0, 1)
        Me.tlpGrpGas.Controls.Add(Me.txtRange1, 1, 1)
        Me.tlpGrpGas.Controls.Add(Me.txtRange2, 2, 1)
        Me.tlpGrpGas.Controls.Add(Me.txtRange3, 3, 1)
        Me.tlpGrpGas.Controls.Add(Me.txtRange4, 4, 1)
        Me.tlpGrpGas.Controls.Add(Me.lblBumpEnable, 0, 5)
        Me.tlpGrpGas.Controls.Add(Me.txtGas1, 1, 0)
        Me.tlpGrpGas.Controls.Add(Me.txtGas2, 2, 0)
        Me.tlpGrpGas.Controls.Add(Me.txtGas3, 3, 0)
        Me.tlpGrpGas.Controls.Add(Me.txtGas4, 4, 0)
        Me.tlpGrpGas.Controls.Add(Me.txtGasUnits1, 1, 2)
        Me.tlpGrpGas.Controls.Add(Me.txtGasUnits2, 2, 2)
        Me.tlpGrpGas.Controls.Add(Me.txtGasUnits3, 3, 2)
        Me.tlpGrpGas.Controls.Add(Me.txtGasUnits4, 4, 2)
        Me.tlpGrpGas.Controls.Add(Me.chkBumpEnable1, 1, 5)
        Me.tlpGrpGas.Controls.Add(Me.chkBumpEnable2, 2, 5)
        Me.tlpGrpGas.Controls.Add(Me.chkBumpEnable3, 3, 5)
        Me.tlpGrpGas.Controls.Add(Me.chkBumpEnable4, 4, 5)
        Me.tlpGrpGas.Controls.Add(Me.nudThreshold1, 1, 3)
        Me.tlpGrpGas.Controls.Add(Me.nudThreshold2, 2, 3)
        Me.tlpGrpGas.Controls.Add(Me.nudThreshold3, 3, 3)
        Me.tlpGrpGas.Controls.Add(Me.nudThreshold4, 4, 3)
        Me.tlpGrpGas.Controls.Add(Me.nudBumpLow4, 4, 7)
        Me.tlpGrpGas.Controls.Add(Me.nudBumpLow3, 3, 7)
        Me.tlpGrpGas.Controls.Add(Me.nudBumpLow2, 2, 7)
        Me.tlpGrpGas.Controls.Add(Me.nudBumpLow1, 1, 7)
        Me.tlpGrpGas.Controls.Add(Me.nudBumpHigh1, 1, 8)
        Me.tlpGrpGas.Controls.Add(Me.nudBumpHigh2, 2, 8)
        Me.tlpGrpGas.Controls.Add(Me.nudBumpHigh3, 3, 8)
        Me.tlpGrpGas.Controls.Add(Me.nudBumpHigh4, 4, 8)
        Me.tlpGrpGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGrpGas.Location = New System.Drawing.Point(0, 16)
        Me.tlpGrpGas.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGrpGas.Name = "tlpGrpGas"
        Me.tlpGrpGas.RowCount = 9
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGrpGas.Size = New System.Drawing.Size(500, 196)
        Me.tlpGrpGas.TabIndex = 0
        '
        'lblBumpLow
        '
        Me.lblBumpLow.AutoSize = True
        Me.lblBumpLow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBumpLow.Identifier = "SMARTBUMPLOWER"
        Me.lblBumpLow.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblBumpLow.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblBumpLow.Location = New System.Drawing.Point(3, 137)
        Me.lblBumpLow.Name = "lblBumpLow"
        Me.lblBumpLow.OverrideColor = True
        Me.lblBumpLow.Prefix = Nothing
        Me.lblBumpLow.Size = New System.Drawing.Size(94, 29)
        Me.lblBumpLow.Suffix = Nothing
        Me.lblBumpLow.TabIndex = 104
        Me.lblBumpLow.Text = "Bump Level Low"
        Me.lblBumpLow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBumpHigh
        '
        Me.lblBumpHigh.AutoSize = True
        Me.lblBumpHigh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBumpHigh.Identifier = "SMARTBUMPUPPER"
        Me.lblBumpHigh.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblBumpHigh.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblBumpHigh.Location = New System.Drawing.Point(3, 166)
        Me.lblBumpHigh.Name = "lblBumpHigh"
        Me.lblBumpHigh.OverrideColor = True
        Me.lblBumpHigh.Prefix = Nothing
        Me.lblBumpHigh.Size = New System.Drawing.Size(94, 30)
        Me.lblBumpHigh.Suffix = Nothing
        Me.lblBumpHigh.TabIndex = 101
        Me.lblBumpHigh.Text = "Bump Level High"
        Me.lblBumpHigh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblThreshold
        '
        Me.lblThreshold.AutoSize = True
        Me.lblThreshold.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblThreshold.Identifier = "LOGGINGTHRESHOLD"
        Me.lblThreshold.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblThreshold.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblThreshold.Location = New System.Drawing.Point(3, 87)
        Me.lblThreshold.Name = "lblThreshold"
        Me.lblThreshold.OverrideColor = True
        Me.lblThreshold.Prefix = Nothing
        Me.lblThreshold.Size = New System.Drawing.Size(94, 30)
        Me.lblThreshold.Suffix = Nothing
        Me.lblThreshold.TabIndex = 7
        Me.lblThreshold.Text = "Logging Threshold"
        Me.lblThreshold.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGasUnits
        '
        Me.lblGasUnits.AutoSize = True
        Me.lblGasUnits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGasUnits.Identifier = "GasUnits"
        Me.lblGasUnits.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.lblGasUnits.LicenseType = Renriren.Controls.LicenseManager.LicenseType.MultiLanguage
        Me.lblGasUnits.Location = New System.Drawing.Point(3, 58)
        Me.lblGasUnits.Name = "lblGasUnits"
        Me.lblGasUnits.OverrideColor = True
        Me.lblGasUnits.Prefix = Nothing
        Me.lblGasUnits.Size = New System.Drawing.Size(94, 29)
        Me.lblGasUnits.Suffix = Nothing
        Me.lblGasUnits.TabIndex = 0
        Me.lblGasUnits.Text = "Gas Units"
        Me.lblGasUnits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTargetGas
        '
        Me.lblTargetGas.AutoSize = True
        Me.lblTargetGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTargetGas.Identifier = "TargetGas"
        Me.lblTargetGas.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblTargetGas.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblTargetGas.Location = New System.Drawing.Point(3, 0)
        Me.lblTargetGas.Name = "lblTargetGas"
        Me.lblTargetGas.OverrideColor = True
        Me.lblTargetGas.Prefix = Nothing
        Me.lblTargetGas.Size = New System.Drawing.Size(94, 29)
        Me.lblTargetGas.Suffix = Nothing
        Me.lblTargetGas.TabIndex = 5
        Me.lblTargetGas.Text = "Gas Name"
        Me.lblTargetGas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRange
        '
        Me.lblRange.AutoSize = True
        Me.lblRange.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRange.Identifier = "Range"
        Me.lblRange.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblRange.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblRange.Location = New System.Drawing.Point(3, 29)
        Me.lblRange.Name = "lblRange"
        Me.lblRange.OverrideColor = True
        Me.lblRange.Prefix = Nothing
        Me.lblRange.Size = New System.Drawing.Size(94, 29)
        Me.lblRange.Suffix = Nothing
        Me.lblRange.TabIndex = 56
        Me.lblRange.Text = "Range"
        Me.lblRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRange1
        '
        Me.txtRange1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRange1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRange1.Enabled = False
        Me.txtRange1.Identifier = Nothing
        Me.txtRange1.IsChanged = False
        Me.txtRange1.IsError = False
        Me.txtRange1.IsReadOnly = True
        Me.txtRange1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtRange1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.txtRange1.Location = New System.Drawing.Point(103, 32)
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
        Me.txtRange2.Enabled = False
        Me.txtRange2.Identifier = Nothing
        Me.txtRange2.IsChanged = False
        Me.txtRange2.IsError = False
        Me.txtRange2.IsReadOnly = True
        Me.txtRange2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtRange2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.txtRange2.Location = New System.Drawing.Point(203, 32)
        Me.txtRange2.Name = "txtRange2"
        Me.txtRange2.Prefix = Nothing
        Me.txtRange2.Size = New System.Drawing.Size(94, 23)
        Me.txtRange2.Suffix = Nothing
        Me.txtRange2.TabIndex = 58
        '
        'txtRange3
        '
        Me.txtRange3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRange3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRange3.Enabled = False
        Me.txtRange3.Identifier = Nothing
        Me.txtRange3.IsChanged = False
        Me.txtRange3.IsError = False
        Me.txtRange3.IsReadOnly = True
        Me.txtRange3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtRange3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.txtRange3.Location = New System.Drawing.Point(303, 32)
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
        Me.txtRange4.Enabled = False
        Me.txtRange4.Identifier = Nothing
        Me.txtRange4.IsChanged = False
        Me.txtRange4.IsError = False
        Me.txtRange4.IsReadOnly = True
        Me.txtRange4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtRange4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.txtRange4.Location = New System.Drawing.Point(403, 32)
        Me.txtRange4.Name = "txtRange4"
        Me.txtRange4.Prefix = Nothing
        Me.txtRange4.Size = New System.Drawing.Size(94, 23)
        Me.txtRange4.Suffix = Nothing
        Me.txtRange4.TabIndex = 60
        '
        'lblBumpEnable
        '
        Me.lblBumpEnable.AutoSize = True
        Me.lblBumpEnable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBumpEnable.Identifier = "BUMPENABLED"
        Me.lblBumpEnable.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblBumpEnable.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblBumpEnable.Location = New System.Drawing.Point(3, 117)
        Me.lblBumpEnable.Name = "lblBumpEnable"
        Me.lblBumpEnable.OverrideColor = True
        Me.lblBumpEnable.Prefix = Nothing
        Me.lblBumpEnable.Size = New System.Drawing.Size(94, 20)
        Me.lblBumpEnable.Suffix = Nothing
        Me.lblBumpEnable.TabIndex = 92
        Me.lblBumpEnable.Text = "Bump Enabled"
        Me.lblBumpEnable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGas1
        '
        Me.txtGas1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGas1.Identifier = Nothing
        Me.txtGas1.IsChanged = False
        Me.txtGas1.IsError = False
        Me.txtGas1.IsReadOnly = False
        Me.txtGas1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtGas1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.txtGas1.Location = New System.Drawing.Point(103, 3)
        Me.txtGas1.Name = "txtGas1"
        Me.txtGas1.Prefix = Nothing
        Me.txtGas1.Size = New System.Drawing.Size(94, 23)
        Me.txtGas1.Suffix = Nothing
        Me.txtGas1.TabIndex = 105
        '
        'txtGas2
        '
        Me.txtGas2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGas2.Identifier = Nothing
        Me.txtGas2.IsChanged = False
        Me.txtGas2.IsError = False
        Me.txtGas2.IsReadOnly = False
        Me.txtGas2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtGas2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.txtGas2.Location = New System.Drawing.Point(203, 3)
        Me.txtGas2.Name = "txtGas2"
        Me.txtGas2.Prefix = Nothing
        Me.txtGas2.Size = New System.Drawing.Size(94, 23)
        Me.txtGas2.Suffix = Nothing
        Me.txtGas2.TabIndex = 105
        '
        'txtGas3
        '
        Me.txtGas3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGas3.Identifier = Nothing
        Me.txtGas3.IsChanged = False
        Me.txtGas3.IsError = False
        Me.txtGas3.IsReadOnly = False
        Me.txtGas3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtGas3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.txtGas3.Location = New System.Drawing.Point(303, 3)
        Me.txtGas3.Name = "txtGas3"
        Me.txtGas3.Prefix = Nothing
        Me.txtGas3.Size = New System.Drawing.Size(94, 23)
        Me.txtGas3.Suffix = Nothing
        Me.txtGas3.TabIndex = 105
        '
        'txtGas4
        '
        Me.txtGas4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGas4.Identifier = Nothing
        Me.txtGas4.IsChanged = False
        Me.txtGas4.IsError = False
        Me.txtGas4.IsReadOnly = False
        Me.txtGas4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtGas4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.txtGas4.Location = New System.Drawing.Point(403, 3)
        Me.txtGas4.Name = "txtGas4"
        Me.txtGas4.Prefix = Nothing
        Me.txtGas4.Size = New System.Drawing.Size(94, 23)
        Me.txtGas4.Suffix = Nothing
        Me.txtGas4.TabIndex = 105
        '
        'txtGasUnits1
        '
        Me.txtGasUnits1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGasUnits1.Identifier = Nothing
        Me.txtGasUnits1.IsChanged = False
        Me.txtGasUnits1.IsError = False
        Me.txtGasUnits1.IsReadOnly = False
        Me.txtGasUnits1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtGasUnits1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.txtGasUnits1.Location = New System.Drawing.Point(103, 61)
        Me.txtGasUnits1.Name = "txtGasUnits1"
        Me.txtGasUnits1.Prefix = Nothing
        Me.txtGasUnits1.Size = New System.Drawing.Size(94, 23)
        Me.txtGasUnits1.Suffix = Nothing
        Me.txtGasUnits1.TabIndex = 105
        '
        'txtGasUnits2
        '
        Me.txtGasUnits2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGasUnits2.Identifier = Nothing
        Me.txtGasUnits2.IsChanged = False
        Me.txtGasUnits2.IsError = False
        Me.txtGasUnits2.IsReadOnly = False
        Me.txtGasUnits2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtGasUnits2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.txtGasUnits2.Location = New System.Drawing.Point(203, 61)
        Me.txtGasUnits2.Name = "txtGasUnits2"
        Me.txtGasUnits2.Prefix = Nothing
        Me.txtGasUnits2.Size = New System.Drawing.Size(94, 23)
        Me.txtGasUnits2.Suffix = Nothing
        Me.txtGasUnits2.TabIndex = 105
        '
        'txtGasUnits3
        '
        Me.txtGasUnits3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGasUnits3.Identifier = Nothing
        Me.txtGasUnits3.IsChanged = False
        Me.txtGasUnits3.IsError = False
        Me.txtGasUnits3.IsReadOnly = False
        Me.txtGasUnits3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtGasUnits3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.txtGasUnits3.Location = New System.Drawing.Point(303, 61)
        Me.txtGasUnits3.Name = "txtGasUnits3"
        Me.txtGasUnits3.Prefix = Nothing
        Me.txtGasUnits3.Size = New System.Drawing.Size(94, 23)
        Me.txtGasUnits3.Suffix = Nothing
        Me.txtGasUnits3.TabIndex = 105
        '
        'txtGasUnits4
        '
        Me.txtGasUnits4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGasUnits4.Identifier = Nothing
        Me.txtGasUnits4.IsChanged = False
        Me.txtGasUnits4.IsError = False
        Me.txtGasUnits4.IsReadOnly = False
        Me.txtGasUnits4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtGasUnits4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.txtGasUnits4.Location = New System.Drawing.Point(403, 61)
        Me.txtGasUnits4.Name = "txtGasUnits4"
        Me.txtGasUnits4.Prefix = Nothing
        Me.txtGasUnits4.Size = New System.Drawing.Size(94, 23)
        Me.txtGasUnits4.Suffix = Nothing
        Me.txtGasUnits4.TabIndex = 105
        '
        'chkBumpEnable1
        '
        Me.chkBumpEnable1.AutoSize = True
        Me.chkBumpEnable1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkBumpEnable1.Identifier = Nothing
        Me.chkBumpEnable1.IsChanged = False
        Me.chkBumpEnable1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkBumpEnable1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.chkBumpEnable1.Location = New System.Drawing.Point(103, 120)
        Me.chkBumpEnable1.Name = "chkBumpEnable1"
        Me.chkBumpEnable1.PartnerLabel = Nothing
        Me.chkBumpEnable1.Prefix = Nothing
        Me.chkBumpEnable1.Size = New System.Drawing.Size(15, 14)
        Me.chkBumpEnable1.Suffix = Nothing
        Me.chkBumpEnable1.TabIndex = 107
        Me.chkBumpEnable1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkBumpEnable1.UseVisualStyleBackColor = True
        Me.chkBumpEnable1.WordWrap = False
        '
        'chkBumpEnable2
        '
        Me.chkBumpEnable2.AutoSize = True
        Me.chkBumpEnable2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkBumpEnable2.Identifier = Nothing
        Me.chkBumpEnable2.IsChanged = False
        Me.chkBumpEnable2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkBumpEnable2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.chkBumpEnable2.Location = New System.Drawing.Point(203, 120)
        Me.chkBumpEnable2.Name = "chkBumpEnable2"
        Me.chkBumpEnable2.PartnerLabel = Nothing
        Me.chkBumpEnable2.Prefix = Nothing
        Me.chkBumpEnable2.Size = New System.Drawing.Size(15, 14)
        Me.chkBumpEnable2.Suffix = Nothing
        Me.chkBumpEnable2.TabIndex = 107
        Me.chkBumpEnable2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkBumpEnable2.UseVisualStyleBackColor = True
        Me.chkBumpEnable2.WordWrap = False
        '
        'chkBumpEnable3
        '
        Me.chkBumpEnable3.AutoSize = True
        Me.chkBumpEnable3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkBumpEnable3.Identifier = Nothing
        Me.chkBumpEnable3.IsChanged = False
        Me.chkBumpEnable3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkBumpEnable3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.chkBumpEnable3.Location = New System.Drawing.Point(303, 120)
        Me.chkBumpEnable3.Name = "chkBumpEnable3"
        Me.chkBumpEnable3.PartnerLabel = Nothing
        Me.chkBumpEnable3.Prefix = Nothing
        Me.chkBumpEnable3.Size = New System.Drawing.Size(15, 14)
        Me.chkBumpEnable3.Suffix = Nothing
        Me.chkBumpEnable3.TabIndex = 107
        Me.chkBumpEnable3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkBumpEnable3.UseVisualStyleBackColor = True
        Me.chkBumpEnable3.WordWrap = False
        '
        'chkBumpEnable4
        '
        Me.chkBumpEnable4.AutoSize = True
        Me.chkBumpEnable4.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkBumpEnable4.Identifier = Nothing
        Me.chkBumpEnable4.IsChanged = False
        Me.chkBumpEnable4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkBumpEnable4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.chkBumpEnable4.Location = New System.Drawing.Point(403, 120)
        Me.chkBumpEnable4.Name = "chkBumpEnable4"
        Me.chkBumpEnable4.PartnerLabel = Nothing
        Me.chkBumpEnable4.Prefix = Nothing
        Me.chkBumpEnable4.Size = New System.Drawing.Size(15, 14)
        Me.chkBumpEnable4.Suffix = Nothing
        Me.chkBumpEnable4.TabIndex = 107
        Me.chkBumpEnable4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkBumpEnable4.UseVisualStyleBackColor = True
        Me.chkBumpEnable4.WordWrap = False
        '
        'nudThreshold1
        '
        Me.nudThreshold1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudThreshold1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThreshold1.ForeColor = System.Drawing.Color.Black
        Me.nudThreshold1.InError = False
        Me.nudThreshold1.IsChanged = False
        Me.nudThreshold1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudThreshold1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudThreshold1.Location = New System.Drawing.Point(103, 90)
        Me.nudThreshold1.Name = "nudThreshold1"
        Me.nudThreshold1.Size = New System.Drawing.Size(94, 23)
        Me.nudThreshold1.TabIndex = 108
        Me.nudThreshold1.UnitString = ""
        Me.nudThreshold1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudThreshold2
        '
        Me.nudThreshold2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudThreshold2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThreshold2.ForeColor = System.Drawing.Color.Black
        Me.nudThreshold2.InError = False
        Me.nudThreshold2.IsChanged = False
        Me.nudThreshold2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudThreshold2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudThreshold2.Location = New System.Drawing.Point(203, 90)
        Me.nudThreshold2.Name = "nudThreshold2"
        Me.nudThreshold2.Size = New System.Drawing.Size(94, 23)
        Me.nudThreshold2.TabIndex = 108
        Me.nudThreshold2.UnitString = ""
        Me.nudThreshold2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudThreshold3
        '
        Me.nudThreshold3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudThreshold3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThreshold3.ForeColor = System.Drawing.Color.Black
        Me.nudThreshold3.InError = False
        Me.nudThreshold3.IsChanged = False
        Me.nudThreshold3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudThreshold3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudThreshold3.Location = New System.Drawing.Point(303, 90)
        Me.nudThreshold3.Name = "nudThreshold3"
        Me.nudThreshold3.Size = New System.Drawing.Size(94, 23)
        Me.nudThreshold3.TabIndex = 108
        Me.nudThreshold3.UnitString = ""
        Me.nudThreshold3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudThreshold4
        '
        Me.nudThreshold4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudThreshold4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThreshold4.ForeColor = System.Drawing.Color.Black
        Me.nudThreshold4.InError = False
        Me.nudThreshold4.IsChanged = False
        Me.nudThreshold4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudThreshold4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudThreshold4.Location = New System.Drawing.Point(403, 90)
        Me.nudThreshold4.Name = "nudThreshold4"
        Me.nudThreshold4.Size = New System.Drawing.Size(94, 23)
        Me.nudThreshold4.TabIndex = 108
        Me.nudThreshold4.UnitString = ""
        Me.nudThreshold4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudBumpLow4
        '
        Me.nudBumpLow4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpLow4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpLow4.ForeColor = System.Drawing.Color.Black
        Me.nudBumpLow4.InError = False
        Me.nudBumpLow4.IsChanged = False
        Me.nudBumpLow4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudBumpLow4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudBumpLow4.Location = New System.Drawing.Point(403, 140)
        Me.nudBumpLow4.Name = "nudBumpLow4"
        Me.nudBumpLow4.Size = New System.Drawing.Size(94, 23)
        Me.nudBumpLow4.TabIndex = 108
        Me.nudBumpLow4.UnitString = ""
        Me.nudBumpLow4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudBumpLow3
        '
        Me.nudBumpLow3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpLow3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpLow3.ForeColor = System.Drawing.Color.Black
        Me.nudBumpLow3.InError = False
        Me.nudBumpLow3.IsChanged = False
        Me.nudBumpLow3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudBumpLow3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudBumpLow3.Location = New System.Drawing.Point(303, 140)
        Me.nudBumpLow3.Name = "nudBumpLow3"
        Me.nudBumpLow3.Size = New System.Drawing.Size(94, 23)
        Me.nudBumpLow3.TabIndex = 108
        Me.nudBumpLow3.UnitString = ""
        Me.nudBumpLow3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudBumpLow2
        '
        Me.nudBumpLow2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpLow2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpLow2.ForeColor = System.Drawing.Color.Black
        Me.nudBumpLow2.InError = False
        Me.nudBumpLow2.IsChanged = False
        Me.nudBumpLow2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudBumpLow2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudBumpLow2.Location = New System.Drawing.Point(203, 140)
        Me.nudBumpLow2.Name = "nudBumpLow2"
        Me.nudBumpLow2.Size = New System.Drawing.Size(94, 23)
        Me.nudBumpLow2.TabIndex = 108
        Me.nudBumpLow2.UnitString = ""
        Me.nudBumpLow2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudBumpLow1
        '
        Me.nudBumpLow1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpLow1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpLow1.ForeColor = System.Drawing.Color.Black
        Me.nudBumpLow1.InError = False
        Me.nudBumpLow1.IsChanged = False
        Me.nudBumpLow1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudBumpLow1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudBumpLow1.Location = New System.Drawing.Point(103, 140)
        Me.nudBumpLow1.Name = "nudBumpLow1"
        Me.nudBumpLow1.Size = New System.Drawing.Size(94, 23)
        Me.nudBumpLow1.TabIndex = 108
        Me.nudBumpLow1.UnitString = ""
        Me.nudBumpLow1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudBumpHigh1
        '
        Me.nudBumpHigh1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpHigh1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpHigh1.ForeColor = System.Drawing.Color.Black
        Me.nudBumpHigh1.InError = False
        Me.nudBumpHigh1.IsChanged = False
        Me.nudBumpHigh1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudBumpHigh1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudBumpHigh1.Location = New System.Drawing.Point(103, 169)
        Me.nudBumpHigh1.Name = "nudBumpHigh1"
        Me.nudBumpHigh1.Size = New System.Drawing.Size(94, 23)
        Me.nudBumpHigh1.TabIndex = 108
        Me.nudBumpHigh1.UnitString = ""
        Me.nudBumpHigh1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudBumpHigh2
        '
        Me.nudBumpHigh2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpHigh2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpHigh2.ForeColor = System.Drawing.Color.Black
        Me.nudBumpHigh2.InError = False
        Me.nudBumpHigh2.IsChanged = False
        Me.nudBumpHigh2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudBumpHigh2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudBumpHigh2.Location = New System.Drawing.Point(203, 169)
        Me.nudBumpHigh2.Name = "nudBumpHigh2"
        Me.nudBumpHigh2.Size = New System.Drawing.Size(94, 23)
        Me.nudBumpHigh2.TabIndex = 108
        Me.nudBumpHigh2.UnitString = ""
        Me.nudBumpHigh2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudBumpHigh3
        '
        Me.nudBumpHigh3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpHigh3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpHigh3.ForeColor = System.Drawing.Color.Black
        Me.nudBumpHigh3.InError = False
        Me.nudBumpHigh3.IsChanged = False
        Me.nudBumpHigh3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudBumpHigh3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudBumpHigh3.Location = New System.Drawing.Point(303, 169)
        Me.nudBumpHigh3.Name = "nudBumpHigh3"
        Me.nudBumpHigh3.Size = New System.Drawing.Size(94, 23)
        Me.nudBumpHigh3.TabIndex = 108
        Me.nudBumpHigh3.UnitString = ""
        Me.nudBumpHigh3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudBumpHigh4
        '
        Me.nudBumpHigh4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpHigh4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpHigh4.ForeColor = System.Drawing.Color.Black
        Me.nudBumpHigh4.InError = False
        Me.nudBumpHigh4.IsChanged = False
        Me.nudBumpHigh4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudBumpHigh4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudBumpHigh4.Location = New System.Drawing.Point(403, 169)
        Me.nudBumpHigh4.Name = "nudBumpHigh4"
        Me.nudBumpHigh4.Size = New System.Drawing.Size(94, 23)
        Me.nudBumpHigh4.TabIndex = 108
        Me.nudBumpHigh4.UnitString = ""
        Me.nudBumpHigh4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'grpAlarm
        '
        Me.grpAlarm.AutoSize = True
        Me.grpAlarm.Collapsable = False
        Me.grpAlarm.Collapsed = False
        Me.tlpAlarm.SetColumnSpan(Me.grpAlarm, 5)
        Me.grpAlarm.Controls.Add(Me.tlpGrpAlarm)
        Me.grpAlarm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAlarm.Identifier = "Alarms"
        Me.grpAlarm.ListStyle = True
        Me.grpAlarm.Location = New System.Drawing.Point(0, 25)
        Me.grpAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.grpAlarm.Name = "grpAlarm"
        Me.grpAlarm.Padding = New System.Windows.Forms.Padding(0)
        Me.grpAlarm.Prefix = Nothing
        Me.grpAlarm.Size = New System.Drawing.Size(500, 293)
        Me.grpAlarm.Suffix = Nothing
        Me.grpAlarm.TabIndex = 63
        Me.grpAlarm.TabStop = False
        Me.grpAlarm.Text = "Alarms"
        '
        'tlpGrpAlarm
        '
        Me.tlpGrpAlarm.AutoSize = True
        Me.tlpGrpAlarm.ColumnCount = 5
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
        Me.tlpGrpAlarm.Controls.Add(Me.nudLong4, 4, 12)
        Me.tlpGrpAlarm.Controls.Add(Me.nudLong3, 3, 12)
        Me.tlpGrpAlarm.Controls.Add(Me.nudLong2, 2, 12)
        Me.tlpGrpAlarm.Controls.Add(Me.nudLong1, 1, 12)
        Me.tlpGrpAlarm.Controls.Add(Me.lblLong, 0, 12)
        Me.tlpGrpAlarm.Controls.Add(Me.lblOneDirection, 0, 3)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneDir1, 1, 3)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneDir2, 2, 3)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneDir3, 3, 3)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneDir4, 4, 3)
        Me.tlpGrpAlarm.Controls.Add(Me.lblOneLatching, 0, 4)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneLatch1, 1, 4)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneLatch2, 2, 4)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneLatch3, 3, 4)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbOneLatch4, 4, 4)
        Me.tlpGrpAlarm.Controls.Add(Me.lblTwo, 0, 5)
        Me.tlpGrpAlarm.Controls.Add(Me.lblTwoLevel, 0, 6)
        Me.tlpGrpAlarm.Controls.Add(Me.nudTwo1, 1, 6)
        Me.tlpGrpAlarm.Controls.Add(Me.nudTwo2, 2, 6)
        Me.tlpGrpAlarm.Controls.Add(Me.nudTwo3, 3, 6)
        Me.tlpGrpAlarm.Controls.Add(Me.nudTwo4, 4, 6)
        Me.tlpGrpAlarm.Controls.Add(Me.lblTWA, 0, 9)
        Me.tlpGrpAlarm.Controls.Add(Me.lblShort, 0, 10)
        Me.tlpGrpAlarm.Controls.Add(Me.nudShort1, 1, 10)
        Me.tlpGrpAlarm.Controls.Add(Me.nudShort2, 2, 10)
        Me.tlpGrpAlarm.Controls.Add(Me.nudShort3, 3, 10)
        Me.tlpGrpAlarm.Controls.Add(Me.nudShort4, 4, 10)
        Me.tlpGrpAlarm.Controls.Add(Me.lblTwoDirection, 0, 7)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbTwoDir1, 1, 7)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbTwoDir2, 2, 7)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbTwoDir3, 3, 7)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbTwoDir4, 4, 7)
        Me.tlpGrpAlarm.Controls.Add(Me.lblAlarm2Latch, 0, 8)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbTwoLatch1, 1, 8)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbTwoLatch2, 2, 8)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbTwoLatch3, 3, 8)
        Me.tlpGrpAlarm.Controls.Add(Me.cmbTwoLatch4, 4, 8)
        Me.tlpGrpAlarm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGrpAlarm.Location = New System.Drawing.Point(0, 16)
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
        Me.tlpGrpAlarm.Size = New System.Drawing.Size(500, 277)
        Me.tlpGrpAlarm.TabIndex = 0
        '
        'lblOne
        '
        Me.lblOne.AutoSize = True
        Me.lblOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOne.Identifier = "AlarmOne"
        Me.lblOne.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblOne.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblOne.Location = New System.Drawing.Point(3, 0)
        Me.lblOne.Name = "lblOne"
        Me.lblOne.OverrideColor = True
        Me.lblOne.Prefix = Nothing
        Me.lblOne.Size = New System.Drawing.Size(94, 15)
        Me.lblOne.Suffix = ":"
        Me.lblOne.TabIndex = 24
        Me.lblOne.Text = "Alarm One:"
        Me.lblOne.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOneLevel
        '
        Me.lblOneLevel.AutoSize = True
        Me.lblOneLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOneLevel.Identifier = "Level"
        Me.lblOneLevel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblOneLevel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblOneLevel.Location = New System.Drawing.Point(3, 15)
        Me.lblOneLevel.Name = "lblOneLevel"
        Me.lblOneLevel.OverrideColor = True
        Me.lblOneLevel.Prefix = Nothing
        Me.lblOneLevel.Size = New System.Drawing.Size(94, 26)
        Me.lblOneLevel.Suffix = Nothing
        Me.lblOneLevel.TabIndex = 30
        Me.lblOneLevel.Text = "Level"
        Me.lblOneLevel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudOne1
        '
        Me.nudOne1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOne1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOne1.ForeColor = System.Drawing.Color.Black
        Me.nudOne1.InError = False
        Me.nudOne1.IsChanged = False
        Me.nudOne1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudOne1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudOne1.Location = New System.Drawing.Point(103, 18)
        Me.nudOne1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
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
        Me.nudOne2.ForeColor = System.Drawing.Color.Black
        Me.nudOne2.InError = False
        Me.nudOne2.IsChanged = False
        Me.nudOne2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudOne2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudOne2.Location = New System.Drawing.Point(203, 18)
        Me.nudOne2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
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
        Me.nudOne3.ForeColor = System.Drawing.Color.Black
        Me.nudOne3.InError = False
        Me.nudOne3.IsChanged = False
        Me.nudOne3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudOne3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudOne3.Location = New System.Drawing.Point(303, 18)
        Me.nudOne3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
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
        Me.nudOne4.ForeColor = System.Drawing.Color.Black
        Me.nudOne4.InError = False
        Me.nudOne4.IsChanged = False
        Me.nudOne4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudOne4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudOne4.Location = New System.Drawing.Point(403, 18)
        Me.nudOne4.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.nudOne4.Name = "nudOne4"
        Me.nudOne4.Size = New System.Drawing.Size(94, 23)
        Me.nudOne4.TabIndex = 28
        Me.nudOne4.UnitString = ""
        Me.nudOne4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudLong4
        '
        Me.nudLong4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudLong4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudLong4.ForeColor = System.Drawing.Color.Black
        Me.nudLong4.InError = False
        Me.nudLong4.IsChanged = False
        Me.nudLong4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudLong4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudLong4.Location = New System.Drawing.Point(403, 254)
        Me.nudLong4.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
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
        Me.nudLong3.ForeColor = System.Drawing.Color.Black
        Me.nudLong3.InError = False
        Me.nudLong3.IsChanged = False
        Me.nudLong3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudLong3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudLong3.Location = New System.Drawing.Point(303, 254)
        Me.nudLong3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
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
        Me.nudLong2.ForeColor = System.Drawing.Color.Black
        Me.nudLong2.InError = False
        Me.nudLong2.IsChanged = False
        Me.nudLong2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudLong2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudLong2.Location = New System.Drawing.Point(203, 254)
        Me.nudLong2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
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
        Me.nudLong1.ForeColor = System.Drawing.Color.Black
        Me.nudLong1.InError = False
        Me.nudLong1.IsChanged = False
        Me.nudLong1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudLong1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudLong1.Location = New System.Drawing.Point(103, 254)
        Me.nudLong1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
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
        Me.lblLong.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblLong.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblLong.Location = New System.Drawing.Point(3, 251)
        Me.lblLong.Name = "lblLong"
        Me.lblLong.OverrideColor = True
        Me.lblLong.Prefix = Nothing
        Me.lblLong.Size = New System.Drawing.Size(94, 26)
        Me.lblLong.Suffix = Nothing
        Me.lblLong.TabIndex = 58
        Me.lblLong.Text = "Long Term"
        Me.lblLong.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOneDirection
        '
        Me.lblOneDirection.AutoSize = True
        Me.lblOneDirection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOneDirection.Identifier = "Direction"
        Me.lblOneDirection.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblOneDirection.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblOneDirection.Location = New System.Drawing.Point(3, 41)
        Me.lblOneDirection.Name = "lblOneDirection"
        Me.lblOneDirection.OverrideColor = True
        Me.lblOneDirection.Prefix = Nothing
        Me.lblOneDirection.Size = New System.Drawing.Size(94, 27)
        Me.lblOneDirection.Suffix = Nothing
        Me.lblOneDirection.TabIndex = 31
        Me.lblOneDirection.Text = "Direction"
        Me.lblOneDirection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbOneDir1
        '
        Me.cmbOneDir1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneDir1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneDir1.FormattingEnabled = True
        Me.cmbOneDir1.IsChanged = False
        Me.cmbOneDir1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbOneDir1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbOneDir1.Location = New System.Drawing.Point(103, 44)
        Me.cmbOneDir1.Name = "cmbOneDir1"
        Me.cmbOneDir1.SelectedTag = Nothing
        Me.cmbOneDir1.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneDir1.TabIndex = 33
        Me.cmbOneDir1.TextInputIsAllowed = False
        '
        'cmbOneDir2
        '
        Me.cmbOneDir2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneDir2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneDir2.FormattingEnabled = True
        Me.cmbOneDir2.IsChanged = False
        Me.cmbOneDir2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbOneDir2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbOneDir2.Location = New System.Drawing.Point(203, 44)
        Me.cmbOneDir2.Name = "cmbOneDir2"
        Me.cmbOneDir2.SelectedTag = Nothing
        Me.cmbOneDir2.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneDir2.TabIndex = 34
        Me.cmbOneDir2.TextInputIsAllowed = False
        '
        'cmbOneDir3
        '
        Me.cmbOneDir3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneDir3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneDir3.FormattingEnabled = True
        Me.cmbOneDir3.IsChanged = False
        Me.cmbOneDir3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbOneDir3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbOneDir3.Location = New System.Drawing.Point(303, 44)
        Me.cmbOneDir3.Name = "cmbOneDir3"
        Me.cmbOneDir3.SelectedTag = Nothing
        Me.cmbOneDir3.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneDir3.TabIndex = 35
        Me.cmbOneDir3.TextInputIsAllowed = False
        '
        'cmbOneDir4
        '
        Me.cmbOneDir4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneDir4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneDir4.FormattingEnabled = True
        Me.cmbOneDir4.IsChanged = False
        Me.cmbOneDir4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbOneDir4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbOneDir4.Location = New System.Drawing.Point(403, 44)
        Me.cmbOneDir4.Name = "cmbOneDir4"
        Me.cmbOneDir4.SelectedTag = Nothing
        Me.cmbOneDir4.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneDir4.TabIndex = 36
        Me.cmbOneDir4.TextInputIsAllowed = False
        '
        'lblOneLatching
        '
        Me.lblOneLatching.AutoSize = True
        Me.lblOneLatching.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOneLatching.Identifier = "Latching"
        Me.lblOneLatching.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblOneLatching.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblOneLatching.Location = New System.Drawing.Point(3, 68)
        Me.lblOneLatching.Name = "lblOneLatching"
        Me.lblOneLatching.OverrideColor = True
        Me.lblOneLatching.Prefix = Nothing
        Me.lblOneLatching.Size = New System.Drawing.Size(94, 27)
        Me.lblOneLatching.Suffix = Nothing
        Me.lblOneLatching.TabIndex = 32
        Me.lblOneLatching.Text = "Latching"
        Me.lblOneLatching.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbOneLatch1
        '
        Me.cmbOneLatch1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneLatch1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneLatch1.FormattingEnabled = True
        Me.cmbOneLatch1.IsChanged = False
        Me.cmbOneLatch1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbOneLatch1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbOneLatch1.Location = New System.Drawing.Point(103, 71)
        Me.cmbOneLatch1.Name = "cmbOneLatch1"
        Me.cmbOneLatch1.SelectedTag = Nothing
        Me.cmbOneLatch1.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneLatch1.TabIndex = 38
        Me.cmbOneLatch1.TextInputIsAllowed = False
        '
        'cmbOneLatch2
        '
        Me.cmbOneLatch2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneLatch2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneLatch2.FormattingEnabled = True
        Me.cmbOneLatch2.IsChanged = False
        Me.cmbOneLatch2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbOneLatch2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbOneLatch2.Location = New System.Drawing.Point(203, 71)
        Me.cmbOneLatch2.Name = "cmbOneLatch2"
        Me.cmbOneLatch2.SelectedTag = Nothing
        Me.cmbOneLatch2.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneLatch2.TabIndex = 39
        Me.cmbOneLatch2.TextInputIsAllowed = False
        '
        'cmbOneLatch3
        '
        Me.cmbOneLatch3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneLatch3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneLatch3.FormattingEnabled = True
        Me.cmbOneLatch3.IsChanged = False
        Me.cmbOneLatch3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbOneLatch3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbOneLatch3.Location = New System.Drawing.Point(303, 71)
        Me.cmbOneLatch3.Name = "cmbOneLatch3"
        Me.cmbOneLatch3.SelectedTag = Nothing
        Me.cmbOneLatch3.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneLatch3.TabIndex = 40
        Me.cmbOneLatch3.TextInputIsAllowed = False
        '
        'cmbOneLatch4
        '
        Me.cmbOneLatch4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOneLatch4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneLatch4.FormattingEnabled = True
        Me.cmbOneLatch4.IsChanged = False
        Me.cmbOneLatch4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbOneLatch4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbOneLatch4.Location = New System.Drawing.Point(403, 71)
        Me.cmbOneLatch4.Name = "cmbOneLatch4"
        Me.cmbOneLatch4.SelectedTag = Nothing
        Me.cmbOneLatch4.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneLatch4.TabIndex = 41
        Me.cmbOneLatch4.TextInputIsAllowed = False
        '
        'lblTwo
        '
        Me.lblTwo.AutoSize = True
        Me.lblTwo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTwo.Identifier = "AlarmTwo"
        Me.lblTwo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblTwo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblTwo.Location = New System.Drawing.Point(3, 95)
        Me.lblTwo.Name = "lblTwo"
        Me.lblTwo.OverrideColor = True
        Me.lblTwo.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblTwo.Prefix = Nothing
        Me.lblTwo.Size = New System.Drawing.Size(94, 25)
        Me.lblTwo.Suffix = ":"
        Me.lblTwo.TabIndex = 43
        Me.lblTwo.Text = "Alarm Two:"
        Me.lblTwo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTwoLevel
        '
        Me.lblTwoLevel.AutoSize = True
        Me.lblTwoLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTwoLevel.Identifier = "Level"
        Me.lblTwoLevel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblTwoLevel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblTwoLevel.Location = New System.Drawing.Point(3, 120)
        Me.lblTwoLevel.Name = "lblTwoLevel"
        Me.lblTwoLevel.OverrideColor = True
        Me.lblTwoLevel.Prefix = Nothing
        Me.lblTwoLevel.Size = New System.Drawing.Size(94, 26)
        Me.lblTwoLevel.Suffix = Nothing
        Me.lblTwoLevel.TabIndex = 44
        Me.lblTwoLevel.Text = "Level"
        Me.lblTwoLevel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudTwo1
        '
        Me.nudTwo1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudTwo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudTwo1.ForeColor = System.Drawing.Color.Black
        Me.nudTwo1.InError = False
        Me.nudTwo1.IsChanged = False
        Me.nudTwo1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudTwo1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudTwo1.Location = New System.Drawing.Point(103, 123)
        Me.nudTwo1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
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
        Me.nudTwo2.ForeColor = System.Drawing.Color.Black
        Me.nudTwo2.InError = False
        Me.nudTwo2.IsChanged = False
        Me.nudTwo2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudTwo2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudTwo2.Location = New System.Drawing.Point(203, 123)
        Me.nudTwo2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.nudTwo2.Name = "nudTwo2"
        Me.nudTwo2.Size = New System.Drawing.Size(94, 23)
        Me.nudTwo2.TabIndex = 47
        Me.nudTwo2.UnitString = ""
        Me.nudTwo2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudTwo3
        '
        Me.nudTwo3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudTwo3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudTwo3.ForeColor = System.Drawing.Color.Black
        Me.nudTwo3.InError = False
        Me.nudTwo3.IsChanged = False
        Me.nudTwo3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudTwo3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudTwo3.Location = New System.Drawing.Point(303, 123)
        Me.nudTwo3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.nudTwo3.Name = "nudTwo3"
        Me.nudTwo3.Size = New System.Drawing.Size(94, 23)
        Me.nudTwo3.TabIndex = 48
        Me.nudTwo3.UnitString = ""
        Me.nudTwo3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudTwo4
        '
        Me.nudTwo4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudTwo4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudTwo4.ForeColor = System.Drawing.Color.Black
        Me.nudTwo4.InError = False
        Me.nudTwo4.IsChanged = False
        Me.nudTwo4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudTwo4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudTwo4.Location = New System.Drawing.Point(403, 123)
        Me.nudTwo4.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.nudTwo4.Name = "nudTwo4"
        Me.nudTwo4.Size = New System.Drawing.Size(94, 23)
        Me.nudTwo4.TabIndex = 49
        Me.nudTwo4.UnitString = ""
        Me.nudTwo4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblTWA
        '
        Me.lblTWA.AutoSize = True
        Me.lblTWA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTWA.Identifier = "ExposureLimits"
        Me.lblTWA.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblTWA.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblTWA.Location = New System.Drawing.Point(3, 200)
        Me.lblTWA.Name = "lblTWA"
        Me.lblTWA.OverrideColor = True
        Me.lblTWA.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblTWA.Prefix = Nothing
        Me.lblTWA.Size = New System.Drawing.Size(94, 25)
        Me.lblTWA.Suffix = ":"
        Me.lblTWA.TabIndex = 56
        Me.lblTWA.Text = "Exposure Limits:"
        Me.lblTWA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblShort
        '
        Me.lblShort.AutoSize = True
        Me.lblShort.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShort.Identifier = "STWA"
        Me.lblShort.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblShort.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblShort.Location = New System.Drawing.Point(3, 225)
        Me.lblShort.Name = "lblShort"
        Me.lblShort.OverrideColor = True
        Me.lblShort.Prefix = Nothing
        Me.lblShort.Size = New System.Drawing.Size(94, 26)
        Me.lblShort.Suffix = Nothing
        Me.lblShort.TabIndex = 57
        Me.lblShort.Text = "Short Term"
        Me.lblShort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudShort1
        '
        Me.nudShort1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudShort1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudShort1.ForeColor = System.Drawing.Color.Black
        Me.nudShort1.InError = False
        Me.nudShort1.IsChanged = False
        Me.nudShort1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudShort1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudShort1.Location = New System.Drawing.Point(103, 228)
        Me.nudShort1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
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
        Me.nudShort2.ForeColor = System.Drawing.Color.Black
        Me.nudShort2.InError = False
        Me.nudShort2.IsChanged = False
        Me.nudShort2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudShort2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudShort2.Location = New System.Drawing.Point(203, 228)
        Me.nudShort2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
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
        Me.nudShort3.ForeColor = System.Drawing.Color.Black
        Me.nudShort3.InError = False
        Me.nudShort3.IsChanged = False
        Me.nudShort3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudShort3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudShort3.Location = New System.Drawing.Point(303, 228)
        Me.nudShort3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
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
        Me.nudShort4.ForeColor = System.Drawing.Color.Black
        Me.nudShort4.InError = False
        Me.nudShort4.IsChanged = False
        Me.nudShort4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.nudShort4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudShort4.Location = New System.Drawing.Point(403, 228)
        Me.nudShort4.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.nudShort4.Name = "nudShort4"
        Me.nudShort4.Size = New System.Drawing.Size(94, 23)
        Me.nudShort4.TabIndex = 62
        Me.nudShort4.UnitString = ""
        Me.nudShort4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblTwoDirection
        '
        Me.lblTwoDirection.AutoSize = True
        Me.lblTwoDirection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTwoDirection.Identifier = "Direction"
        Me.lblTwoDirection.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblTwoDirection.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblTwoDirection.Location = New System.Drawing.Point(3, 146)
        Me.lblTwoDirection.Name = "lblTwoDirection"
        Me.lblTwoDirection.OverrideColor = True
        Me.lblTwoDirection.Prefix = Nothing
        Me.lblTwoDirection.Size = New System.Drawing.Size(94, 27)
        Me.lblTwoDirection.Suffix = Nothing
        Me.lblTwoDirection.TabIndex = 45
        Me.lblTwoDirection.Text = "Direction"
        Me.lblTwoDirection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTwoDir1
        '
        Me.cmbTwoDir1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTwoDir1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTwoDir1.FormattingEnabled = True
        Me.cmbTwoDir1.IsChanged = False
        Me.cmbTwoDir1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbTwoDir1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbTwoDir1.Location = New System.Drawing.Point(103, 149)
        Me.cmbTwoDir1.Name = "cmbTwoDir1"
        Me.cmbTwoDir1.SelectedTag = Nothing
        Me.cmbTwoDir1.Size = New System.Drawing.Size(94, 24)
        Me.cmbTwoDir1.TabIndex = 51
        Me.cmbTwoDir1.TextInputIsAllowed = False
        '
        'cmbTwoDir2
        '
        Me.cmbTwoDir2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTwoDir2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTwoDir2.FormattingEnabled = True
        Me.cmbTwoDir2.IsChanged = False
        Me.cmbTwoDir2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbTwoDir2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbTwoDir2.Location = New System.Drawing.Point(203, 149)
        Me.cmbTwoDir2.Name = "cmbTwoDir2"
        Me.cmbTwoDir2.SelectedTag = Nothing
        Me.cmbTwoDir2.Size = New System.Drawing.Size(94, 24)
        Me.cmbTwoDir2.TabIndex = 52
        Me.cmbTwoDir2.TextInputIsAllowed = False
        '
        'cmbTwoDir3
        '
        Me.cmbTwoDir3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTwoDir3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTwoDir3.FormattingEnabled = True
        Me.cmbTwoDir3.IsChanged = False
        Me.cmbTwoDir3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbTwoDir3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbTwoDir3.Location = New System.Drawing.Point(303, 149)
        Me.cmbTwoDir3.Name = "cmbTwoDir3"
        Me.cmbTwoDir3.SelectedTag = Nothing
        Me.cmbTwoDir3.Size = New System.Drawing.Size(94, 24)
        Me.cmbTwoDir3.TabIndex = 53
        Me.cmbTwoDir3.TextInputIsAllowed = False
        '
        'cmbTwoDir4
        '
        Me.cmbTwoDir4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTwoDir4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTwoDir4.FormattingEnabled = True
        Me.cmbTwoDir4.IsChanged = False
        Me.cmbTwoDir4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbTwoDir4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbTwoDir4.Location = New System.Drawing.Point(403, 149)
        Me.cmbTwoDir4.Name = "cmbTwoDir4"
        Me.cmbTwoDir4.SelectedTag = Nothing
        Me.cmbTwoDir4.Size = New System.Drawing.Size(94, 24)
        Me.cmbTwoDir4.TabIndex = 54
        Me.cmbTwoDir4.TextInputIsAllowed = False
        '
        'lblAlarm2Latch
        '
        Me.lblAlarm2Latch.AutoSize = True
        Me.lblAlarm2Latch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarm2Latch.Identifier = "Latching"
        Me.lblAlarm2Latch.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarm2Latch.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblAlarm2Latch.Location = New System.Drawing.Point(3, 173)
        Me.lblAlarm2Latch.Name = "lblAlarm2Latch"
        Me.lblAlarm2Latch.OverrideColor = True
        Me.lblAlarm2Latch.Prefix = Nothing
        Me.lblAlarm2Latch.Size = New System.Drawing.Size(94, 27)
        Me.lblAlarm2Latch.Suffix = Nothing
        Me.lblAlarm2Latch.TabIndex = 68
        Me.lblAlarm2Latch.Text = "Latching"
        Me.lblAlarm2Latch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTwoLatch1
        '
        Me.cmbTwoLatch1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTwoLatch1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTwoLatch1.FormattingEnabled = True
        Me.cmbTwoLatch1.IsChanged = False
        Me.cmbTwoLatch1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbTwoLatch1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbTwoLatch1.Location = New System.Drawing.Point(103, 176)
        Me.cmbTwoLatch1.Name = "cmbTwoLatch1"
        Me.cmbTwoLatch1.SelectedTag = Nothing
        Me.cmbTwoLatch1.Size = New System.Drawing.Size(94, 24)
        Me.cmbTwoLatch1.TabIndex = 38
        Me.cmbTwoLatch1.TextInputIsAllowed = False
        '
        'cmbTwoLatch2
        '
        Me.cmbTwoLatch2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTwoLatch2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTwoLatch2.FormattingEnabled = True
        Me.cmbTwoLatch2.IsChanged = False
        Me.cmbTwoLatch2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbTwoLatch2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbTwoLatch2.Location = New System.Drawing.Point(203, 176)
        Me.cmbTwoLatch2.Name = "cmbTwoLatch2"
        Me.cmbTwoLatch2.SelectedTag = Nothing
        Me.cmbTwoLatch2.Size = New System.Drawing.Size(94, 24)
        Me.cmbTwoLatch2.TabIndex = 39
        Me.cmbTwoLatch2.TextInputIsAllowed = False
        '
        'cmbTwoLatch3
        '
        Me.cmbTwoLatch3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTwoLatch3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTwoLatch3.FormattingEnabled = True
        Me.cmbTwoLatch3.IsChanged = False
        Me.cmbTwoLatch3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbTwoLatch3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbTwoLatch3.Location = New System.Drawing.Point(303, 176)
        Me.cmbTwoLatch3.Name = "cmbTwoLatch3"
        Me.cmbTwoLatch3.SelectedTag = Nothing
        Me.cmbTwoLatch3.Size = New System.Drawing.Size(94, 24)
        Me.cmbTwoLatch3.TabIndex = 40
        Me.cmbTwoLatch3.TextInputIsAllowed = False
        '
        'cmbTwoLatch4
        '
        Me.cmbTwoLatch4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTwoLatch4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTwoLatch4.FormattingEnabled = True
        Me.cmbTwoLatch4.IsChanged = False
        Me.cmbTwoLatch4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.LastDevice
        Me.cmbTwoLatch4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbTwoLatch4.Location = New System.Drawing.Point(403, 176)
        Me.cmbTwoLatch4.Name = "cmbTwoLatch4"
        Me.cmbTwoLatch4.SelectedTag = Nothing
        Me.cmbTwoLatch4.Size = New System.Drawing.Size(94, 24)
        Me.cmbTwoLatch4.TabIndex = 41
        Me.cmbTwoLatch4.TextInputIsAllowed = False
        '
        'tlpGas
        '
        Me.tlpGas.AutoSize = True
        Me.tlpGas.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpGas.BackColor = System.Drawing.Color.Transparent
        Me.tlpGas.ColumnCount = 5
        Me.tlpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpGas.Controls.Add(Me.lblGasChan1, 1, 0)
        Me.tlpGas.Controls.Add(Me.lblGasChan2, 2, 0)
        Me.tlpGas.Controls.Add(Me.lblGasChan3, 3, 0)
        Me.tlpGas.Controls.Add(Me.lblGasChan4, 4, 0)
        Me.tlpGas.Controls.Add(Me.grpGas, 0, 1)
        Me.tlpGas.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpGas.Location = New System.Drawing.Point(170, 10)
        Me.tlpGas.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpGas.Name = "tlpGas"
        Me.tlpGas.RowCount = 2
        Me.tlpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGas.Size = New System.Drawing.Size(500, 237)
        Me.tlpGas.TabIndex = 4
        '
        'tlpAlarm
        '
        Me.tlpAlarm.AutoSize = True
        Me.tlpAlarm.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpAlarm.ColumnCount = 5
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpAlarm.Controls.Add(Me.lblAlarmChan1, 1, 0)
        Me.tlpAlarm.Controls.Add(Me.lblAlarmChan2, 2, 0)
        Me.tlpAlarm.Controls.Add(Me.lblAlarmChan3, 3, 0)
        Me.tlpAlarm.Controls.Add(Me.lblAlarmChan4, 4, 0)
        Me.tlpAlarm.Controls.Add(Me.grpAlarm, 0, 1)
        Me.tlpAlarm.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpAlarm.Location = New System.Drawing.Point(170, 247)
        Me.tlpAlarm.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpAlarm.Name = "tlpAlarm"
        Me.tlpAlarm.RowCount = 2
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.Size = New System.Drawing.Size(500, 318)
        Me.tlpAlarm.TabIndex = 1
        '
        'lblAlarmChan1
        '
        Me.lblAlarmChan1.AutoSize = True
        Me.lblAlarmChan1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmChan1.Identifier = "Channel"
        Me.lblAlarmChan1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmChan1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblAlarmChan1.Location = New System.Drawing.Point(103, 0)
        Me.lblAlarmChan1.Name = "lblAlarmChan1"
        Me.lblAlarmChan1.OverrideColor = False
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
        Me.lblAlarmChan2.Identifier = "Channel"
        Me.lblAlarmChan2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmChan2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblAlarmChan2.Location = New System.Drawing.Point(203, 0)
        Me.lblAlarmChan2.Name = "lblAlarmChan2"
        Me.lblAlarmChan2.OverrideColor = False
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
        Me.lblAlarmChan3.Identifier = "Channel"
        Me.lblAlarmChan3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmChan3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblAlarmChan3.Location = New System.Drawing.Point(303, 0)
        Me.lblAlarmChan3.Name = "lblAlarmChan3"
        Me.lblAlarmChan3.OverrideColor = False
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
        Me.lblAlarmChan4.Identifier = "Channel"
        Me.lblAlarmChan4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmChan4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblAlarmChan4.Location = New System.Drawing.Point(403, 0)
        Me.lblAlarmChan4.Name = "lblAlarmChan4"
        Me.lblAlarmChan4.OverrideColor = False
        Me.lblAlarmChan4.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblAlarmChan4.Prefix = Nothing
        Me.lblAlarmChan4.Size = New System.Drawing.Size(94, 25)
        Me.lblAlarmChan4.Suffix = Nothing
        Me.lblAlarmChan4.TabIndex = 2
        Me.lblAlarmChan4.Text = "Channel 4"
        Me.lblAlarmChan4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'confT3Chan
        '
        Me.Controls.Add(Me.tlpGas)
        Me.Controls.Add(Me.tlpAlarm)
        Me.Identifier = "Channels"
        Me.Name = "confT3Chan"
        Me.Padding = New System.Windows.Forms.Padding(170, 10, 10, 20)
        Me.Size = New System.Drawing.Size(1025, 658)
        Me.grpGas.ResumeLayout(False)
        Me.grpGas.PerformLayout()
        Me.tlpGrpGas.ResumeLayout(False)
        Me.tlpGrpGas.PerformLayout()
        CType(Me.nudThreshold1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudThreshold2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudThreshold3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudThreshold4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpLow4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpLow3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpLow2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpLow1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpHigh1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpHigh2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpHigh3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpHigh4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAlarm.ResumeLayout(False)
        Me.grpAlarm.PerformLayout()
        Me.tlpGrpAlarm.ResumeLayout(False)
        Me.tlpGrpAlarm.PerformLayout()
        CType(Me.nudOne1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOne2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOne3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOne4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLong4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLong3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLong2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLong1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTwo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTwo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTwo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTwo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudShort1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudShort2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudShort3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudShort4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpGas.ResumeLayout(False)
        Me.tlpGas.PerformLayout()
        Me.tlpAlarm.ResumeLayout(False)
        Me.tlpAlarm.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
