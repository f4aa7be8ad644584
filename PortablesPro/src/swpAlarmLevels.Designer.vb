<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpAlarmLevels
    Inherits Renriren.Controls.ServiceWizardPage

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
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.tlpAlarm = New Renriren.Controls.TableLayoutPanel()
        Me.lblAlarmChan1 = New Renriren.Controls.Label()
        Me.lblAlarmChan2 = New Renriren.Controls.Label()
        Me.lblAlarmChan3 = New Renriren.Controls.Label()
        Me.lblAlarmChan4 = New Renriren.Controls.Label()
        Me.lblAlarmChan5 = New Renriren.Controls.Label()
        Me.grpAlarm = New Renriren.Controls.GroupBox()
        Me.tlpGrpAlarm = New Renriren.Controls.TableLayoutPanel()
        Me.lblOne = New Renriren.Controls.Label()
        Me.lblOneLevel = New Renriren.Controls.Label()
        Me.nudOne1 = New Renriren.Controls.NumericUpDown()
        Me.nudOne2 = New Renriren.Controls.NumericUpDown()
        Me.nudOne3 = New Renriren.Controls.NumericUpDown()
        Me.nudOne4 = New Renriren.Controls.NumericUpDown()
        Me.nudOne5 = New Renriren.Controls.NumericUpDown()
        Me.nudLong5 = New Renriren.Controls.NumericUpDown()
        Me.nudLong4 = New Renriren.Controls.NumericUpDown()
        Me.nudLong3 = New Renriren.Controls.NumericUpDown()
        Me.nudLong2 = New Renriren.Controls.NumericUpDown()
        Me.nudLong1 = New Renriren.Controls.NumericUpDown()
        Me.lblLong = New Renriren.Controls.Label()
        Me.lblShort = New Renriren.Controls.Label()
        Me.nudShort1 = New Renriren.Controls.NumericUpDown()
        Me.nudShort2 = New Renriren.Controls.NumericUpDown()
        Me.nudShort3 = New Renriren.Controls.NumericUpDown()
        Me.nudShort4 = New Renriren.Controls.NumericUpDown()
        Me.nudShort5 = New Renriren.Controls.NumericUpDown()
        Me.lblTWA = New Renriren.Controls.Label()
        Me.lblTwoDirection = New Renriren.Controls.Label()
        Me.cmbTwoDir1 = New Renriren.Controls.ComboBox()
        Me.cmbTwoDir2 = New Renriren.Controls.ComboBox()
        Me.cmbTwoDir3 = New Renriren.Controls.ComboBox()
        Me.cmbTwoDir4 = New Renriren.Controls.ComboBox()
        Me.cmbTwoDir5 = New Renriren.Controls.ComboBox()
        Me.lblTwoLevel = New Renriren.Controls.Label()
        Me.nudTwo1 = New Renriren.Controls.NumericUpDown()
        Me.nudTwo2 = New Renriren.Controls.NumericUpDown()
        Me.nudTwo4 = New Renriren.Controls.NumericUpDown()
        Me.nudTwo3 = New Renriren.Controls.NumericUpDown()
        Me.nudTwo5 = New Renriren.Controls.NumericUpDown()
        Me.lblTwo = New Renriren.Controls.Label()
        Me.lblOneLatching = New Renriren.Controls.Label()
        Me.cmbOneLatch1 = New Renriren.Controls.ComboBox()
        Me.cmbOneLatch2 = New Renriren.Controls.ComboBox()
        Me.cmbOneLatch3 = New Renriren.Controls.ComboBox()
        Me.cmbOneLatch4 = New Renriren.Controls.ComboBox()
        Me.cmbOneLatch5 = New Renriren.Controls.ComboBox()
        Me.lblOneDirection = New Renriren.Controls.Label()
        Me.cmbOneDir1 = New Renriren.Controls.ComboBox()
        Me.cmbOneDir2 = New Renriren.Controls.ComboBox()
        Me.cmbOneDir3 = New Renriren.Controls.ComboBox()
        Me.cmbOneDir4 = New Renriren.Controls.ComboBox()
        Me.cmbOneDir5 = New Renriren.Controls.ComboBox()
        Me.btnNext = New Renriren.Controls.Button()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.bgwWrite = New System.ComponentModel.BackgroundWorker()
        Me.tlpPage.SuspendLayout()
        Me.tlpAlarm.SuspendLayout()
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
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.tlpAlarm, 0, 2)
        Me.tlpPage.Controls.Add(Me.btnNext, 0, 2)
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpPage.Size = New System.Drawing.Size(786, 540)
        Me.tlpPage.TabIndex = 0
        '
        'tlpAlarm
        '
        Me.tlpAlarm.Anchor = System.Windows.Forms.AnchorStyles.Top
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
        Me.tlpAlarm.Location = New System.Drawing.Point(93, 94)
        Me.tlpAlarm.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpAlarm.Name = "tlpAlarm"
        Me.tlpAlarm.RowCount = 2
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.Size = New System.Drawing.Size(600, 324)
        Me.tlpAlarm.TabIndex = 11
        '
        'lblAlarmChan1
        '
        Me.lblAlarmChan1.AutoSize = True
        Me.lblAlarmChan1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmChan1.Identifier = Nothing
        Me.lblAlarmChan1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblAlarmChan1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.lblAlarmChan2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblAlarmChan2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.lblAlarmChan3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblAlarmChan3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.lblAlarmChan4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblAlarmChan4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.lblAlarmChan5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblAlarmChan5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        'grpAlarm
        '
        Me.grpAlarm.AutoSize = True
        Me.grpAlarm.Collapsable = False
        Me.grpAlarm.Collapsed = False
        Me.tlpAlarm.SetColumnSpan(Me.grpAlarm, 6)
        Me.grpAlarm.Controls.Add(Me.tlpGrpAlarm)
        Me.grpAlarm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAlarm.Identifier = Nothing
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
        Me.lblOne.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblOne.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblOne.Location = New System.Drawing.Point(3, 0)
        Me.lblOne.Name = "lblOne"
        Me.lblOne.OverrideColor = True
        Me.lblOne.Prefix = Nothing
        Me.lblOne.Size = New System.Drawing.Size(94, 15)
        Me.lblOne.Suffix = Nothing
        Me.lblOne.TabIndex = 24
        Me.lblOne.Text = "Alarm One:"
        Me.lblOne.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOneLevel
        '
        Me.lblOneLevel.AutoSize = True
        Me.lblOneLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOneLevel.Identifier = "Level"
        Me.lblOneLevel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblOneLevel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudOne1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudOne1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudOne2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudOne2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudOne3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudOne3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudOne4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudOne4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudOne5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudOne5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudLong5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudLong5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudLong4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudLong4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudLong3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudLong3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudLong2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudLong2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudLong1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudLong1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.lblLong.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblLong.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.lblShort.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblShort.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudShort1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudShort1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudShort2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudShort2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudShort3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudShort3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudShort4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudShort4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudShort5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudShort5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.lblTWA.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblTWA.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.lblTwoDirection.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblTwoDirection.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.cmbTwoDir1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.cmbTwoDir1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.cmbTwoDir2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.cmbTwoDir2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.cmbTwoDir3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.cmbTwoDir3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.cmbTwoDir4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.cmbTwoDir4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.cmbTwoDir5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.cmbTwoDir5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.lblTwoLevel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblTwoLevel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudTwo1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudTwo1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudTwo2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudTwo2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudTwo4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudTwo4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudTwo3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudTwo3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.nudTwo5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.nudTwo5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.lblTwo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblTwo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblTwo.Location = New System.Drawing.Point(3, 104)
        Me.lblTwo.Name = "lblTwo"
        Me.lblTwo.OverrideColor = True
        Me.lblTwo.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblTwo.Prefix = Nothing
        Me.lblTwo.Size = New System.Drawing.Size(94, 25)
        Me.lblTwo.Suffix = Nothing
        Me.lblTwo.TabIndex = 43
        Me.lblTwo.Text = "Alarm Two:"
        Me.lblTwo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOneLatching
        '
        Me.lblOneLatching.AutoSize = True
        Me.lblOneLatching.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOneLatching.Identifier = "Latching"
        Me.lblOneLatching.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblOneLatching.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.cmbOneLatch1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.cmbOneLatch1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.cmbOneLatch2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.cmbOneLatch2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.cmbOneLatch3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.cmbOneLatch3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.cmbOneLatch4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.cmbOneLatch4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.cmbOneLatch5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.cmbOneLatch5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.lblOneDirection.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblOneDirection.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.cmbOneDir1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.cmbOneDir1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.cmbOneDir2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.cmbOneDir2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.cmbOneDir3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.cmbOneDir3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.cmbOneDir4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.cmbOneDir4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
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
        Me.cmbOneDir5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.cmbOneDir5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.cmbOneDir5.Location = New System.Drawing.Point(503, 47)
        Me.cmbOneDir5.Name = "cmbOneDir5"
        Me.cmbOneDir5.SelectedTag = Nothing
        Me.cmbOneDir5.Size = New System.Drawing.Size(94, 24)
        Me.cmbOneDir5.TabIndex = 37
        Me.cmbOneDir5.TextInputIsAllowed = False
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNext.AutosizeWidthOnText = False
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNext.Flash = True
        Me.btnNext.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnNext.Identifier = "Next"
        Me.btnNext.Image = Nothing
        Me.btnNext.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.btnNext.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.btnNext.Location = New System.Drawing.Point(327, 438)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.btnNext.MenuStyle = False
        Me.btnNext.MinimumAutosizeWidth = 20
        Me.btnNext.Name = "btnNext"
        Me.btnNext.PadAutosizeWidth = 5
        Me.btnNext.Prefix = Nothing
        Me.btnNext.Selected = False
        Me.btnNext.Size = New System.Drawing.Size(131, 31)
        Me.btnNext.Suffix = Nothing
        Me.btnNext.TabIndex = 10
        Me.btnNext.Text = "[Next]"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = "EnsureAlarmLevels"
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NoAction
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20, 50, 0, 25)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(780, 94)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "[Info]"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bgwWrite
        '
        '
        'swpAlarmLevels
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpAlarmLevels"
        Me.Size = New System.Drawing.Size(786, 540)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.tlpAlarm.ResumeLayout(False)
        Me.tlpAlarm.PerformLayout()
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
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents btnNext As Renriren.Controls.Button

    Friend WithEvents tlpAlarm As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblAlarmChan1 As Renriren.Controls.Label
    Friend WithEvents lblAlarmChan2 As Renriren.Controls.Label
    Friend WithEvents lblAlarmChan3 As Renriren.Controls.Label
    Friend WithEvents lblAlarmChan4 As Renriren.Controls.Label
    Friend WithEvents lblAlarmChan5 As Renriren.Controls.Label
    Friend WithEvents grpAlarm As Renriren.Controls.GroupBox
    Friend WithEvents tlpGrpAlarm As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblOne As Renriren.Controls.Label
    Friend WithEvents lblOneLevel As Renriren.Controls.Label
    Friend WithEvents nudOne1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOne2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOne3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOne4 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOne5 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudLong5 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudLong4 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudLong3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudLong2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudLong1 As Renriren.Controls.NumericUpDown
    Friend WithEvents lblLong As Renriren.Controls.Label
    Friend WithEvents lblShort As Renriren.Controls.Label
    Friend WithEvents nudShort1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudShort2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudShort3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudShort4 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudShort5 As Renriren.Controls.NumericUpDown
    Friend WithEvents lblTWA As Renriren.Controls.Label
    Friend WithEvents lblTwoDirection As Renriren.Controls.Label
    Friend WithEvents cmbTwoDir1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbTwoDir2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbTwoDir3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbTwoDir4 As Renriren.Controls.ComboBox
    Friend WithEvents cmbTwoDir5 As Renriren.Controls.ComboBox
    Friend WithEvents lblTwoLevel As Renriren.Controls.Label
    Friend WithEvents nudTwo1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudTwo2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudTwo4 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudTwo3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudTwo5 As Renriren.Controls.NumericUpDown
    Friend WithEvents lblTwo As Renriren.Controls.Label
    Friend WithEvents lblOneLatching As Renriren.Controls.Label
    Friend WithEvents cmbOneLatch1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneLatch2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneLatch3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneLatch4 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneLatch5 As Renriren.Controls.ComboBox
    Friend WithEvents lblOneDirection As Renriren.Controls.Label
    Friend WithEvents cmbOneDir1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneDir2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneDir3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneDir4 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneDir5 As Renriren.Controls.ComboBox

    Friend WithEvents bgwWrite As System.ComponentModel.BackgroundWorker
End Class
