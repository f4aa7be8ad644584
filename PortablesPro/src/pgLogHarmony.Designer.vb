<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pgLogHarmony
    Inherits Crowcon.Controls.Page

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
        Me.bgwRead = New System.ComponentModel.BackgroundWorker()
        Me.bgwDataRead = New System.ComponentModel.BackgroundWorker()
        Me.tlpLogging = New Crowcon.Controls.TableLayoutPanel()
        Me.grpEvents = New Crowcon.Controls.GroupBox()
        Me.tlpEvent = New Crowcon.Controls.TableLayoutPanel()
        Me.btnEvtRead = New Crowcon.Controls.Button()
        Me.btnEvtClear = New Crowcon.Controls.Button()
        Me.tlpEventProg = New Crowcon.Controls.TableLayoutPanel()
        Me.lblEventStatus = New Crowcon.Controls.Label()
        Me.lblStatus = New Crowcon.Controls.Label()
        Me.prgEvents = New Crowcon.Controls.ProgressBar()
        Me.lblProgEvents = New Crowcon.Controls.Label()
        Me.grpGasData = New Crowcon.Controls.GroupBox()
        Me.tlpGas = New Crowcon.Controls.TableLayoutPanel()
        Me.tlpDataProg = New Crowcon.Controls.TableLayoutPanel()
        Me.lblDataStatus = New Crowcon.Controls.Label()
        Me.lblStatus2 = New Crowcon.Controls.Label()
        Me.prgData = New Crowcon.Controls.ProgressBar()
        Me.lblProgData = New Crowcon.Controls.Label()
        Me.btnGasRead = New Crowcon.Controls.Button()
        Me.btnGasClear = New Crowcon.Controls.Button()
        Me.lvwReports = New Crowcon.Controls.ListViewEx()
        Me.bgwEventDB = New System.ComponentModel.BackgroundWorker()
        Me.bgwClear = New System.ComponentModel.BackgroundWorker()
        Me.tlpLogging.SuspendLayout()
        Me.grpEvents.SuspendLayout()
        Me.tlpEvent.SuspendLayout()
        Me.tlpEventProg.SuspendLayout()
        Me.grpGasData.SuspendLayout()
        Me.tlpGas.SuspendLayout()
        Me.tlpDataProg.SuspendLayout()
        Me.SuspendLayout()
        '
        'bgwRead
        '
        Me.bgwRead.WorkerReportsProgress = True
        '
        'bgwDataRead
        '
        Me.bgwDataRead.WorkerReportsProgress = True
        '
        'tlpLogging
        '
        Me.tlpLogging.ColumnCount = 1
        Me.tlpLogging.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpLogging.Controls.Add(Me.grpEvents, 0, 0)
        Me.tlpLogging.Controls.Add(Me.grpGasData, 0, 1)
        Me.tlpLogging.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpLogging.Location = New System.Drawing.Point(0, 0)
        Me.tlpLogging.Name = "tlpLogging"
        Me.tlpLogging.RowCount = 3
        Me.tlpLogging.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLogging.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLogging.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpLogging.Size = New System.Drawing.Size(243, 562)
        Me.tlpLogging.TabIndex = 7
        '
        'grpEvents
        '
        Me.grpEvents.AutoSize = True
        Me.grpEvents.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpEvents.Collapsable = False
        Me.grpEvents.Collapsed = False
        Me.grpEvents.Controls.Add(Me.tlpEvent)
        Me.grpEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEvents.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.grpEvents.Identifier = Nothing
        Me.grpEvents.ListStyle = False
        Me.grpEvents.Location = New System.Drawing.Point(3, 3)
        Me.grpEvents.Name = "grpEvents"
        Me.grpEvents.Padding = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.grpEvents.Prefix = Nothing
        Me.grpEvents.Size = New System.Drawing.Size(237, 93)
        Me.grpEvents.Suffix = Nothing
        Me.grpEvents.TabIndex = 0
        Me.grpEvents.TabStop = False
        Me.grpEvents.Text = "Events"
        '
        'tlpEvent
        '
        Me.tlpEvent.AutoSize = True
        Me.tlpEvent.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpEvent.ColumnCount = 2
        Me.tlpEvent.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpEvent.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpEvent.Controls.Add(Me.btnEvtRead, 0, 0)
        Me.tlpEvent.Controls.Add(Me.btnEvtClear, 1, 0)
        Me.tlpEvent.Controls.Add(Me.tlpEventProg, 0, 1)
        Me.tlpEvent.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlpEvent.Location = New System.Drawing.Point(3, 22)
        Me.tlpEvent.Name = "tlpEvent"
        Me.tlpEvent.RowCount = 2
        Me.tlpEvent.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEvent.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEvent.Size = New System.Drawing.Size(231, 67)
        Me.tlpEvent.TabIndex = 5
        '
        'btnEvtRead
        '
        Me.btnEvtRead.AutosizeWidthOnText = False
        Me.btnEvtRead.BackColor = System.Drawing.Color.Transparent
        Me.btnEvtRead.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEvtRead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEvtRead.Flash = False
        Me.btnEvtRead.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnEvtRead.Identifier = "Read"
        Me.btnEvtRead.Image = Nothing
        Me.btnEvtRead.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.btnEvtRead.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unset
        Me.btnEvtRead.Location = New System.Drawing.Point(3, 3)
        Me.btnEvtRead.MenuStyle = False
        Me.btnEvtRead.MinimumAutosizeWidth = 20
        Me.btnEvtRead.Name = "btnEvtRead"
        Me.btnEvtRead.PadAutosizeWidth = 5
        Me.btnEvtRead.Prefix = Nothing
        Me.btnEvtRead.Selected = False
        Me.btnEvtRead.Size = New System.Drawing.Size(109, 23)
        Me.btnEvtRead.Suffix = Nothing
        Me.btnEvtRead.TabIndex = 5
        Me.btnEvtRead.Text = "Read"
        Me.btnEvtRead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnEvtClear
        '
        Me.btnEvtClear.AutosizeWidthOnText = False
        Me.btnEvtClear.BackColor = System.Drawing.Color.Transparent
        Me.btnEvtClear.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEvtClear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEvtClear.Flash = False
        Me.btnEvtClear.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnEvtClear.Identifier = "Clear"
        Me.btnEvtClear.Image = Nothing
        Me.btnEvtClear.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.btnEvtClear.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Legionnaires
        Me.btnEvtClear.Location = New System.Drawing.Point(118, 3)
        Me.btnEvtClear.MenuStyle = False
        Me.btnEvtClear.MinimumAutosizeWidth = 20
        Me.btnEvtClear.Name = "btnEvtClear"
        Me.btnEvtClear.PadAutosizeWidth = 5
        Me.btnEvtClear.Prefix = Nothing
        Me.btnEvtClear.Selected = False
        Me.btnEvtClear.Size = New System.Drawing.Size(110, 23)
        Me.btnEvtClear.Suffix = Nothing
        Me.btnEvtClear.TabIndex = 7
        Me.btnEvtClear.Text = "Clear"
        Me.btnEvtClear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpEventProg
        '
        Me.tlpEventProg.AutoSize = True
        Me.tlpEventProg.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpEventProg.ColumnCount = 2
        Me.tlpEvent.SetColumnSpan(Me.tlpEventProg, 2)
        Me.tlpEventProg.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpEventProg.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpEventProg.Controls.Add(Me.lblEventStatus, 1, 0)
        Me.tlpEventProg.Controls.Add(Me.lblStatus, 0, 0)
        Me.tlpEventProg.Controls.Add(Me.prgEvents, 1, 1)
        Me.tlpEventProg.Controls.Add(Me.lblProgEvents, 0, 1)
        Me.tlpEventProg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpEventProg.Location = New System.Drawing.Point(0, 32)
        Me.tlpEventProg.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.tlpEventProg.Name = "tlpEventProg"
        Me.tlpEventProg.RowCount = 2
        Me.tlpEventProg.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEventProg.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEventProg.Size = New System.Drawing.Size(231, 35)
        Me.tlpEventProg.TabIndex = 8
        '
        'lblEventStatus
        '
        Me.lblEventStatus.AutoSize = True
        Me.lblEventStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEventStatus.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblEventStatus.Identifier = ""
        Me.lblEventStatus.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblEventStatus.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unset
        Me.lblEventStatus.Location = New System.Drawing.Point(61, 0)
        Me.lblEventStatus.Name = "lblEventStatus"
        Me.lblEventStatus.OverrideColor = True
        Me.lblEventStatus.Prefix = Nothing
        Me.lblEventStatus.Size = New System.Drawing.Size(167, 15)
        Me.lblEventStatus.Suffix = Nothing
        Me.lblEventStatus.TabIndex = 3
        Me.lblEventStatus.Text = "[Value]"
        Me.lblEventStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStatus.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblStatus.Identifier = "Status"
        Me.lblStatus.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblStatus.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unset
        Me.lblStatus.Location = New System.Drawing.Point(3, 0)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.OverrideColor = True
        Me.lblStatus.Prefix = Nothing
        Me.lblStatus.Size = New System.Drawing.Size(52, 15)
        Me.lblStatus.Suffix = Nothing
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.Text = "Status"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'prgEvents
        '
        Me.prgEvents.BackColor = System.Drawing.Color.Transparent
        Me.prgEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prgEvents.HasBorder = False
        Me.prgEvents.Identifier = Nothing
        Me.prgEvents.Location = New System.Drawing.Point(61, 18)
        Me.prgEvents.Max = 100
        Me.prgEvents.Mode = Crowcon.Controls.ProgressBar.ProgressBarMode.Percentage
        Me.prgEvents.Name = "prgEvents"
        Me.prgEvents.Prefix = Nothing
        Me.prgEvents.Size = New System.Drawing.Size(167, 14)
        Me.prgEvents.Suffix = Nothing
        Me.prgEvents.TabIndex = 1
        Me.prgEvents.Value = 0
        '
        'lblProgEvents
        '
        Me.lblProgEvents.AutoSize = True
        Me.lblProgEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProgEvents.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblProgEvents.Identifier = "Progress"
        Me.lblProgEvents.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblProgEvents.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unset
        Me.lblProgEvents.Location = New System.Drawing.Point(3, 15)
        Me.lblProgEvents.Name = "lblProgEvents"
        Me.lblProgEvents.OverrideColor = True
        Me.lblProgEvents.Prefix = Nothing
        Me.lblProgEvents.Size = New System.Drawing.Size(52, 20)
        Me.lblProgEvents.Suffix = Nothing
        Me.lblProgEvents.TabIndex = 0
        Me.lblProgEvents.Text = "Progress"
        Me.lblProgEvents.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpGasData
        '
        Me.grpGasData.AutoSize = True
        Me.grpGasData.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpGasData.Collapsable = False
        Me.grpGasData.Collapsed = False
        Me.grpGasData.Controls.Add(Me.tlpGas)
        Me.grpGasData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpGasData.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.grpGasData.Identifier = "GasData"
        Me.grpGasData.ListStyle = False
        Me.grpGasData.Location = New System.Drawing.Point(3, 102)
        Me.grpGasData.Name = "grpGasData"
        Me.grpGasData.Padding = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.grpGasData.Prefix = Nothing
        Me.grpGasData.Size = New System.Drawing.Size(237, 463)
        Me.grpGasData.Suffix = Nothing
        Me.grpGasData.TabIndex = 1
        Me.grpGasData.TabStop = False
        Me.grpGasData.Text = "Gas Data"
        '
        'tlpGas
        '
        Me.tlpGas.AutoSize = True
        Me.tlpGas.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpGas.ColumnCount = 2
        Me.tlpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpGas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpGas.Controls.Add(Me.tlpDataProg, 0, 1)
        Me.tlpGas.Controls.Add(Me.btnGasRead, 0, 0)
        Me.tlpGas.Controls.Add(Me.btnGasClear, 1, 0)
        Me.tlpGas.Controls.Add(Me.lvwReports, 0, 2)
        Me.tlpGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGas.Location = New System.Drawing.Point(3, 22)
        Me.tlpGas.Name = "tlpGas"
        Me.tlpGas.RowCount = 3
        Me.tlpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGas.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGas.Size = New System.Drawing.Size(231, 437)
        Me.tlpGas.TabIndex = 5
        '
        'tlpDataProg
        '
        Me.tlpDataProg.AutoSize = True
        Me.tlpDataProg.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpDataProg.ColumnCount = 2
        Me.tlpGas.SetColumnSpan(Me.tlpDataProg, 2)
        Me.tlpDataProg.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpDataProg.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpDataProg.Controls.Add(Me.lblDataStatus, 1, 0)
        Me.tlpDataProg.Controls.Add(Me.lblStatus2, 0, 0)
        Me.tlpDataProg.Controls.Add(Me.prgData, 1, 1)
        Me.tlpDataProg.Controls.Add(Me.lblProgData, 0, 1)
        Me.tlpDataProg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpDataProg.Location = New System.Drawing.Point(0, 32)
        Me.tlpDataProg.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.tlpDataProg.Name = "tlpDataProg"
        Me.tlpDataProg.RowCount = 2
        Me.tlpDataProg.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDataProg.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDataProg.Size = New System.Drawing.Size(231, 35)
        Me.tlpDataProg.TabIndex = 9
        '
        'lblDataStatus
        '
        Me.lblDataStatus.AutoSize = True
        Me.lblDataStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDataStatus.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblDataStatus.Identifier = ""
        Me.lblDataStatus.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblDataStatus.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unset
        Me.lblDataStatus.Location = New System.Drawing.Point(61, 0)
        Me.lblDataStatus.Name = "lblDataStatus"
        Me.lblDataStatus.OverrideColor = True
        Me.lblDataStatus.Prefix = Nothing
        Me.lblDataStatus.Size = New System.Drawing.Size(167, 15)
        Me.lblDataStatus.Suffix = Nothing
        Me.lblDataStatus.TabIndex = 3
        Me.lblDataStatus.Text = "[Value]"
        Me.lblDataStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatus2
        '
        Me.lblStatus2.AutoSize = True
        Me.lblStatus2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStatus2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblStatus2.Identifier = "Status"
        Me.lblStatus2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblStatus2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unset
        Me.lblStatus2.Location = New System.Drawing.Point(3, 0)
        Me.lblStatus2.Name = "lblStatus2"
        Me.lblStatus2.OverrideColor = True
        Me.lblStatus2.Prefix = Nothing
        Me.lblStatus2.Size = New System.Drawing.Size(52, 15)
        Me.lblStatus2.Suffix = Nothing
        Me.lblStatus2.TabIndex = 2
        Me.lblStatus2.Text = "Status"
        Me.lblStatus2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'prgData
        '
        Me.prgData.BackColor = System.Drawing.Color.Transparent
        Me.prgData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prgData.HasBorder = False
        Me.prgData.Identifier = Nothing
        Me.prgData.Location = New System.Drawing.Point(61, 18)
        Me.prgData.Max = 100
        Me.prgData.Mode = Crowcon.Controls.ProgressBar.ProgressBarMode.Percentage
        Me.prgData.Name = "prgData"
        Me.prgData.Prefix = Nothing
        Me.prgData.Size = New System.Drawing.Size(167, 14)
        Me.prgData.Suffix = Nothing
        Me.prgData.TabIndex = 1
        Me.prgData.Value = 0
        '
        'lblProgData
        '
        Me.lblProgData.AutoSize = True
        Me.lblProgData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProgData.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblProgData.Identifier = "Progress"
        Me.lblProgData.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblProgData.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unset
        Me.lblProgData.Location = New System.Drawing.Point(3, 15)
        Me.lblProgData.Name = "lblProgData"
        Me.lblProgData.OverrideColor = True
        Me.lblProgData.Prefix = Nothing
        Me.lblProgData.Size = New System.Drawing.Size(52, 20)
        Me.lblProgData.Suffix = Nothing
        Me.lblProgData.TabIndex = 0
        Me.lblProgData.Text = "Progress"
        Me.lblProgData.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnGasRead
        '
        Me.btnGasRead.AutosizeWidthOnText = False
        Me.btnGasRead.BackColor = System.Drawing.Color.Transparent
        Me.btnGasRead.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGasRead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGasRead.Flash = False
        Me.btnGasRead.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnGasRead.Identifier = "Read"
        Me.btnGasRead.Image = Nothing
        Me.btnGasRead.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.btnGasRead.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unset
        Me.btnGasRead.Location = New System.Drawing.Point(3, 3)
        Me.btnGasRead.MenuStyle = False
        Me.btnGasRead.MinimumAutosizeWidth = 20
        Me.btnGasRead.Name = "btnGasRead"
        Me.btnGasRead.PadAutosizeWidth = 5
        Me.btnGasRead.Prefix = Nothing
        Me.btnGasRead.Selected = False
        Me.btnGasRead.Size = New System.Drawing.Size(109, 23)
        Me.btnGasRead.Suffix = Nothing
        Me.btnGasRead.TabIndex = 5
        Me.btnGasRead.Text = "Read"
        Me.btnGasRead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnGasClear
        '
        Me.btnGasClear.AutosizeWidthOnText = False
        Me.btnGasClear.BackColor = System.Drawing.Color.Transparent
        Me.btnGasClear.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGasClear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGasClear.Flash = False
        Me.btnGasClear.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnGasClear.Identifier = "Clear"
        Me.btnGasClear.Image = Nothing
        Me.btnGasClear.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.btnGasClear.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Legionnaires
        Me.btnGasClear.Location = New System.Drawing.Point(118, 3)
        Me.btnGasClear.MenuStyle = False
        Me.btnGasClear.MinimumAutosizeWidth = 20
        Me.btnGasClear.Name = "btnGasClear"
        Me.btnGasClear.PadAutosizeWidth = 5
        Me.btnGasClear.Prefix = Nothing
        Me.btnGasClear.Selected = False
        Me.btnGasClear.Size = New System.Drawing.Size(110, 23)
        Me.btnGasClear.Suffix = Nothing
        Me.btnGasClear.TabIndex = 7
        Me.btnGasClear.Text = "Clear"
        Me.btnGasClear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvwReports
        '
        Me.lvwReports.AllowHeaderClick = True
        Me.lvwReports.AllowSelection = True
        Me.lvwReports.AutoSize = True
        Me.lvwReports.AutosizeColumns = True
        Me.lvwReports.BlockSize = New System.Drawing.Size(100, 40)
        Me.lvwReports.CheckBoxes = False
        Me.tlpGas.SetColumnSpan(Me.lvwReports, 2)
        Me.lvwReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwReports.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lvwReports.Location = New System.Drawing.Point(3, 71)
        Me.lvwReports.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lvwReports.Mode = Crowcon.Controls.ListViewEx.ListMode.Detail
        Me.lvwReports.Name = "lvwReports"
        Me.lvwReports.SelectedItem = Nothing
        Me.lvwReports.Size = New System.Drawing.Size(225, 362)
        Me.lvwReports.TabIndex = 1
        Me.lvwReports.UseColumns = True
        Me.lvwReports.UseGroups = False
        '
        'bgwEventDB
        '
        Me.bgwEventDB.WorkerReportsProgress = True
        '
        'pgLogHarmony
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpLogging)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Name = "pgLogHarmony"
        Me.Size = New System.Drawing.Size(243, 562)
        Me.tlpLogging.ResumeLayout(False)
        Me.tlpLogging.PerformLayout()
        Me.grpEvents.ResumeLayout(False)
        Me.grpEvents.PerformLayout()
        Me.tlpEvent.ResumeLayout(False)
        Me.tlpEvent.PerformLayout()
        Me.tlpEventProg.ResumeLayout(False)
        Me.tlpEventProg.PerformLayout()
        Me.grpGasData.ResumeLayout(False)
        Me.grpGasData.PerformLayout()
        Me.tlpGas.ResumeLayout(False)
        Me.tlpGas.PerformLayout()
        Me.tlpDataProg.ResumeLayout(False)
        Me.tlpDataProg.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bgwRead As System.ComponentModel.BackgroundWorker
    Friend WithEvents tlpLogging As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents grpEvents As Crowcon.Controls.GroupBox
    Friend WithEvents grpGasData As Crowcon.Controls.GroupBox
    Friend WithEvents tlpEvent As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents btnEvtRead As Crowcon.Controls.Button
    Friend WithEvents btnEvtClear As Crowcon.Controls.Button
    Friend WithEvents tlpGas As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents btnGasRead As Crowcon.Controls.Button
    Friend WithEvents btnGasClear As Crowcon.Controls.Button
    Friend WithEvents bgwDataRead As System.ComponentModel.BackgroundWorker
    Friend WithEvents tlpEventProg As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblProgEvents As Crowcon.Controls.Label
    Friend WithEvents prgEvents As Crowcon.Controls.ProgressBar
    Friend WithEvents tlpDataProg As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblProgData As Crowcon.Controls.Label
    Friend WithEvents prgData As Crowcon.Controls.ProgressBar
    Friend WithEvents lblEventStatus As Crowcon.Controls.Label
    Friend WithEvents lblStatus As Crowcon.Controls.Label
    Friend WithEvents lblDataStatus As Crowcon.Controls.Label
    Friend WithEvents lblStatus2 As Crowcon.Controls.Label
    Friend WithEvents lvwReports As Crowcon.Controls.ListViewEx
    Friend WithEvents bgwEventDB As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwClear As System.ComponentModel.BackgroundWorker
End Class
