<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confGasProPosSafety
    Inherits Renriren.Controls.ConfigSection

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
        Me.tlpConfig2 = New Renriren.Controls.TableLayoutPanel()
        Me.cmbDefault = New Renriren.Controls.ComboBox()
        Me.lblDefault = New Renriren.Controls.Label()
        Me.lblAlarm1 = New Renriren.Controls.Label()
        Me.lblAlarm = New Renriren.Controls.Label()
        Me.lblLTWA = New Renriren.Controls.Label()
        Me.lblSTWA = New Renriren.Controls.Label()
        Me.lblAlarm2 = New Renriren.Controls.Label()
        Me.cmbAlarmActive = New Renriren.Controls.ComboBox()
        Me.cmbLTWA = New Renriren.Controls.ComboBox()
        Me.cmbAlarm2 = New Renriren.Controls.ComboBox()
        Me.cmbSTWA = New Renriren.Controls.ComboBox()
        Me.cmbAlarm1 = New Renriren.Controls.ComboBox()
        Me.tlpConfig1 = New Renriren.Controls.TableLayoutPanel()
        Me.cmbCalDue = New Renriren.Controls.ComboBox()
        Me.cmbBattery = New Renriren.Controls.ComboBox()
        Me.cmbOverrange = New Renriren.Controls.ComboBox()
        Me.cmbBumpDue = New Renriren.Controls.ComboBox()
        Me.lblCalDue = New Renriren.Controls.Label()
        Me.lblFault = New Renriren.Controls.Label()
        Me.lblBattery = New Renriren.Controls.Label()
        Me.lblOverrange = New Renriren.Controls.Label()
        Me.lblBumpDue = New Renriren.Controls.Label()
        Me.cmbFault = New Renriren.Controls.ComboBox()
        Me.tlpConfig2.SuspendLayout()
        Me.tlpConfig1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpConfig2
        '
        Me.tlpConfig2.AutoSize = True
        Me.tlpConfig2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig2.ColumnCount = 2
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig2.Controls.Add(Me.cmbDefault, 1, 5)
        Me.tlpConfig2.Controls.Add(Me.lblDefault, 0, 5)
        Me.tlpConfig2.Controls.Add(Me.lblAlarm1, 0, 0)
        Me.tlpConfig2.Controls.Add(Me.lblAlarm, 0, 4)
        Me.tlpConfig2.Controls.Add(Me.lblLTWA, 0, 3)
        Me.tlpConfig2.Controls.Add(Me.lblSTWA, 0, 2)
        Me.tlpConfig2.Controls.Add(Me.lblAlarm2, 0, 1)
        Me.tlpConfig2.Controls.Add(Me.cmbAlarmActive, 1, 4)
        Me.tlpConfig2.Controls.Add(Me.cmbLTWA, 1, 3)
        Me.tlpConfig2.Controls.Add(Me.cmbAlarm2, 1, 1)
        Me.tlpConfig2.Controls.Add(Me.cmbSTWA, 1, 2)
        Me.tlpConfig2.Controls.Add(Me.cmbAlarm1, 1, 0)
        Me.tlpConfig2.Location = New System.Drawing.Point(160, 155)
        Me.tlpConfig2.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig2.Name = "tlpConfig2"
        Me.tlpConfig2.RowCount = 6
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.Size = New System.Drawing.Size(350, 165)
        Me.tlpConfig2.TabIndex = 1
        '
        'cmbDefault
        '
        Me.cmbDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbDefault.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDefault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDefault.FormattingEnabled = True
        Me.cmbDefault.IsChanged = False
        Me.cmbDefault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbDefault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbDefault.Location = New System.Drawing.Point(203, 141)
        Me.cmbDefault.Name = "cmbDefault"
        Me.cmbDefault.Size = New System.Drawing.Size(144, 24)
        Me.cmbDefault.TabIndex = 17
        Me.cmbDefault.TextInputIsAllowed = False
        '
        'lblDefault
        '
        Me.lblDefault.AutoSize = True
        Me.lblDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDefault.Identifier = "Default"
        Me.lblDefault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblDefault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblDefault.Location = New System.Drawing.Point(3, 138)
        Me.lblDefault.Name = "lblDefault"
        Me.lblDefault.OverrideColor = True
        Me.lblDefault.Prefix = Nothing
        Me.lblDefault.Size = New System.Drawing.Size(194, 27)
        Me.lblDefault.Suffix = Nothing
        Me.lblDefault.TabIndex = 16
        Me.lblDefault.Text = "Default"
        Me.lblDefault.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarm1
        '
        Me.lblAlarm1.AutoSize = True
        Me.lblAlarm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarm1.Identifier = "AlarmOneCleared"
        Me.lblAlarm1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarm1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblAlarm1.Location = New System.Drawing.Point(3, 0)
        Me.lblAlarm1.Name = "lblAlarm1"
        Me.lblAlarm1.OverrideColor = True
        Me.lblAlarm1.Prefix = Nothing
        Me.lblAlarm1.Size = New System.Drawing.Size(194, 30)
        Me.lblAlarm1.Suffix = Nothing
        Me.lblAlarm1.TabIndex = 5
        Me.lblAlarm1.Text = "Alarm 1 Cleared"
        Me.lblAlarm1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarm
        '
        Me.lblAlarm.AutoSize = True
        Me.lblAlarm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarm.Identifier = "AlarmActive"
        Me.lblAlarm.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarm.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblAlarm.Location = New System.Drawing.Point(3, 111)
        Me.lblAlarm.Name = "lblAlarm"
        Me.lblAlarm.OverrideColor = True
        Me.lblAlarm.Prefix = Nothing
        Me.lblAlarm.Size = New System.Drawing.Size(194, 27)
        Me.lblAlarm.Suffix = Nothing
        Me.lblAlarm.TabIndex = 9
        Me.lblAlarm.Text = "Alarm Active"
        Me.lblAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLTWA
        '
        Me.lblLTWA.AutoSize = True
        Me.lblLTWA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLTWA.Identifier = "LTWAOccurred"
        Me.lblLTWA.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblLTWA.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblLTWA.Location = New System.Drawing.Point(3, 84)
        Me.lblLTWA.Name = "lblLTWA"
        Me.lblLTWA.OverrideColor = True
        Me.lblLTWA.Prefix = Nothing
        Me.lblLTWA.Size = New System.Drawing.Size(194, 27)
        Me.lblLTWA.Suffix = Nothing
        Me.lblLTWA.TabIndex = 8
        Me.lblLTWA.Text = "LTWA Occurred"
        Me.lblLTWA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSTWA
        '
        Me.lblSTWA.AutoSize = True
        Me.lblSTWA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSTWA.Identifier = "STWAOccurred"
        Me.lblSTWA.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblSTWA.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblSTWA.Location = New System.Drawing.Point(3, 57)
        Me.lblSTWA.Name = "lblSTWA"
        Me.lblSTWA.OverrideColor = True
        Me.lblSTWA.Prefix = Nothing
        Me.lblSTWA.Size = New System.Drawing.Size(194, 27)
        Me.lblSTWA.Suffix = Nothing
        Me.lblSTWA.TabIndex = 7
        Me.lblSTWA.Text = "STWA Occurred"
        Me.lblSTWA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarm2
        '
        Me.lblAlarm2.AutoSize = True
        Me.lblAlarm2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarm2.Identifier = "AlarmTwoCleared"
        Me.lblAlarm2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarm2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblAlarm2.Location = New System.Drawing.Point(3, 30)
        Me.lblAlarm2.Name = "lblAlarm2"
        Me.lblAlarm2.OverrideColor = True
        Me.lblAlarm2.Prefix = Nothing
        Me.lblAlarm2.Size = New System.Drawing.Size(194, 27)
        Me.lblAlarm2.Suffix = Nothing
        Me.lblAlarm2.TabIndex = 6
        Me.lblAlarm2.Text = "Alarm 2 Cleared"
        Me.lblAlarm2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbAlarmActive
        '
        Me.cmbAlarmActive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarmActive.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmActive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmActive.FormattingEnabled = True
        Me.cmbAlarmActive.IsChanged = False
        Me.cmbAlarmActive.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarmActive.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbAlarmActive.Location = New System.Drawing.Point(203, 114)
        Me.cmbAlarmActive.Name = "cmbAlarmActive"
        Me.cmbAlarmActive.Size = New System.Drawing.Size(144, 24)
        Me.cmbAlarmActive.TabIndex = 11
        Me.cmbAlarmActive.TextInputIsAllowed = False
        '
        'cmbLTWA
        '
        Me.cmbLTWA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbLTWA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLTWA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLTWA.FormattingEnabled = True
        Me.cmbLTWA.IsChanged = False
        Me.cmbLTWA.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbLTWA.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbLTWA.Location = New System.Drawing.Point(203, 87)
        Me.cmbLTWA.Name = "cmbLTWA"
        Me.cmbLTWA.Size = New System.Drawing.Size(144, 24)
        Me.cmbLTWA.TabIndex = 12
        Me.cmbLTWA.TextInputIsAllowed = False
        '
        'cmbAlarm2
        '
        Me.cmbAlarm2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarm2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarm2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarm2.FormattingEnabled = True
        Me.cmbAlarm2.IsChanged = False
        Me.cmbAlarm2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarm2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbAlarm2.Location = New System.Drawing.Point(203, 33)
        Me.cmbAlarm2.Name = "cmbAlarm2"
        Me.cmbAlarm2.Size = New System.Drawing.Size(144, 24)
        Me.cmbAlarm2.TabIndex = 13
        Me.cmbAlarm2.TextInputIsAllowed = False
        '
        'cmbSTWA
        '
        Me.cmbSTWA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbSTWA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSTWA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSTWA.FormattingEnabled = True
        Me.cmbSTWA.IsChanged = False
        Me.cmbSTWA.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbSTWA.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbSTWA.Location = New System.Drawing.Point(203, 60)
        Me.cmbSTWA.Name = "cmbSTWA"
        Me.cmbSTWA.Size = New System.Drawing.Size(144, 24)
        Me.cmbSTWA.TabIndex = 14
        Me.cmbSTWA.TextInputIsAllowed = False
        '
        'cmbAlarm1
        '
        Me.cmbAlarm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarm1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarm1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarm1.FormattingEnabled = True
        Me.cmbAlarm1.IsChanged = False
        Me.cmbAlarm1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarm1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbAlarm1.Location = New System.Drawing.Point(203, 3)
        Me.cmbAlarm1.Name = "cmbAlarm1"
        Me.cmbAlarm1.Size = New System.Drawing.Size(144, 24)
        Me.cmbAlarm1.TabIndex = 15
        Me.cmbAlarm1.TextInputIsAllowed = False
        '
        'tlpConfig1
        '
        Me.tlpConfig1.AutoSize = True
        Me.tlpConfig1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig1.ColumnCount = 2
        Me.tlpConfig1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig1.Controls.Add(Me.cmbCalDue, 1, 0)
        Me.tlpConfig1.Controls.Add(Me.cmbBattery, 1, 3)
        Me.tlpConfig1.Controls.Add(Me.cmbOverrange, 1, 2)
        Me.tlpConfig1.Controls.Add(Me.cmbBumpDue, 1, 1)
        Me.tlpConfig1.Controls.Add(Me.lblCalDue, 0, 0)
        Me.tlpConfig1.Controls.Add(Me.lblFault, 0, 4)
        Me.tlpConfig1.Controls.Add(Me.lblBattery, 0, 3)
        Me.tlpConfig1.Controls.Add(Me.lblOverrange, 0, 2)
        Me.tlpConfig1.Controls.Add(Me.lblBumpDue, 0, 1)
        Me.tlpConfig1.Controls.Add(Me.cmbFault, 1, 4)
        Me.tlpConfig1.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig1.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig1.Name = "tlpConfig1"
        Me.tlpConfig1.RowCount = 5
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.Size = New System.Drawing.Size(350, 138)
        Me.tlpConfig1.TabIndex = 2
        '
        'cmbCalDue
        '
        Me.cmbCalDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCalDue.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbCalDue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCalDue.FormattingEnabled = True
        Me.cmbCalDue.IsChanged = False
        Me.cmbCalDue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbCalDue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbCalDue.Location = New System.Drawing.Point(203, 3)
        Me.cmbCalDue.Name = "cmbCalDue"
        Me.cmbCalDue.Size = New System.Drawing.Size(144, 24)
        Me.cmbCalDue.TabIndex = 10
        Me.cmbCalDue.TextInputIsAllowed = False
        '
        'cmbBattery
        '
        Me.cmbBattery.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbBattery.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBattery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBattery.FormattingEnabled = True
        Me.cmbBattery.IsChanged = False
        Me.cmbBattery.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbBattery.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbBattery.Location = New System.Drawing.Point(203, 87)
        Me.cmbBattery.Name = "cmbBattery"
        Me.cmbBattery.Size = New System.Drawing.Size(144, 24)
        Me.cmbBattery.TabIndex = 9
        Me.cmbBattery.TextInputIsAllowed = False
        '
        'cmbOverrange
        '
        Me.cmbOverrange.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbOverrange.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOverrange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOverrange.FormattingEnabled = True
        Me.cmbOverrange.IsChanged = False
        Me.cmbOverrange.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbOverrange.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbOverrange.Location = New System.Drawing.Point(203, 60)
        Me.cmbOverrange.Name = "cmbOverrange"
        Me.cmbOverrange.Size = New System.Drawing.Size(144, 24)
        Me.cmbOverrange.TabIndex = 8
        Me.cmbOverrange.TextInputIsAllowed = False
        '
        'cmbBumpDue
        '
        Me.cmbBumpDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbBumpDue.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBumpDue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBumpDue.FormattingEnabled = True
        Me.cmbBumpDue.IsChanged = False
        Me.cmbBumpDue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbBumpDue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbBumpDue.Location = New System.Drawing.Point(203, 33)
        Me.cmbBumpDue.Name = "cmbBumpDue"
        Me.cmbBumpDue.Size = New System.Drawing.Size(144, 24)
        Me.cmbBumpDue.TabIndex = 7
        Me.cmbBumpDue.TextInputIsAllowed = False
        '
        'lblCalDue
        '
        Me.lblCalDue.AutoSize = True
        Me.lblCalDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCalDue.Identifier = "Cal_due"
        Me.lblCalDue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblCalDue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblCalDue.Location = New System.Drawing.Point(3, 0)
        Me.lblCalDue.Name = "lblCalDue"
        Me.lblCalDue.OverrideColor = True
        Me.lblCalDue.Prefix = Nothing
        Me.lblCalDue.Size = New System.Drawing.Size(194, 30)
        Me.lblCalDue.Suffix = Nothing
        Me.lblCalDue.TabIndex = 0
        Me.lblCalDue.Text = "Cal Due"
        Me.lblCalDue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFault
        '
        Me.lblFault.AutoSize = True
        Me.lblFault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFault.Identifier = "FaultPresent"
        Me.lblFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblFault.Location = New System.Drawing.Point(3, 111)
        Me.lblFault.Name = "lblFault"
        Me.lblFault.OverrideColor = True
        Me.lblFault.Prefix = Nothing
        Me.lblFault.Size = New System.Drawing.Size(194, 27)
        Me.lblFault.Suffix = Nothing
        Me.lblFault.TabIndex = 4
        Me.lblFault.Text = "Fault Present"
        Me.lblFault.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBattery
        '
        Me.lblBattery.AutoSize = True
        Me.lblBattery.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBattery.Identifier = "BatteryLow"
        Me.lblBattery.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblBattery.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblBattery.Location = New System.Drawing.Point(3, 84)
        Me.lblBattery.Name = "lblBattery"
        Me.lblBattery.OverrideColor = True
        Me.lblBattery.Prefix = Nothing
        Me.lblBattery.Size = New System.Drawing.Size(194, 27)
        Me.lblBattery.Suffix = Nothing
        Me.lblBattery.TabIndex = 3
        Me.lblBattery.Text = "Battery Low"
        Me.lblBattery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOverrange
        '
        Me.lblOverrange.AutoSize = True
        Me.lblOverrange.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOverrange.Identifier = "OverRange"
        Me.lblOverrange.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblOverrange.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblOverrange.Location = New System.Drawing.Point(3, 57)
        Me.lblOverrange.Name = "lblOverrange"
        Me.lblOverrange.OverrideColor = True
        Me.lblOverrange.Prefix = Nothing
        Me.lblOverrange.Size = New System.Drawing.Size(194, 27)
        Me.lblOverrange.Suffix = Nothing
        Me.lblOverrange.TabIndex = 2
        Me.lblOverrange.Text = "Overrange"
        Me.lblOverrange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBumpDue
        '
        Me.lblBumpDue.AutoSize = True
        Me.lblBumpDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBumpDue.Identifier = "BumpDue"
        Me.lblBumpDue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblBumpDue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblBumpDue.Location = New System.Drawing.Point(3, 30)
        Me.lblBumpDue.Name = "lblBumpDue"
        Me.lblBumpDue.OverrideColor = True
        Me.lblBumpDue.Prefix = Nothing
        Me.lblBumpDue.Size = New System.Drawing.Size(194, 27)
        Me.lblBumpDue.Suffix = Nothing
        Me.lblBumpDue.TabIndex = 1
        Me.lblBumpDue.Text = "Bump Due"
        Me.lblBumpDue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbFault
        '
        Me.cmbFault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbFault.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbFault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFault.FormattingEnabled = True
        Me.cmbFault.IsChanged = False
        Me.cmbFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbFault.Location = New System.Drawing.Point(203, 114)
        Me.cmbFault.Name = "cmbFault"
        Me.cmbFault.Size = New System.Drawing.Size(144, 24)
        Me.cmbFault.TabIndex = 6
        Me.cmbFault.TextInputIsAllowed = False
        '
        'confGasProPosSafety
        '
        Me.Controls.Add(Me.tlpConfig1)
        Me.Controls.Add(Me.tlpConfig2)
        Me.Identifier = "PositiveSafetyTriggers"
        Me.Name = "confGasProPosSafety"
        Me.Size = New System.Drawing.Size(778, 349)
        Me.tlpConfig2.ResumeLayout(False)
        Me.tlpConfig2.PerformLayout()
        Me.tlpConfig1.ResumeLayout(False)
        Me.tlpConfig1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpConfig2 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblAlarm1 As Renriren.Controls.Label
    Friend WithEvents lblAlarm As Renriren.Controls.Label
    Friend WithEvents lblLTWA As Renriren.Controls.Label
    Friend WithEvents lblSTWA As Renriren.Controls.Label
    Friend WithEvents lblAlarm2 As Renriren.Controls.Label
    Friend WithEvents tlpConfig1 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblCalDue As Renriren.Controls.Label
    Friend WithEvents lblFault As Renriren.Controls.Label
    Friend WithEvents lblBattery As Renriren.Controls.Label
    Friend WithEvents lblOverrange As Renriren.Controls.Label
    Friend WithEvents lblBumpDue As Renriren.Controls.Label
    Friend WithEvents cmbAlarmActive As Renriren.Controls.ComboBox
    Friend WithEvents cmbLTWA As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarm2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbSTWA As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarm1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbCalDue As Renriren.Controls.ComboBox
    Friend WithEvents cmbBattery As Renriren.Controls.ComboBox
    Friend WithEvents cmbOverrange As Renriren.Controls.ComboBox
    Friend WithEvents cmbBumpDue As Renriren.Controls.ComboBox
    Friend WithEvents cmbFault As Renriren.Controls.ComboBox
    Friend WithEvents cmbDefault As Renriren.Controls.ComboBox
    Friend WithEvents lblDefault As Renriren.Controls.Label
End Class
