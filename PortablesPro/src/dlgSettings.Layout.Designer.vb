Partial Class dlgSettings
	Inherits Crowcon.Controls.Dialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.txtOutput = New Crowcon.Controls.TextBox()
        Me.btnOutput = New Crowcon.Controls.Button()
        Me.cmbLanguage = New Crowcon.Controls.ComboBox()
        Me.btnCancel = New Crowcon.Controls.Button()
        Me.btnOK = New Crowcon.Controls.Button()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.chkDontShow = New Crowcon.Controls.CheckBox()
        Me.chkDisableTransitions = New Crowcon.Controls.CheckBox()
        Me.tcSettings = New Crowcon.Controls.TabControl()
        Me.tpApplication = New Crowcon.Controls.TabPage()
        Me.tlpApplication = New Crowcon.Controls.TableLayoutPanel()
        Me.chkUpdate = New Crowcon.Controls.CheckBox()
        Me.lblLogs = New Crowcon.Controls.Label()
        Me.lblMaxLogs = New Crowcon.Controls.Label()
        Me.nudMaxLogs = New Crowcon.Controls.NumericUpDown()
        Me.chkKeepAlive = New Crowcon.Controls.CheckBox()
        Me.lblTheme = New Crowcon.Controls.Label()
        Me.cmbTheme = New Crowcon.Controls.ComboBox()
        Me.tpScan = New Crowcon.Controls.TabPage()
        Me.tlpScanning = New Crowcon.Controls.TableLayoutPanel()
        Me.grpBehaviour = New Crowcon.Controls.GroupBox()
        Me.chkStopScan = New Crowcon.Controls.CheckBox()
        Me.chkAutoFirst = New Crowcon.Controls.CheckBox()
        Me.chkScanOnStartup = New Crowcon.Controls.CheckBox()
        Me.chkMuteOnDetect = New Crowcon.Controls.CheckBox()
        Me.grpBaud = New Crowcon.Controls.GroupBox()
        Me.tlpBaud = New Crowcon.Controls.TableLayoutPanel()
        Me.lblBaud = New Crowcon.Controls.Label()
        Me.lstBaud = New Crowcon.Controls.ListViewEx()
        Me.grpCOMPorts = New Crowcon.Controls.GroupBox()
        Me.tlpCOM = New Crowcon.Controls.TableLayoutPanel()
        Me.chkAllCOM = New Crowcon.Controls.CheckBox()
        Me.lstCOMPorts = New Crowcon.Controls.ListViewEx()
        Me.tpLocalisation = New Crowcon.Controls.TabPage()
        Me.tlpLocalisation = New Crowcon.Controls.TableLayoutPanel()
        Me.lblLanguage = New Crowcon.Controls.Label()
        Me.lblTemp = New Crowcon.Controls.Label()
        Me.radCelsius = New Crowcon.Controls.RadioButton()
        Me.lblCelsius = New Crowcon.Controls.Label()
        Me.radFahrenheit = New Crowcon.Controls.RadioButton()
        Me.lblFahrenheit = New Crowcon.Controls.Label()
        Me.tpReporting = New Crowcon.Controls.TabPage()
        Me.tlpReporting = New Crowcon.Controls.TableLayoutPanel()
        Me.txtPDFFolder = New Crowcon.Controls.TextBox()
        Me.txtSignature = New Crowcon.Controls.TextBox()
        Me.lblExportFolder = New Crowcon.Controls.Label()
        Me.lblAutoExport = New Crowcon.Controls.Label()
        Me.lblSignature = New Crowcon.Controls.Label()
        Me.txtConformity = New Crowcon.Controls.TextBox()
        Me.lblConformity = New Crowcon.Controls.Label()
        Me.txtLogo = New Crowcon.Controls.TextBox()
        Me.lblLogo = New Crowcon.Controls.Label()
        Me.lblWebsite = New Crowcon.Controls.Label()
        Me.txtAddress = New Crowcon.Controls.TextBox()
        Me.lblAddress = New Crowcon.Controls.Label()
        Me.lblCompany = New Crowcon.Controls.Label()
        Me.txtCompany = New Crowcon.Controls.TextBox()
        Me.lblPhone = New Crowcon.Controls.Label()
        Me.txtPhone = New Crowcon.Controls.TextBox()
        Me.lblEmail = New Crowcon.Controls.Label()
        Me.txtEmail = New Crowcon.Controls.TextBox()
        Me.txtWebsite = New Crowcon.Controls.TextBox()
        Me.btnLogo = New Crowcon.Controls.Button()
        Me.btnSignature = New Crowcon.Controls.Button()
        Me.btnPDFPath = New Crowcon.Controls.Button()
        Me.chkAutoExport = New Crowcon.Controls.CheckBox()
        Me.tpCynorel = New Crowcon.Controls.TabPage()
        Me.TableLayoutPanel1 = New Crowcon.Controls.TableLayoutPanel()
        Me.lblShipName = New Crowcon.Controls.Label()
        Me.txtShipName = New Crowcon.Controls.TextBox()
        Me.lblIMO = New Crowcon.Controls.Label()
        Me.txtIMO = New Crowcon.Controls.TextBox()
        Me.lblLocation = New Crowcon.Controls.Label()
        Me.txtLocation = New Crowcon.Controls.TextBox()
        Me.tpConnections = New Crowcon.Controls.TabPage()
        Me.resetButton = New Crowcon.Controls.Button()
        Me.GroupBox4 = New Crowcon.Controls.GroupBox()
        Me.EFACSSaveButton = New Crowcon.Controls.Button()
        Me.Label13 = New Crowcon.Controls.Label()
        Me.Label14 = New Crowcon.Controls.Label()
        Me.Label15 = New Crowcon.Controls.Label()
        Me.Label16 = New Crowcon.Controls.Label()
        Me.EFACSPassText = New Crowcon.Controls.TextBox()
        Me.EFACSUserText = New Crowcon.Controls.TextBox()
        Me.EFACSDatabaseText = New Crowcon.Controls.TextBox()
        Me.EFACSServerText = New Crowcon.Controls.TextBox()
        Me.GroupBox3 = New Crowcon.Controls.GroupBox()
        Me.HarmonyDataSaveButton = New Crowcon.Controls.Button()
        Me.Label9 = New Crowcon.Controls.Label()
        Me.Label10 = New Crowcon.Controls.Label()
        Me.Label11 = New Crowcon.Controls.Label()
        Me.Label12 = New Crowcon.Controls.Label()
        Me.HarmonyPass = New Crowcon.Controls.TextBox()
        Me.HarmonyUser = New Crowcon.Controls.TextBox()
        Me.HarmonyDatabase = New Crowcon.Controls.TextBox()
        Me.HarmonyServer = New Crowcon.Controls.TextBox()
        Me.GroupBox2 = New Crowcon.Controls.GroupBox()
        Me.XGardIQSaveButton = New Crowcon.Controls.Button()
        Me.Label5 = New Crowcon.Controls.Label()
        Me.Label6 = New Crowcon.Controls.Label()
        Me.Label7 = New Crowcon.Controls.Label()
        Me.Label8 = New Crowcon.Controls.Label()
        Me.XGardPass = New Crowcon.Controls.TextBox()
        Me.XGardUser = New Crowcon.Controls.TextBox()
        Me.XGardDatabase = New Crowcon.Controls.TextBox()
        Me.XGardServer = New Crowcon.Controls.TextBox()
        Me.GroupBox1 = New Crowcon.Controls.GroupBox()
        Me.CommonServiceRepairSaveButton = New Crowcon.Controls.Button()
        Me.Label4 = New Crowcon.Controls.Label()
        Me.Label3 = New Crowcon.Controls.Label()
        Me.Label2 = New Crowcon.Controls.Label()
        Me.Label1 = New Crowcon.Controls.Label()
        Me.CommonServiceRepairPass = New Crowcon.Controls.TextBox()
        Me.CommonServiceRepairUser = New Crowcon.Controls.TextBox()
        Me.CommonServiceRepairDatabase = New Crowcon.Controls.TextBox()
        Me.CommonServiceRepairServer = New Crowcon.Controls.TextBox()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.dlgFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.pnlDialog.SuspendLayout()
        Me.tcSettings.SuspendLayout()
        Me.tpApplication.SuspendLayout()
        Me.tlpApplication.SuspendLayout()
        CType(Me.nudMaxLogs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpScan.SuspendLayout()
        Me.tlpScanning.SuspendLayout()
        Me.grpBehaviour.SuspendLayout()
        Me.grpBaud.SuspendLayout()
        Me.tlpBaud.SuspendLayout()
        Me.grpCOMPorts.SuspendLayout()
        Me.tlpCOM.SuspendLayout()
        Me.tpLocalisation.SuspendLayout()
        Me.tlpLocalisation.SuspendLayout()
        Me.tpReporting.SuspendLayout()
        Me.tlpReporting.SuspendLayout()
        Me.tpCynorel.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tpConnections.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDialog
        '
        Me.pnlDialog.Controls.Add(Me.tcSettings)
        Me.pnlDialog.Controls.Add(Me.btnCancel)
        Me.pnlDialog.Controls.Add(Me.btnOK)
        Me.pnlDialog.Size = New System.Drawing.Size(577, 544)
        Me.pnlDialog.Controls.SetChildIndex(Me.btnOK, 0)
        Me.pnlDialog.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.pnlDialog.Controls.SetChildIndex(Me.tcSettings, 0)
        '
        'txtOutput
        '
        Me.txtOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOutput.Identifier = Nothing
        Me.txtOutput.IsChanged = False
        Me.txtOutput.IsError = False
        Me.txtOutput.IsReadOnly = False
        Me.txtOutput.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.txtOutput.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.All
        Me.txtOutput.Location = New System.Drawing.Point(23, 38)
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.Prefix = Nothing
        Me.txtOutput.Size = New System.Drawing.Size(355, 23)
        Me.txtOutput.Suffix = Nothing
        Me.txtOutput.TabIndex = 6
        '
        'btnOutput
        '
        Me.btnOutput.AutosizeWidthOnText = False
        Me.btnOutput.BackColor = System.Drawing.Color.Transparent
        Me.btnOutput.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnOutput.Flash = False
        Me.btnOutput.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnOutput.Identifier = Nothing
        Me.btnOutput.Image = Nothing
        Me.btnOutput.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.btnOutput.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.All
        Me.btnOutput.Location = New System.Drawing.Point(384, 38)
        Me.btnOutput.MenuStyle = False
        Me.btnOutput.MinimumAutosizeWidth = 20
        Me.btnOutput.Name = "btnOutput"
        Me.btnOutput.PadAutosizeWidth = 5
        Me.btnOutput.Prefix = Nothing
        Me.btnOutput.Selected = False
        Me.btnOutput.Size = New System.Drawing.Size(22, 22)
        Me.btnOutput.Suffix = Nothing
        Me.btnOutput.TabIndex = 7
        Me.btnOutput.Text = "..."
        Me.btnOutput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbLanguage
        '
        Me.tlpLocalisation.SetColumnSpan(Me.cmbLanguage, 2)
        Me.cmbLanguage.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLanguage.FormattingEnabled = True
        Me.cmbLanguage.IsChanged = False
        Me.cmbLanguage.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.cmbLanguage.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.cmbLanguage.Location = New System.Drawing.Point(23, 38)
        Me.cmbLanguage.Name = "cmbLanguage"
        Me.cmbLanguage.SelectedTag = Nothing
        Me.cmbLanguage.Size = New System.Drawing.Size(147, 24)
        Me.cmbLanguage.TabIndex = 8
        Me.cmbLanguage.TextInputIsAllowed = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutosizeWidthOnText = False
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Flash = False
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnCancel.Identifier = "Cancel"
        Me.btnCancel.Image = Nothing
        Me.btnCancel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.btnCancel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.btnCancel.Location = New System.Drawing.Point(399, 504)
        Me.btnCancel.MenuStyle = False
        Me.btnCancel.MinimumAutosizeWidth = 20
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PadAutosizeWidth = 5
        Me.btnCancel.Prefix = Nothing
        Me.btnCancel.Selected = False
        Me.btnCancel.Size = New System.Drawing.Size(80, 30)
        Me.btnCancel.Suffix = Nothing
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutosizeWidthOnText = False
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnOK.Flash = False
        Me.btnOK.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnOK.Identifier = "OK"
        Me.btnOK.Image = Nothing
        Me.btnOK.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.btnOK.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.btnOK.Location = New System.Drawing.Point(485, 504)
        Me.btnOK.MenuStyle = False
        Me.btnOK.MinimumAutosizeWidth = 20
        Me.btnOK.Name = "btnOK"
        Me.btnOK.PadAutosizeWidth = 5
        Me.btnOK.Prefix = Nothing
        Me.btnOK.Selected = False
        Me.btnOK.Size = New System.Drawing.Size(80, 30)
        Me.btnOK.Suffix = Nothing
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkDontShow
        '
        Me.chkDontShow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkDontShow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDontShow.Identifier = "DontShowInfo"
        Me.chkDontShow.IsChanged = False
        Me.chkDontShow.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.chkDontShow.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.chkDontShow.Location = New System.Drawing.Point(23, 157)
        Me.chkDontShow.Name = "chkDontShow"
        Me.chkDontShow.PartnerLabel = Nothing
        Me.chkDontShow.Prefix = Nothing
        Me.chkDontShow.Size = New System.Drawing.Size(355, 15)
        Me.chkDontShow.Suffix = Nothing
        Me.chkDontShow.TabIndex = 17
        Me.chkDontShow.Text = "Reset suppressed dialogs."
        Me.chkDontShow.UseVisualStyleBackColor = False
        Me.chkDontShow.WordWrap = True
        '
        'chkDisableTransitions
        '
        Me.chkDisableTransitions.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkDisableTransitions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDisableTransitions.Identifier = "DisableTransitionsInfo"
        Me.chkDisableTransitions.IsChanged = False
        Me.chkDisableTransitions.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.chkDisableTransitions.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.chkDisableTransitions.Location = New System.Drawing.Point(23, 121)
        Me.chkDisableTransitions.Margin = New System.Windows.Forms.Padding(3, 13, 3, 3)
        Me.chkDisableTransitions.Name = "chkDisableTransitions"
        Me.chkDisableTransitions.PartnerLabel = Nothing
        Me.chkDisableTransitions.Prefix = Nothing
        Me.chkDisableTransitions.Size = New System.Drawing.Size(355, 30)
        Me.chkDisableTransitions.Suffix = Nothing
        Me.chkDisableTransitions.TabIndex = 18
        Me.chkDisableTransitions.Text = "Disable transitions. Use this option on slow machines for better performance."
        Me.chkDisableTransitions.UseVisualStyleBackColor = False
        Me.chkDisableTransitions.WordWrap = True
        '
        'tcSettings
        '
        Me.tcSettings.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.tcSettings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcSettings.Controls.Add(Me.tpApplication)
        Me.tcSettings.Controls.Add(Me.tpScan)
        Me.tcSettings.Controls.Add(Me.tpLocalisation)
        Me.tcSettings.Controls.Add(Me.tpReporting)
        Me.tcSettings.Controls.Add(Me.tpCynorel)
        Me.tcSettings.Controls.Add(Me.tpConnections)
        Me.tcSettings.Cursor = System.Windows.Forms.Cursors.Default
        Me.tcSettings.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tcSettings.ItemSize = New System.Drawing.Size(30, 120)
        Me.tcSettings.Location = New System.Drawing.Point(-1, 28)
        Me.tcSettings.Multiline = True
        Me.tcSettings.Name = "tcSettings"
        Me.tcSettings.SelectedIndex = 0
        Me.tcSettings.Size = New System.Drawing.Size(575, 470)
        Me.tcSettings.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tcSettings.TabChangeLock = False
        Me.tcSettings.TabIndex = 19
        Me.tcSettings.TextAlign = System.Drawing.StringAlignment.Near
        '
        'tpApplication
        '
        Me.tpApplication.Controls.Add(Me.tlpApplication)
        Me.tpApplication.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tpApplication.Identifier = 0
        Me.tpApplication.Location = New System.Drawing.Point(124, 4)
        Me.tpApplication.Name = "tpApplication"
        Me.tpApplication.Padding = New System.Windows.Forms.Padding(3)
        Me.tpApplication.Prefix = Nothing
        Me.tpApplication.Size = New System.Drawing.Size(447, 462)
        Me.tpApplication.Suffix = Nothing
        Me.tpApplication.TabIndex = 0
        Me.tpApplication.Text = "Application"
        Me.tpApplication.TxtIdentifier = "Application"
        Me.tpApplication.UseVisualStyleBackColor = True
        '
        'tlpApplication
        '
        Me.tlpApplication.ColumnCount = 2
        Me.tlpApplication.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpApplication.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpApplication.Controls.Add(Me.chkUpdate, 0, 7)
        Me.tlpApplication.Controls.Add(Me.lblLogs, 0, 0)
        Me.tlpApplication.Controls.Add(Me.txtOutput, 0, 1)
        Me.tlpApplication.Controls.Add(Me.btnOutput, 1, 1)
        Me.tlpApplication.Controls.Add(Me.lblMaxLogs, 0, 2)
        Me.tlpApplication.Controls.Add(Me.nudMaxLogs, 0, 3)
        Me.tlpApplication.Controls.Add(Me.chkDisableTransitions, 0, 4)
        Me.tlpApplication.Controls.Add(Me.chkDontShow, 0, 5)
        Me.tlpApplication.Controls.Add(Me.chkKeepAlive, 0, 6)
        Me.tlpApplication.Controls.Add(Me.lblTheme, 0, 8)
        Me.tlpApplication.Controls.Add(Me.cmbTheme, 1, 9)
        Me.tlpApplication.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpApplication.Location = New System.Drawing.Point(3, 3)
        Me.tlpApplication.Name = "tlpApplication"
        Me.tlpApplication.Padding = New System.Windows.Forms.Padding(20)
        Me.tlpApplication.RowCount = 10
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpApplication.Size = New System.Drawing.Size(441, 456)
        Me.tlpApplication.TabIndex = 19
        '
        'chkUpdate
        '
        Me.chkUpdate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUpdate.Identifier = "CheckForUpdatesOption"
        Me.chkUpdate.IsChanged = False
        Me.chkUpdate.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.chkUpdate.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.chkUpdate.Location = New System.Drawing.Point(23, 199)
        Me.chkUpdate.Name = "chkUpdate"
        Me.chkUpdate.PartnerLabel = Nothing
        Me.chkUpdate.Prefix = Nothing
        Me.chkUpdate.Size = New System.Drawing.Size(355, 15)
        Me.chkUpdate.Suffix = Nothing
        Me.chkUpdate.TabIndex = 25
        Me.chkUpdate.Text = "Check for updates at startup."
        Me.chkUpdate.UseVisualStyleBackColor = False
        Me.chkUpdate.WordWrap = True
        '
        'lblLogs
        '
        Me.lblLogs.AutoSize = True
        Me.lblLogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLogs.Identifier = "LogFolder"
        Me.lblLogs.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.lblLogs.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.All
        Me.lblLogs.Location = New System.Drawing.Point(23, 20)
        Me.lblLogs.Name = "lblLogs"
        Me.lblLogs.OverrideColor = True
        Me.lblLogs.Prefix = Nothing
        Me.lblLogs.Size = New System.Drawing.Size(355, 15)
        Me.lblLogs.Suffix = Nothing
        Me.lblLogs.TabIndex = 19
        Me.lblLogs.Text = "Output logging folder:"
        '
        'lblMaxLogs
        '
        Me.lblMaxLogs.AutoSize = True
        Me.lblMaxLogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMaxLogs.Identifier = "MaxLogsCount"
        Me.lblMaxLogs.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.lblMaxLogs.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.All
        Me.lblMaxLogs.Location = New System.Drawing.Point(23, 64)
        Me.lblMaxLogs.Name = "lblMaxLogs"
        Me.lblMaxLogs.OverrideColor = True
        Me.lblMaxLogs.Prefix = Nothing
        Me.lblMaxLogs.Size = New System.Drawing.Size(355, 15)
        Me.lblMaxLogs.Suffix = Nothing
        Me.lblMaxLogs.TabIndex = 21
        Me.lblMaxLogs.Text = "Maximum Number of Log Files"
        '
        'nudMaxLogs
        '
        Me.nudMaxLogs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudMaxLogs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudMaxLogs.ForeColor = System.Drawing.Color.Black
        Me.nudMaxLogs.InError = False
        Me.nudMaxLogs.IsChanged = False
        Me.nudMaxLogs.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.nudMaxLogs.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.All
        Me.nudMaxLogs.Location = New System.Drawing.Point(23, 82)
        Me.nudMaxLogs.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudMaxLogs.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudMaxLogs.Name = "nudMaxLogs"
        Me.nudMaxLogs.Size = New System.Drawing.Size(53, 23)
        Me.nudMaxLogs.TabIndex = 22
        Me.nudMaxLogs.UnitString = ""
        Me.nudMaxLogs.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'chkKeepAlive
        '
        Me.chkKeepAlive.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkKeepAlive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkKeepAlive.Identifier = "KeepAliveInfo"
        Me.chkKeepAlive.IsChanged = False
        Me.chkKeepAlive.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.chkKeepAlive.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.chkKeepAlive.Location = New System.Drawing.Point(23, 178)
        Me.chkKeepAlive.Name = "chkKeepAlive"
        Me.chkKeepAlive.PartnerLabel = Nothing
        Me.chkKeepAlive.Prefix = Nothing
        Me.chkKeepAlive.Size = New System.Drawing.Size(355, 15)
        Me.chkKeepAlive.Suffix = Nothing
        Me.chkKeepAlive.TabIndex = 20
        Me.chkKeepAlive.Text = "Enable keep-alive function."
        Me.chkKeepAlive.UseVisualStyleBackColor = False
        Me.chkKeepAlive.WordWrap = True
        '
        'lblTheme
        '
        Me.lblTheme.AutoSize = True
        Me.lblTheme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTheme.Identifier = "ColourTheme"
        Me.lblTheme.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblTheme.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblTheme.Location = New System.Drawing.Point(23, 217)
        Me.lblTheme.Name = "lblTheme"
        Me.lblTheme.OverrideColor = True
        Me.lblTheme.Prefix = Nothing
        Me.lblTheme.Size = New System.Drawing.Size(355, 15)
        Me.lblTheme.Suffix = Nothing
        Me.lblTheme.TabIndex = 23
        Me.lblTheme.Text = "Colour Theme:"
        '
        'cmbTheme
        '
        Me.tlpApplication.SetColumnSpan(Me.cmbTheme, 2)
        Me.cmbTheme.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTheme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTheme.FormattingEnabled = True
        Me.cmbTheme.IsChanged = False
        Me.cmbTheme.Items.AddRange(New Object() {"Deutsch", "English", "Español", "Español Latinoamericano", "Français", "Italiano", "Nederlands", "Polski", "Português Brasileiro"})
        Me.cmbTheme.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.cmbTheme.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.cmbTheme.Location = New System.Drawing.Point(23, 255)
        Me.cmbTheme.Name = "cmbTheme"
        Me.cmbTheme.SelectedTag = Nothing
        Me.cmbTheme.Size = New System.Drawing.Size(147, 24)
        Me.cmbTheme.TabIndex = 24
        Me.cmbTheme.TextInputIsAllowed = False
        '
        'tpScan
        '
        Me.tpScan.Controls.Add(Me.tlpScanning)
        Me.tpScan.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tpScan.Identifier = 0
        Me.tpScan.Location = New System.Drawing.Point(124, 4)
        Me.tpScan.Name = "tpScan"
        Me.tpScan.Padding = New System.Windows.Forms.Padding(3)
        Me.tpScan.Prefix = Nothing
        Me.tpScan.Size = New System.Drawing.Size(447, 462)
        Me.tpScan.Suffix = Nothing
        Me.tpScan.TabIndex = 3
        Me.tpScan.Text = "Scanning"
        Me.tpScan.TxtIdentifier = "Scanning"
        Me.tpScan.UseVisualStyleBackColor = True
        '
        'tlpScanning
        '
        Me.tlpScanning.ColumnCount = 4
        Me.tlpScanning.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpScanning.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpScanning.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpScanning.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpScanning.Controls.Add(Me.grpBehaviour, 0, 0)
        Me.tlpScanning.Controls.Add(Me.grpBaud, 2, 1)
        Me.tlpScanning.Controls.Add(Me.grpCOMPorts, 1, 1)
        Me.tlpScanning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpScanning.Location = New System.Drawing.Point(3, 3)
        Me.tlpScanning.Name = "tlpScanning"
        Me.tlpScanning.Padding = New System.Windows.Forms.Padding(20)
        Me.tlpScanning.RowCount = 2
        Me.tlpScanning.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpScanning.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpScanning.Size = New System.Drawing.Size(441, 456)
        Me.tlpScanning.TabIndex = 22
        '
        'grpBehaviour
        '
        Me.grpBehaviour.AutoSize = True
        Me.grpBehaviour.Collapsable = False
        Me.grpBehaviour.Collapsed = False
        Me.tlpScanning.SetColumnSpan(Me.grpBehaviour, 4)
        Me.grpBehaviour.Controls.Add(Me.chkStopScan)
        Me.grpBehaviour.Controls.Add(Me.chkAutoFirst)
        Me.grpBehaviour.Controls.Add(Me.chkScanOnStartup)
        Me.grpBehaviour.Controls.Add(Me.chkMuteOnDetect)
        Me.grpBehaviour.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBehaviour.ForeColor = System.Drawing.Color.Black
        Me.grpBehaviour.Identifier = "Behaviour"
        Me.grpBehaviour.ListStyle = False
        Me.grpBehaviour.Location = New System.Drawing.Point(23, 23)
        Me.grpBehaviour.Name = "grpBehaviour"
        Me.grpBehaviour.Prefix = Nothing
        Me.grpBehaviour.Size = New System.Drawing.Size(395, 138)
        Me.grpBehaviour.Suffix = Nothing
        Me.grpBehaviour.TabIndex = 20
        Me.grpBehaviour.TabStop = False
        Me.grpBehaviour.Text = "Behaviour"
        '
        'chkStopScan
        '
        Me.chkStopScan.AutoSize = True
        Me.chkStopScan.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkStopScan.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkStopScan.Identifier = "StopScanInfo"
        Me.chkStopScan.IsChanged = False
        Me.chkStopScan.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.chkStopScan.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.chkStopScan.Location = New System.Drawing.Point(3, 106)
        Me.chkStopScan.Name = "chkStopScan"
        Me.chkStopScan.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.chkStopScan.PartnerLabel = Nothing
        Me.chkStopScan.Prefix = Nothing
        Me.chkStopScan.Size = New System.Drawing.Size(389, 29)
        Me.chkStopScan.Suffix = Nothing
        Me.chkStopScan.TabIndex = 17
        Me.chkStopScan.Text = "Stop device scan after first detected device."
        Me.chkStopScan.UseVisualStyleBackColor = False
        Me.chkStopScan.WordWrap = False
        '
        'chkAutoFirst
        '
        Me.chkAutoFirst.AutoSize = True
        Me.chkAutoFirst.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkAutoFirst.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkAutoFirst.Identifier = "AutoFirstInfo"
        Me.chkAutoFirst.IsChanged = False
        Me.chkAutoFirst.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.chkAutoFirst.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.chkAutoFirst.Location = New System.Drawing.Point(3, 77)
        Me.chkAutoFirst.Name = "chkAutoFirst"
        Me.chkAutoFirst.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.chkAutoFirst.PartnerLabel = Nothing
        Me.chkAutoFirst.Prefix = Nothing
        Me.chkAutoFirst.Size = New System.Drawing.Size(389, 29)
        Me.chkAutoFirst.Suffix = Nothing
        Me.chkAutoFirst.TabIndex = 19
        Me.chkAutoFirst.Text = "Automatically select first detected device."
        Me.chkAutoFirst.UseVisualStyleBackColor = False
        Me.chkAutoFirst.WordWrap = False
        '
        'chkScanOnStartup
        '
        Me.chkScanOnStartup.AutoSize = True
        Me.chkScanOnStartup.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkScanOnStartup.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkScanOnStartup.Identifier = "StartupScanInfo"
        Me.chkScanOnStartup.IsChanged = False
        Me.chkScanOnStartup.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.chkScanOnStartup.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.chkScanOnStartup.Location = New System.Drawing.Point(3, 48)
        Me.chkScanOnStartup.Name = "chkScanOnStartup"
        Me.chkScanOnStartup.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.chkScanOnStartup.PartnerLabel = Nothing
        Me.chkScanOnStartup.Prefix = Nothing
        Me.chkScanOnStartup.Size = New System.Drawing.Size(389, 29)
        Me.chkScanOnStartup.Suffix = Nothing
        Me.chkScanOnStartup.TabIndex = 18
        Me.chkScanOnStartup.Text = "Automatically perform a scan upon application startup."
        Me.chkScanOnStartup.UseVisualStyleBackColor = False
        Me.chkScanOnStartup.WordWrap = False
        '
        'chkMuteOnDetect
        '
        Me.chkMuteOnDetect.AutoSize = True
        Me.chkMuteOnDetect.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkMuteOnDetect.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkMuteOnDetect.Identifier = "MuteOnDetect"
        Me.chkMuteOnDetect.IsChanged = False
        Me.chkMuteOnDetect.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.chkMuteOnDetect.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.chkMuteOnDetect.Location = New System.Drawing.Point(3, 19)
        Me.chkMuteOnDetect.Name = "chkMuteOnDetect"
        Me.chkMuteOnDetect.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.chkMuteOnDetect.PartnerLabel = Nothing
        Me.chkMuteOnDetect.Prefix = Nothing
        Me.chkMuteOnDetect.Size = New System.Drawing.Size(389, 29)
        Me.chkMuteOnDetect.Suffix = Nothing
        Me.chkMuteOnDetect.TabIndex = 20
        Me.chkMuteOnDetect.Text = "Mute device upon detection"
        Me.chkMuteOnDetect.UseVisualStyleBackColor = False
        Me.chkMuteOnDetect.WordWrap = False
        '
        'grpBaud
        '
        Me.grpBaud.Collapsable = False
        Me.grpBaud.Collapsed = False
        Me.grpBaud.Controls.Add(Me.tlpBaud)
        Me.grpBaud.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBaud.ForeColor = System.Drawing.Color.Black
        Me.grpBaud.Identifier = "BaudRate"
        Me.grpBaud.ListStyle = False
        Me.grpBaud.Location = New System.Drawing.Point(230, 167)
        Me.grpBaud.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.grpBaud.Name = "grpBaud"
        Me.grpBaud.Prefix = Nothing
        Me.grpBaud.Size = New System.Drawing.Size(137, 266)
        Me.grpBaud.Suffix = Nothing
        Me.grpBaud.TabIndex = 23
        Me.grpBaud.TabStop = False
        Me.grpBaud.Text = "Baud Rate"
        '
        'tlpBaud
        '
        Me.tlpBaud.ColumnCount = 1
        Me.tlpBaud.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpBaud.Controls.Add(Me.lblBaud, 0, 0)
        Me.tlpBaud.Controls.Add(Me.lstBaud, 0, 1)
        Me.tlpBaud.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpBaud.Location = New System.Drawing.Point(3, 19)
        Me.tlpBaud.Name = "tlpBaud"
        Me.tlpBaud.RowCount = 2
        Me.tlpBaud.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpBaud.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpBaud.Size = New System.Drawing.Size(131, 244)
        Me.tlpBaud.TabIndex = 4
        '
        'lblBaud
        '
        Me.lblBaud.AutoSize = True
        Me.lblBaud.Identifier = "ScanAt"
        Me.lblBaud.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblBaud.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblBaud.Location = New System.Drawing.Point(3, 0)
        Me.lblBaud.Name = "lblBaud"
        Me.lblBaud.OverrideColor = True
        Me.lblBaud.Padding = New System.Windows.Forms.Padding(0, 4, 0, 5)
        Me.lblBaud.Prefix = Nothing
        Me.lblBaud.Size = New System.Drawing.Size(48, 24)
        Me.lblBaud.Suffix = ":"
        Me.lblBaud.TabIndex = 3
        Me.lblBaud.Text = "Scan at:"
        '
        'lstBaud
        '
        Me.lstBaud.AllowHeaderClick = False
        Me.lstBaud.AllowSelection = True
        Me.lstBaud.AutosizeColumns = True
        Me.lstBaud.BlockSize = New System.Drawing.Size(100, 40)
        Me.lstBaud.CheckBoxes = True
        Me.lstBaud.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstBaud.ImageColumns = False
        Me.lstBaud.Location = New System.Drawing.Point(3, 27)
        Me.lstBaud.Mode = Crowcon.Controls.ListViewEx.ListMode.CheckBox
        Me.lstBaud.MouseOverItem = Nothing
        Me.lstBaud.Name = "lstBaud"
        Me.lstBaud.SelectedItem = Nothing
        Me.lstBaud.Size = New System.Drawing.Size(125, 214)
        Me.lstBaud.TabIndex = 2
        Me.lstBaud.UseColumns = False
        Me.lstBaud.UseGroups = True
        '
        'grpCOMPorts
        '
        Me.grpCOMPorts.Collapsable = False
        Me.grpCOMPorts.Collapsed = False
        Me.grpCOMPorts.Controls.Add(Me.tlpCOM)
        Me.grpCOMPorts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpCOMPorts.ForeColor = System.Drawing.Color.Black
        Me.grpCOMPorts.Identifier = "COMPorts"
        Me.grpCOMPorts.ListStyle = False
        Me.grpCOMPorts.Location = New System.Drawing.Point(73, 167)
        Me.grpCOMPorts.Margin = New System.Windows.Forms.Padding(3, 3, 7, 3)
        Me.grpCOMPorts.Name = "grpCOMPorts"
        Me.grpCOMPorts.Prefix = Nothing
        Me.grpCOMPorts.Size = New System.Drawing.Size(140, 266)
        Me.grpCOMPorts.Suffix = Nothing
        Me.grpCOMPorts.TabIndex = 21
        Me.grpCOMPorts.TabStop = False
        Me.grpCOMPorts.Text = "COM Ports"
        '
        'tlpCOM
        '
        Me.tlpCOM.ColumnCount = 1
        Me.tlpCOM.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpCOM.Controls.Add(Me.chkAllCOM, 0, 0)
        Me.tlpCOM.Controls.Add(Me.lstCOMPorts, 0, 1)
        Me.tlpCOM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCOM.Location = New System.Drawing.Point(3, 19)
        Me.tlpCOM.Name = "tlpCOM"
        Me.tlpCOM.RowCount = 2
        Me.tlpCOM.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCOM.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpCOM.Size = New System.Drawing.Size(134, 244)
        Me.tlpCOM.TabIndex = 2
        '
        'chkAllCOM
        '
        Me.chkAllCOM.AutoSize = True
        Me.chkAllCOM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAllCOM.Identifier = "AllCOMInfo"
        Me.chkAllCOM.IsChanged = False
        Me.chkAllCOM.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.chkAllCOM.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.chkAllCOM.Location = New System.Drawing.Point(3, 3)
        Me.chkAllCOM.Name = "chkAllCOM"
        Me.chkAllCOM.PartnerLabel = Nothing
        Me.chkAllCOM.Prefix = Nothing
        Me.chkAllCOM.Size = New System.Drawing.Size(128, 19)
        Me.chkAllCOM.Suffix = Nothing
        Me.chkAllCOM.TabIndex = 0
        Me.chkAllCOM.Text = "Scan all ports"
        Me.chkAllCOM.UseVisualStyleBackColor = True
        Me.chkAllCOM.WordWrap = False
        '
        'lstCOMPorts
        '
        Me.lstCOMPorts.AllowHeaderClick = False
        Me.lstCOMPorts.AllowSelection = True
        Me.lstCOMPorts.AutosizeColumns = True
        Me.lstCOMPorts.BlockSize = New System.Drawing.Size(100, 40)
        Me.lstCOMPorts.CheckBoxes = True
        Me.lstCOMPorts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstCOMPorts.ImageColumns = False
        Me.lstCOMPorts.Location = New System.Drawing.Point(3, 28)
        Me.lstCOMPorts.Mode = Crowcon.Controls.ListViewEx.ListMode.CheckBox
        Me.lstCOMPorts.MouseOverItem = Nothing
        Me.lstCOMPorts.Name = "lstCOMPorts"
        Me.lstCOMPorts.SelectedItem = Nothing
        Me.lstCOMPorts.Size = New System.Drawing.Size(128, 213)
        Me.lstCOMPorts.TabIndex = 1
        Me.lstCOMPorts.UseColumns = False
        Me.lstCOMPorts.UseGroups = True
        '
        'tpLocalisation
        '
        Me.tpLocalisation.Controls.Add(Me.tlpLocalisation)
        Me.tpLocalisation.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tpLocalisation.Identifier = 0
        Me.tpLocalisation.Location = New System.Drawing.Point(124, 4)
        Me.tpLocalisation.Name = "tpLocalisation"
        Me.tpLocalisation.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLocalisation.Prefix = Nothing
        Me.tpLocalisation.Size = New System.Drawing.Size(447, 462)
        Me.tpLocalisation.Suffix = Nothing
        Me.tpLocalisation.TabIndex = 1
        Me.tpLocalisation.Text = "Localisation"
        Me.tpLocalisation.TxtIdentifier = "Localisation"
        Me.tpLocalisation.UseVisualStyleBackColor = True
        '
        'tlpLocalisation
        '
        Me.tlpLocalisation.ColumnCount = 2
        Me.tlpLocalisation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpLocalisation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpLocalisation.Controls.Add(Me.cmbLanguage, 0, 1)
        Me.tlpLocalisation.Controls.Add(Me.lblLanguage, 0, 0)
        Me.tlpLocalisation.Controls.Add(Me.lblTemp, 0, 2)
        Me.tlpLocalisation.Controls.Add(Me.radCelsius, 0, 3)
        Me.tlpLocalisation.Controls.Add(Me.radFahrenheit, 0, 4)
        Me.tlpLocalisation.Controls.Add(Me.lblCelsius, 1, 3)
        Me.tlpLocalisation.Controls.Add(Me.lblFahrenheit, 1, 4)
        Me.tlpLocalisation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpLocalisation.Location = New System.Drawing.Point(3, 3)
        Me.tlpLocalisation.Name = "tlpLocalisation"
        Me.tlpLocalisation.Padding = New System.Windows.Forms.Padding(20)
        Me.tlpLocalisation.RowCount = 6
        Me.tlpLocalisation.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLocalisation.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLocalisation.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLocalisation.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLocalisation.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLocalisation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpLocalisation.Size = New System.Drawing.Size(441, 456)
        Me.tlpLocalisation.TabIndex = 20
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.tlpLocalisation.SetColumnSpan(Me.lblLanguage, 2)
        Me.lblLanguage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLanguage.Identifier = "SelectLanguage"
        Me.lblLanguage.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblLanguage.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblLanguage.Location = New System.Drawing.Point(23, 20)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.OverrideColor = True
        Me.lblLanguage.Prefix = Nothing
        Me.lblLanguage.Size = New System.Drawing.Size(395, 15)
        Me.lblLanguage.Suffix = ":"
        Me.lblLanguage.TabIndex = 9
        Me.lblLanguage.Text = "Select language:"
        '
        'lblTemp
        '
        Me.lblTemp.AutoSize = True
        Me.tlpLocalisation.SetColumnSpan(Me.lblTemp, 2)
        Me.lblTemp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTemp.Identifier = "ShowTemperature"
        Me.lblTemp.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblTemp.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblTemp.Location = New System.Drawing.Point(23, 72)
        Me.lblTemp.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.OverrideColor = True
        Me.lblTemp.Prefix = Nothing
        Me.lblTemp.Size = New System.Drawing.Size(395, 15)
        Me.lblTemp.Suffix = ":"
        Me.lblTemp.TabIndex = 10
        Me.lblTemp.Text = "Show Temperatures in:"
        '
        'radCelsius
        '
        Me.radCelsius.AutoSize = True
        Me.radCelsius.Dock = System.Windows.Forms.DockStyle.Fill
        Me.radCelsius.GroupName = "Group"
        Me.radCelsius.GroupNameLevel = Crowcon.Controls.RadioButton.Level.Control
        Me.radCelsius.Identifier = Nothing
        Me.radCelsius.IsChanged = False
        Me.radCelsius.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.radCelsius.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.radCelsius.Location = New System.Drawing.Point(23, 90)
        Me.radCelsius.Name = "radCelsius"
        Me.radCelsius.PartnerLabel = Me.lblCelsius
        Me.radCelsius.Prefix = Nothing
        Me.radCelsius.Size = New System.Drawing.Size(15, 14)
        Me.radCelsius.Suffix = Nothing
        Me.radCelsius.TabIndex = 11
        Me.radCelsius.UseVisualStyleBackColor = True
        '
        'lblCelsius
        '
        Me.lblCelsius.AutoSize = True
        Me.lblCelsius.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCelsius.Identifier = "Celsius"
        Me.lblCelsius.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblCelsius.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblCelsius.Location = New System.Drawing.Point(44, 87)
        Me.lblCelsius.Name = "lblCelsius"
        Me.lblCelsius.OverrideColor = True
        Me.lblCelsius.Prefix = Nothing
        Me.lblCelsius.Size = New System.Drawing.Size(374, 20)
        Me.lblCelsius.Suffix = ""
        Me.lblCelsius.TabIndex = 13
        Me.lblCelsius.Text = "Celsius (°C)"
        Me.lblCelsius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'radFahrenheit
        '
        Me.radFahrenheit.AutoSize = True
        Me.radFahrenheit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.radFahrenheit.GroupName = "Group"
        Me.radFahrenheit.GroupNameLevel = Crowcon.Controls.RadioButton.Level.Control
        Me.radFahrenheit.Identifier = "Fahrenheit"
        Me.radFahrenheit.IsChanged = False
        Me.radFahrenheit.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.radFahrenheit.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.radFahrenheit.Location = New System.Drawing.Point(23, 110)
        Me.radFahrenheit.Name = "radFahrenheit"
        Me.radFahrenheit.PartnerLabel = Me.lblFahrenheit
        Me.radFahrenheit.Prefix = Nothing
        Me.radFahrenheit.Size = New System.Drawing.Size(15, 14)
        Me.radFahrenheit.Suffix = Nothing
        Me.radFahrenheit.TabIndex = 12
        Me.radFahrenheit.UseVisualStyleBackColor = True
        '
        'lblFahrenheit
        '
        Me.lblFahrenheit.AutoSize = True
        Me.lblFahrenheit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFahrenheit.Identifier = ""
        Me.lblFahrenheit.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblFahrenheit.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblFahrenheit.Location = New System.Drawing.Point(44, 107)
        Me.lblFahrenheit.Name = "lblFahrenheit"
        Me.lblFahrenheit.OverrideColor = True
        Me.lblFahrenheit.Prefix = Nothing
        Me.lblFahrenheit.Size = New System.Drawing.Size(374, 20)
        Me.lblFahrenheit.Suffix = ""
        Me.lblFahrenheit.TabIndex = 14
        Me.lblFahrenheit.Text = "Fahrenheit (°F)"
        Me.lblFahrenheit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpReporting
        '
        Me.tpReporting.Controls.Add(Me.tlpReporting)
        Me.tpReporting.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tpReporting.Identifier = 0
        Me.tpReporting.Location = New System.Drawing.Point(124, 4)
        Me.tpReporting.Name = "tpReporting"
        Me.tpReporting.Padding = New System.Windows.Forms.Padding(3)
        Me.tpReporting.Prefix = Nothing
        Me.tpReporting.Size = New System.Drawing.Size(447, 462)
        Me.tpReporting.Suffix = Nothing
        Me.tpReporting.TabIndex = 5
        Me.tpReporting.Text = "Reports"
        Me.tpReporting.TxtIdentifier = "Reports"
        Me.tpReporting.UseVisualStyleBackColor = True
        '
        'tlpReporting
        '
        Me.tlpReporting.ColumnCount = 3
        Me.tlpReporting.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpReporting.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpReporting.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpReporting.Controls.Add(Me.txtPDFFolder, 1, 9)
        Me.tlpReporting.Controls.Add(Me.txtSignature, 1, 7)
        Me.tlpReporting.Controls.Add(Me.lblExportFolder, 0, 9)
        Me.tlpReporting.Controls.Add(Me.lblAutoExport, 0, 8)
        Me.tlpReporting.Controls.Add(Me.lblSignature, 0, 7)
        Me.tlpReporting.Controls.Add(Me.txtConformity, 1, 6)
        Me.tlpReporting.Controls.Add(Me.lblConformity, 0, 6)
        Me.tlpReporting.Controls.Add(Me.txtLogo, 1, 5)
        Me.tlpReporting.Controls.Add(Me.lblLogo, 0, 5)
        Me.tlpReporting.Controls.Add(Me.lblWebsite, 0, 4)
        Me.tlpReporting.Controls.Add(Me.txtAddress, 1, 1)
        Me.tlpReporting.Controls.Add(Me.lblAddress, 0, 1)
        Me.tlpReporting.Controls.Add(Me.lblCompany, 0, 0)
        Me.tlpReporting.Controls.Add(Me.txtCompany, 1, 0)
        Me.tlpReporting.Controls.Add(Me.lblPhone, 0, 2)
        Me.tlpReporting.Controls.Add(Me.txtPhone, 1, 2)
        Me.tlpReporting.Controls.Add(Me.lblEmail, 0, 3)
        Me.tlpReporting.Controls.Add(Me.txtEmail, 1, 3)
        Me.tlpReporting.Controls.Add(Me.txtWebsite, 1, 4)
        Me.tlpReporting.Controls.Add(Me.btnLogo, 2, 5)
        Me.tlpReporting.Controls.Add(Me.btnSignature, 2, 7)
        Me.tlpReporting.Controls.Add(Me.btnPDFPath, 2, 9)
        Me.tlpReporting.Controls.Add(Me.chkAutoExport, 1, 8)
        Me.tlpReporting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpReporting.Location = New System.Drawing.Point(3, 3)
        Me.tlpReporting.Name = "tlpReporting"
        Me.tlpReporting.Padding = New System.Windows.Forms.Padding(20)
        Me.tlpReporting.RowCount = 10
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.Size = New System.Drawing.Size(441, 456)
        Me.tlpReporting.TabIndex = 0
        '
        'txtPDFFolder
        '
        Me.txtPDFFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPDFFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPDFFolder.Identifier = Nothing
        Me.txtPDFFolder.IsChanged = False
        Me.txtPDFFolder.IsError = False
        Me.txtPDFFolder.IsReadOnly = False
        Me.txtPDFFolder.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.txtPDFFolder.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.txtPDFFolder.Location = New System.Drawing.Point(123, 419)
        Me.txtPDFFolder.Name = "txtPDFFolder"
        Me.txtPDFFolder.Prefix = Nothing
        Me.txtPDFFolder.Size = New System.Drawing.Size(267, 23)
        Me.txtPDFFolder.Suffix = Nothing
        Me.txtPDFFolder.TabIndex = 20
        '
        'txtSignature
        '
        Me.txtSignature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSignature.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSignature.Identifier = Nothing
        Me.txtSignature.IsChanged = False
        Me.txtSignature.IsError = False
        Me.txtSignature.IsReadOnly = False
        Me.txtSignature.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.txtSignature.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.txtSignature.Location = New System.Drawing.Point(123, 355)
        Me.txtSignature.Name = "txtSignature"
        Me.txtSignature.Prefix = Nothing
        Me.txtSignature.Size = New System.Drawing.Size(267, 23)
        Me.txtSignature.Suffix = Nothing
        Me.txtSignature.TabIndex = 18
        '
        'lblExportFolder
        '
        Me.lblExportFolder.AutoSize = True
        Me.lblExportFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblExportFolder.Identifier = "AutoExportFolder"
        Me.lblExportFolder.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblExportFolder.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblExportFolder.Location = New System.Drawing.Point(23, 421)
        Me.lblExportFolder.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblExportFolder.Name = "lblExportFolder"
        Me.lblExportFolder.OverrideColor = True
        Me.lblExportFolder.Prefix = Nothing
        Me.lblExportFolder.Size = New System.Drawing.Size(94, 30)
        Me.lblExportFolder.Suffix = Nothing
        Me.lblExportFolder.TabIndex = 17
        Me.lblExportFolder.Text = "Auto-Export Folder"
        Me.lblExportFolder.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAutoExport
        '
        Me.lblAutoExport.AutoSize = True
        Me.lblAutoExport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAutoExport.Identifier = "AutoExportReports"
        Me.lblAutoExport.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblAutoExport.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblAutoExport.Location = New System.Drawing.Point(23, 386)
        Me.lblAutoExport.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblAutoExport.Name = "lblAutoExport"
        Me.lblAutoExport.OverrideColor = True
        Me.lblAutoExport.Prefix = Nothing
        Me.lblAutoExport.Size = New System.Drawing.Size(94, 30)
        Me.lblAutoExport.Suffix = Nothing
        Me.lblAutoExport.TabIndex = 16
        Me.lblAutoExport.Text = "Auto-Export  Reports as PDF"
        Me.lblAutoExport.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSignature
        '
        Me.lblSignature.AutoSize = True
        Me.lblSignature.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSignature.Identifier = "SignatureImage"
        Me.lblSignature.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblSignature.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblSignature.Location = New System.Drawing.Point(23, 357)
        Me.lblSignature.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblSignature.Name = "lblSignature"
        Me.lblSignature.OverrideColor = True
        Me.lblSignature.Prefix = Nothing
        Me.lblSignature.Size = New System.Drawing.Size(94, 24)
        Me.lblSignature.Suffix = Nothing
        Me.lblSignature.TabIndex = 15
        Me.lblSignature.Text = "Signature Image"
        Me.lblSignature.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtConformity
        '
        Me.txtConformity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpReporting.SetColumnSpan(Me.txtConformity, 2)
        Me.txtConformity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtConformity.Identifier = Nothing
        Me.txtConformity.IsChanged = False
        Me.txtConformity.IsError = False
        Me.txtConformity.IsReadOnly = False
        Me.txtConformity.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.txtConformity.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.txtConformity.Location = New System.Drawing.Point(123, 255)
        Me.txtConformity.Multiline = True
        Me.txtConformity.Name = "txtConformity"
        Me.txtConformity.Prefix = Nothing
        Me.txtConformity.Size = New System.Drawing.Size(295, 94)
        Me.txtConformity.Suffix = Nothing
        Me.txtConformity.TabIndex = 14
        '
        'lblConformity
        '
        Me.lblConformity.AutoSize = True
        Me.lblConformity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConformity.Identifier = "StatementOfConformity"
        Me.lblConformity.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblConformity.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblConformity.Location = New System.Drawing.Point(23, 257)
        Me.lblConformity.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblConformity.Name = "lblConformity"
        Me.lblConformity.OverrideColor = True
        Me.lblConformity.Prefix = Nothing
        Me.lblConformity.Size = New System.Drawing.Size(94, 95)
        Me.lblConformity.Suffix = Nothing
        Me.lblConformity.TabIndex = 13
        Me.lblConformity.Text = "Statement of Conformity"
        Me.lblConformity.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtLogo
        '
        Me.txtLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLogo.Identifier = Nothing
        Me.txtLogo.IsChanged = False
        Me.txtLogo.IsError = False
        Me.txtLogo.IsReadOnly = False
        Me.txtLogo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.txtLogo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.txtLogo.Location = New System.Drawing.Point(123, 226)
        Me.txtLogo.Name = "txtLogo"
        Me.txtLogo.Prefix = Nothing
        Me.txtLogo.Size = New System.Drawing.Size(267, 23)
        Me.txtLogo.Suffix = Nothing
        Me.txtLogo.TabIndex = 11
        '
        'lblLogo
        '
        Me.lblLogo.AutoSize = True
        Me.lblLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLogo.Identifier = "ReportLogo"
        Me.lblLogo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblLogo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblLogo.Location = New System.Drawing.Point(23, 228)
        Me.lblLogo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblLogo.Name = "lblLogo"
        Me.lblLogo.OverrideColor = True
        Me.lblLogo.Prefix = Nothing
        Me.lblLogo.Size = New System.Drawing.Size(94, 24)
        Me.lblLogo.Suffix = Nothing
        Me.lblLogo.TabIndex = 10
        Me.lblLogo.Text = "Logo"
        Me.lblLogo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWebsite
        '
        Me.lblWebsite.AutoSize = True
        Me.lblWebsite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblWebsite.Identifier = "ReportWebsite"
        Me.lblWebsite.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblWebsite.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblWebsite.Location = New System.Drawing.Point(23, 199)
        Me.lblWebsite.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.OverrideColor = True
        Me.lblWebsite.Prefix = Nothing
        Me.lblWebsite.Size = New System.Drawing.Size(94, 24)
        Me.lblWebsite.Suffix = Nothing
        Me.lblWebsite.TabIndex = 8
        Me.lblWebsite.Text = "Website"
        Me.lblWebsite.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAddress
        '
        Me.txtAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpReporting.SetColumnSpan(Me.txtAddress, 2)
        Me.txtAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddress.Identifier = Nothing
        Me.txtAddress.IsChanged = False
        Me.txtAddress.IsError = False
        Me.txtAddress.IsReadOnly = False
        Me.txtAddress.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.txtAddress.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.txtAddress.Location = New System.Drawing.Point(123, 52)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Prefix = Nothing
        Me.txtAddress.Size = New System.Drawing.Size(295, 81)
        Me.txtAddress.Suffix = Nothing
        Me.txtAddress.TabIndex = 3
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAddress.Identifier = "ReportAddress"
        Me.lblAddress.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblAddress.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblAddress.Location = New System.Drawing.Point(23, 54)
        Me.lblAddress.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.OverrideColor = True
        Me.lblAddress.Prefix = Nothing
        Me.lblAddress.Size = New System.Drawing.Size(94, 82)
        Me.lblAddress.Suffix = Nothing
        Me.lblAddress.TabIndex = 2
        Me.lblAddress.Text = "Address"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCompany.Identifier = "ReportCompany"
        Me.lblCompany.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblCompany.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblCompany.Location = New System.Drawing.Point(23, 25)
        Me.lblCompany.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.OverrideColor = True
        Me.lblCompany.Prefix = Nothing
        Me.lblCompany.Size = New System.Drawing.Size(94, 24)
        Me.lblCompany.Suffix = Nothing
        Me.lblCompany.TabIndex = 0
        Me.lblCompany.Text = "Company"
        Me.lblCompany.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCompany
        '
        Me.txtCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpReporting.SetColumnSpan(Me.txtCompany, 2)
        Me.txtCompany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCompany.Identifier = Nothing
        Me.txtCompany.IsChanged = False
        Me.txtCompany.IsError = False
        Me.txtCompany.IsReadOnly = False
        Me.txtCompany.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.txtCompany.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.txtCompany.Location = New System.Drawing.Point(123, 23)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Prefix = Nothing
        Me.txtCompany.Size = New System.Drawing.Size(295, 23)
        Me.txtCompany.Suffix = Nothing
        Me.txtCompany.TabIndex = 1
        '
        'lblPhone
        '
        Me.lblPhone.AutoSize = True
        Me.lblPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPhone.Identifier = "ReportTelephone"
        Me.lblPhone.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblPhone.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblPhone.Location = New System.Drawing.Point(23, 141)
        Me.lblPhone.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.OverrideColor = True
        Me.lblPhone.Prefix = Nothing
        Me.lblPhone.Size = New System.Drawing.Size(94, 24)
        Me.lblPhone.Suffix = Nothing
        Me.lblPhone.TabIndex = 4
        Me.lblPhone.Text = "Telephone"
        Me.lblPhone.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPhone
        '
        Me.txtPhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpReporting.SetColumnSpan(Me.txtPhone, 2)
        Me.txtPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPhone.Identifier = Nothing
        Me.txtPhone.IsChanged = False
        Me.txtPhone.IsError = False
        Me.txtPhone.IsReadOnly = False
        Me.txtPhone.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.txtPhone.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.txtPhone.Location = New System.Drawing.Point(123, 139)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Prefix = Nothing
        Me.txtPhone.Size = New System.Drawing.Size(295, 23)
        Me.txtPhone.Suffix = Nothing
        Me.txtPhone.TabIndex = 5
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEmail.Identifier = "ReportEmail"
        Me.lblEmail.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblEmail.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblEmail.Location = New System.Drawing.Point(23, 170)
        Me.lblEmail.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.OverrideColor = True
        Me.lblEmail.Prefix = Nothing
        Me.lblEmail.Size = New System.Drawing.Size(94, 24)
        Me.lblEmail.Suffix = Nothing
        Me.lblEmail.TabIndex = 6
        Me.lblEmail.Text = "Email"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtEmail
        '
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpReporting.SetColumnSpan(Me.txtEmail, 2)
        Me.txtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmail.Identifier = Nothing
        Me.txtEmail.IsChanged = False
        Me.txtEmail.IsError = False
        Me.txtEmail.IsReadOnly = False
        Me.txtEmail.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.txtEmail.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.txtEmail.Location = New System.Drawing.Point(123, 168)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Prefix = Nothing
        Me.txtEmail.Size = New System.Drawing.Size(295, 23)
        Me.txtEmail.Suffix = Nothing
        Me.txtEmail.TabIndex = 7
        '
        'txtWebsite
        '
        Me.txtWebsite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpReporting.SetColumnSpan(Me.txtWebsite, 2)
        Me.txtWebsite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWebsite.Identifier = Nothing
        Me.txtWebsite.IsChanged = False
        Me.txtWebsite.IsError = False
        Me.txtWebsite.IsReadOnly = False
        Me.txtWebsite.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.txtWebsite.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.txtWebsite.Location = New System.Drawing.Point(123, 197)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Prefix = Nothing
        Me.txtWebsite.Size = New System.Drawing.Size(295, 23)
        Me.txtWebsite.Suffix = Nothing
        Me.txtWebsite.TabIndex = 9
        '
        'btnLogo
        '
        Me.btnLogo.AutosizeWidthOnText = False
        Me.btnLogo.BackColor = System.Drawing.Color.Transparent
        Me.btnLogo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnLogo.Flash = False
        Me.btnLogo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnLogo.Identifier = Nothing
        Me.btnLogo.Image = Nothing
        Me.btnLogo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.btnLogo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.btnLogo.Location = New System.Drawing.Point(396, 226)
        Me.btnLogo.MenuStyle = False
        Me.btnLogo.MinimumAutosizeWidth = 20
        Me.btnLogo.Name = "btnLogo"
        Me.btnLogo.PadAutosizeWidth = 5
        Me.btnLogo.Prefix = Nothing
        Me.btnLogo.Selected = False
        Me.btnLogo.Size = New System.Drawing.Size(22, 22)
        Me.btnLogo.Suffix = Nothing
        Me.btnLogo.TabIndex = 12
        Me.btnLogo.Text = "..."
        Me.btnLogo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSignature
        '
        Me.btnSignature.AutosizeWidthOnText = False
        Me.btnSignature.BackColor = System.Drawing.Color.Transparent
        Me.btnSignature.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSignature.Flash = False
        Me.btnSignature.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnSignature.Identifier = Nothing
        Me.btnSignature.Image = Nothing
        Me.btnSignature.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.btnSignature.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.btnSignature.Location = New System.Drawing.Point(396, 355)
        Me.btnSignature.MenuStyle = False
        Me.btnSignature.MinimumAutosizeWidth = 20
        Me.btnSignature.Name = "btnSignature"
        Me.btnSignature.PadAutosizeWidth = 5
        Me.btnSignature.Prefix = Nothing
        Me.btnSignature.Selected = False
        Me.btnSignature.Size = New System.Drawing.Size(22, 22)
        Me.btnSignature.Suffix = Nothing
        Me.btnSignature.TabIndex = 19
        Me.btnSignature.Text = "..."
        Me.btnSignature.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPDFPath
        '
        Me.btnPDFPath.AutosizeWidthOnText = False
        Me.btnPDFPath.BackColor = System.Drawing.Color.Transparent
        Me.btnPDFPath.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnPDFPath.Flash = False
        Me.btnPDFPath.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnPDFPath.Identifier = Nothing
        Me.btnPDFPath.Image = Nothing
        Me.btnPDFPath.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.btnPDFPath.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.btnPDFPath.Location = New System.Drawing.Point(396, 419)
        Me.btnPDFPath.MenuStyle = False
        Me.btnPDFPath.MinimumAutosizeWidth = 20
        Me.btnPDFPath.Name = "btnPDFPath"
        Me.btnPDFPath.PadAutosizeWidth = 5
        Me.btnPDFPath.Prefix = Nothing
        Me.btnPDFPath.Selected = False
        Me.btnPDFPath.Size = New System.Drawing.Size(22, 22)
        Me.btnPDFPath.Suffix = Nothing
        Me.btnPDFPath.TabIndex = 21
        Me.btnPDFPath.Text = "..."
        Me.btnPDFPath.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkAutoExport
        '
        Me.chkAutoExport.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkAutoExport.AutoSize = True
        Me.chkAutoExport.Identifier = Nothing
        Me.chkAutoExport.IsChanged = False
        Me.chkAutoExport.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.chkAutoExport.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.chkAutoExport.Location = New System.Drawing.Point(123, 391)
        Me.chkAutoExport.Name = "chkAutoExport"
        Me.chkAutoExport.PartnerLabel = Nothing
        Me.chkAutoExport.Prefix = Nothing
        Me.chkAutoExport.Size = New System.Drawing.Size(15, 14)
        Me.chkAutoExport.Suffix = Nothing
        Me.chkAutoExport.TabIndex = 22
        Me.chkAutoExport.UseVisualStyleBackColor = True
        Me.chkAutoExport.WordWrap = False
        '
        'tpCynorel
        '
        Me.tpCynorel.Controls.Add(Me.TableLayoutPanel1)
        Me.tpCynorel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tpCynorel.Identifier = 0
        Me.tpCynorel.Location = New System.Drawing.Point(124, 4)
        Me.tpCynorel.Name = "tpCynorel"
        Me.tpCynorel.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCynorel.Prefix = Nothing
        Me.tpCynorel.Size = New System.Drawing.Size(447, 462)
        Me.tpCynorel.Suffix = Nothing
        Me.tpCynorel.TabIndex = 6
        Me.tpCynorel.Text = "Alverio"
        Me.tpCynorel.TxtIdentifier = Nothing
        Me.tpCynorel.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblShipName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtShipName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblIMO, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtIMO, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLocation, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLocation, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(20)
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(441, 456)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'lblShipName
        '
        Me.lblShipName.AutoSize = True
        Me.lblShipName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShipName.Identifier = ""
        Me.lblShipName.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblShipName.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblShipName.Location = New System.Drawing.Point(23, 25)
        Me.lblShipName.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblShipName.Name = "lblShipName"
        Me.lblShipName.OverrideColor = True
        Me.lblShipName.Prefix = Nothing
        Me.lblShipName.Size = New System.Drawing.Size(94, 24)
        Me.lblShipName.Suffix = Nothing
        Me.lblShipName.TabIndex = 0
        Me.lblShipName.Text = "Ship Name"
        Me.lblShipName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtShipName
        '
        Me.txtShipName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtShipName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtShipName.Identifier = Nothing
        Me.txtShipName.IsChanged = False
        Me.txtShipName.IsError = False
        Me.txtShipName.IsReadOnly = False
        Me.txtShipName.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.txtShipName.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.txtShipName.Location = New System.Drawing.Point(123, 23)
        Me.txtShipName.MaxLength = 25
        Me.txtShipName.Name = "txtShipName"
        Me.txtShipName.Prefix = Nothing
        Me.txtShipName.Size = New System.Drawing.Size(295, 23)
        Me.txtShipName.Suffix = Nothing
        Me.txtShipName.TabIndex = 1
        '
        'lblIMO
        '
        Me.lblIMO.AutoSize = True
        Me.lblIMO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIMO.Identifier = ""
        Me.lblIMO.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblIMO.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblIMO.Location = New System.Drawing.Point(23, 54)
        Me.lblIMO.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblIMO.Name = "lblIMO"
        Me.lblIMO.OverrideColor = True
        Me.lblIMO.Prefix = Nothing
        Me.lblIMO.Size = New System.Drawing.Size(94, 24)
        Me.lblIMO.Suffix = Nothing
        Me.lblIMO.TabIndex = 4
        Me.lblIMO.Text = "IMO"
        Me.lblIMO.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtIMO
        '
        Me.txtIMO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIMO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIMO.Identifier = Nothing
        Me.txtIMO.IsChanged = False
        Me.txtIMO.IsError = False
        Me.txtIMO.IsReadOnly = False
        Me.txtIMO.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.txtIMO.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.txtIMO.Location = New System.Drawing.Point(123, 52)
        Me.txtIMO.MaxLength = 25
        Me.txtIMO.Name = "txtIMO"
        Me.txtIMO.Prefix = Nothing
        Me.txtIMO.Size = New System.Drawing.Size(295, 23)
        Me.txtIMO.Suffix = Nothing
        Me.txtIMO.TabIndex = 5
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLocation.Identifier = ""
        Me.lblLocation.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblLocation.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.lblLocation.Location = New System.Drawing.Point(23, 83)
        Me.lblLocation.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.OverrideColor = True
        Me.lblLocation.Prefix = Nothing
        Me.lblLocation.Size = New System.Drawing.Size(94, 353)
        Me.lblLocation.Suffix = Nothing
        Me.lblLocation.TabIndex = 6
        Me.lblLocation.Text = "Location"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtLocation
        '
        Me.txtLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLocation.Identifier = Nothing
        Me.txtLocation.IsChanged = False
        Me.txtLocation.IsError = False
        Me.txtLocation.IsReadOnly = False
        Me.txtLocation.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.txtLocation.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.txtLocation.Location = New System.Drawing.Point(123, 81)
        Me.txtLocation.MaxLength = 50
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Prefix = Nothing
        Me.txtLocation.Size = New System.Drawing.Size(295, 23)
        Me.txtLocation.Suffix = Nothing
        Me.txtLocation.TabIndex = 7
        '
        'tpConnections
        '
        Me.tpConnections.AutoScroll = True
        Me.tpConnections.Controls.Add(Me.resetButton)
        Me.tpConnections.Controls.Add(Me.GroupBox4)
        Me.tpConnections.Controls.Add(Me.GroupBox3)
        Me.tpConnections.Controls.Add(Me.GroupBox2)
        Me.tpConnections.Controls.Add(Me.GroupBox1)
        Me.tpConnections.Identifier = 0
        Me.tpConnections.Location = New System.Drawing.Point(124, 4)
        Me.tpConnections.Name = "tpConnections"
        Me.tpConnections.Prefix = Nothing
        Me.tpConnections.Size = New System.Drawing.Size(447, 462)
        Me.tpConnections.Suffix = Nothing
        Me.tpConnections.TabIndex = 7
        Me.tpConnections.Text = "Connections"
        Me.tpConnections.TxtIdentifier = Nothing
        Me.tpConnections.UseVisualStyleBackColor = True
        '
        'resetButton
        '
        Me.resetButton.AutosizeWidthOnText = False
        Me.resetButton.BackColor = System.Drawing.Color.Transparent
        Me.resetButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.resetButton.Flash = False
        Me.resetButton.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.resetButton.Identifier = Nothing
        Me.resetButton.Image = Nothing
        Me.resetButton.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.resetButton.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.resetButton.Location = New System.Drawing.Point(334, 755)
        Me.resetButton.MenuStyle = False
        Me.resetButton.MinimumAutosizeWidth = 20
        Me.resetButton.Name = "resetButton"
        Me.resetButton.PadAutosizeWidth = 5
        Me.resetButton.Prefix = Nothing
        Me.resetButton.Selected = False
        Me.resetButton.Size = New System.Drawing.Size(89, 34)
        Me.resetButton.Suffix = Nothing
        Me.resetButton.TabIndex = 6
        Me.resetButton.Text = "Reset"
        Me.resetButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Collapsable = False
        Me.GroupBox4.Collapsed = False
        Me.GroupBox4.Controls.Add(Me.EFACSSaveButton)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.EFACSPassText)
        Me.GroupBox4.Controls.Add(Me.EFACSUserText)
        Me.GroupBox4.Controls.Add(Me.EFACSDatabaseText)
        Me.GroupBox4.Controls.Add(Me.EFACSServerText)
        Me.GroupBox4.Identifier = Nothing
        Me.GroupBox4.ListStyle = False
        Me.GroupBox4.Location = New System.Drawing.Point(3, 380)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Prefix = Nothing
        Me.GroupBox4.Size = New System.Drawing.Size(420, 182)
        Me.GroupBox4.Suffix = Nothing
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "EFACS"
        '
        'EFACSSaveButton
        '
        Me.EFACSSaveButton.AutosizeWidthOnText = False
        Me.EFACSSaveButton.BackColor = System.Drawing.Color.Transparent
        Me.EFACSSaveButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.EFACSSaveButton.Flash = False
        Me.EFACSSaveButton.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.EFACSSaveButton.Identifier = Nothing
        Me.EFACSSaveButton.Image = Nothing
        Me.EFACSSaveButton.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.EFACSSaveButton.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.EFACSSaveButton.Location = New System.Drawing.Point(331, 148)
        Me.EFACSSaveButton.MenuStyle = False
        Me.EFACSSaveButton.MinimumAutosizeWidth = 20
        Me.EFACSSaveButton.Name = "EFACSSaveButton"
        Me.EFACSSaveButton.PadAutosizeWidth = 5
        Me.EFACSSaveButton.Prefix = Nothing
        Me.EFACSSaveButton.Selected = False
        Me.EFACSSaveButton.Size = New System.Drawing.Size(83, 28)
        Me.EFACSSaveButton.Suffix = Nothing
        Me.EFACSSaveButton.TabIndex = 2
        Me.EFACSSaveButton.Text = "Save"
        Me.EFACSSaveButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Identifier = Nothing
        Me.Label13.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label13.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label13.Location = New System.Drawing.Point(36, 118)
        Me.Label13.Name = "Label13"
        Me.Label13.OverrideColor = True
        Me.Label13.Prefix = Nothing
        Me.Label13.Size = New System.Drawing.Size(36, 19)
        Me.Label13.Suffix = Nothing
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Pass"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Identifier = Nothing
        Me.Label14.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label14.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label14.Location = New System.Drawing.Point(17, 87)
        Me.Label14.Name = "Label14"
        Me.Label14.OverrideColor = True
        Me.Label14.Prefix = Nothing
        Me.Label14.Size = New System.Drawing.Size(55, 19)
        Me.Label14.Suffix = Nothing
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "User ID"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Identifier = Nothing
        Me.Label15.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label15.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label15.Location = New System.Drawing.Point(6, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.OverrideColor = True
        Me.Label15.Prefix = Nothing
        Me.Label15.Size = New System.Drawing.Size(66, 19)
        Me.Label15.Suffix = Nothing
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Database"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Identifier = Nothing
        Me.Label16.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label16.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label16.Location = New System.Drawing.Point(25, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.OverrideColor = True
        Me.Label16.Prefix = Nothing
        Me.Label16.Size = New System.Drawing.Size(47, 19)
        Me.Label16.Suffix = Nothing
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Server"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EFACSPassText
        '
        Me.EFACSPassText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EFACSPassText.Identifier = Nothing
        Me.EFACSPassText.IsChanged = False
        Me.EFACSPassText.IsError = False
        Me.EFACSPassText.IsReadOnly = False
        Me.EFACSPassText.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.EFACSPassText.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.EFACSPassText.Location = New System.Drawing.Point(78, 117)
        Me.EFACSPassText.Name = "EFACSPassText"
        Me.EFACSPassText.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.EFACSPassText.Prefix = Nothing
        Me.EFACSPassText.Size = New System.Drawing.Size(336, 26)
        Me.EFACSPassText.Suffix = Nothing
        Me.EFACSPassText.TabIndex = 0
        '
        'EFACSUserText
        '
        Me.EFACSUserText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EFACSUserText.Identifier = Nothing
        Me.EFACSUserText.IsChanged = False
        Me.EFACSUserText.IsError = False
        Me.EFACSUserText.IsReadOnly = False
        Me.EFACSUserText.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.EFACSUserText.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.EFACSUserText.Location = New System.Drawing.Point(78, 86)
        Me.EFACSUserText.Name = "EFACSUserText"
        Me.EFACSUserText.Prefix = Nothing
        Me.EFACSUserText.Size = New System.Drawing.Size(336, 26)
        Me.EFACSUserText.Suffix = Nothing
        Me.EFACSUserText.TabIndex = 0
        '
        'EFACSDatabaseText
        '
        Me.EFACSDatabaseText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EFACSDatabaseText.Identifier = Nothing
        Me.EFACSDatabaseText.IsChanged = False
        Me.EFACSDatabaseText.IsError = False
        Me.EFACSDatabaseText.IsReadOnly = False
        Me.EFACSDatabaseText.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.EFACSDatabaseText.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.EFACSDatabaseText.Location = New System.Drawing.Point(78, 55)
        Me.EFACSDatabaseText.Name = "EFACSDatabaseText"
        Me.EFACSDatabaseText.Prefix = Nothing
        Me.EFACSDatabaseText.Size = New System.Drawing.Size(336, 26)
        Me.EFACSDatabaseText.Suffix = Nothing
        Me.EFACSDatabaseText.TabIndex = 0
        '
        'EFACSServerText
        '
        Me.EFACSServerText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EFACSServerText.Identifier = Nothing
        Me.EFACSServerText.IsChanged = False
        Me.EFACSServerText.IsError = False
        Me.EFACSServerText.IsReadOnly = False
        Me.EFACSServerText.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.EFACSServerText.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.EFACSServerText.Location = New System.Drawing.Point(78, 24)
        Me.EFACSServerText.Name = "EFACSServerText"
        Me.EFACSServerText.Prefix = Nothing
        Me.EFACSServerText.Size = New System.Drawing.Size(336, 26)
        Me.EFACSServerText.Suffix = Nothing
        Me.EFACSServerText.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Collapsable = False
        Me.GroupBox3.Collapsed = False
        Me.GroupBox3.Controls.Add(Me.HarmonyDataSaveButton)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.HarmonyPass)
        Me.GroupBox3.Controls.Add(Me.HarmonyUser)
        Me.GroupBox3.Controls.Add(Me.HarmonyDatabase)
        Me.GroupBox3.Controls.Add(Me.HarmonyServer)
        Me.GroupBox3.Identifier = Nothing
        Me.GroupBox3.ListStyle = False
        Me.GroupBox3.Location = New System.Drawing.Point(3, 568)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Prefix = Nothing
        Me.GroupBox3.Size = New System.Drawing.Size(420, 182)
        Me.GroupBox3.Suffix = Nothing
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Harmony Data"
        '
        'HarmonyDataSaveButton
        '
        Me.HarmonyDataSaveButton.AutosizeWidthOnText = False
        Me.HarmonyDataSaveButton.BackColor = System.Drawing.Color.Transparent
        Me.HarmonyDataSaveButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.HarmonyDataSaveButton.Flash = False
        Me.HarmonyDataSaveButton.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.HarmonyDataSaveButton.Identifier = Nothing
        Me.HarmonyDataSaveButton.Image = Nothing
        Me.HarmonyDataSaveButton.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.HarmonyDataSaveButton.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.HarmonyDataSaveButton.Location = New System.Drawing.Point(331, 148)
        Me.HarmonyDataSaveButton.MenuStyle = False
        Me.HarmonyDataSaveButton.MinimumAutosizeWidth = 20
        Me.HarmonyDataSaveButton.Name = "HarmonyDataSaveButton"
        Me.HarmonyDataSaveButton.PadAutosizeWidth = 5
        Me.HarmonyDataSaveButton.Prefix = Nothing
        Me.HarmonyDataSaveButton.Selected = False
        Me.HarmonyDataSaveButton.Size = New System.Drawing.Size(83, 28)
        Me.HarmonyDataSaveButton.Suffix = Nothing
        Me.HarmonyDataSaveButton.TabIndex = 2
        Me.HarmonyDataSaveButton.Text = "Save"
        Me.HarmonyDataSaveButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Identifier = Nothing
        Me.Label9.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label9.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label9.Location = New System.Drawing.Point(36, 118)
        Me.Label9.Name = "Label9"
        Me.Label9.OverrideColor = True
        Me.Label9.Prefix = Nothing
        Me.Label9.Size = New System.Drawing.Size(36, 19)
        Me.Label9.Suffix = Nothing
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Pass"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Identifier = Nothing
        Me.Label10.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label10.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label10.Location = New System.Drawing.Point(17, 87)
        Me.Label10.Name = "Label10"
        Me.Label10.OverrideColor = True
        Me.Label10.Prefix = Nothing
        Me.Label10.Size = New System.Drawing.Size(55, 19)
        Me.Label10.Suffix = Nothing
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "User ID"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Identifier = Nothing
        Me.Label11.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label11.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label11.Location = New System.Drawing.Point(6, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.OverrideColor = True
        Me.Label11.Prefix = Nothing
        Me.Label11.Size = New System.Drawing.Size(66, 19)
        Me.Label11.Suffix = Nothing
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Database"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Identifier = Nothing
        Me.Label12.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label12.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label12.Location = New System.Drawing.Point(25, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.OverrideColor = True
        Me.Label12.Prefix = Nothing
        Me.Label12.Size = New System.Drawing.Size(47, 19)
        Me.Label12.Suffix = Nothing
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Server"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HarmonyPass
        '
        Me.HarmonyPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HarmonyPass.Identifier = Nothing
        Me.HarmonyPass.IsChanged = False
        Me.HarmonyPass.IsError = False
        Me.HarmonyPass.IsReadOnly = False
        Me.HarmonyPass.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.HarmonyPass.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.HarmonyPass.Location = New System.Drawing.Point(78, 117)
        Me.HarmonyPass.Name = "HarmonyPass"
        Me.HarmonyPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.HarmonyPass.Prefix = Nothing
        Me.HarmonyPass.Size = New System.Drawing.Size(336, 26)
        Me.HarmonyPass.Suffix = Nothing
        Me.HarmonyPass.TabIndex = 0
        '
        'HarmonyUser
        '
        Me.HarmonyUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HarmonyUser.Identifier = Nothing
        Me.HarmonyUser.IsChanged = False
        Me.HarmonyUser.IsError = False
        Me.HarmonyUser.IsReadOnly = False
        Me.HarmonyUser.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.HarmonyUser.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.HarmonyUser.Location = New System.Drawing.Point(78, 86)
        Me.HarmonyUser.Name = "HarmonyUser"
        Me.HarmonyUser.Prefix = Nothing
        Me.HarmonyUser.Size = New System.Drawing.Size(336, 26)
        Me.HarmonyUser.Suffix = Nothing
        Me.HarmonyUser.TabIndex = 0
        '
        'HarmonyDatabase
        '
        Me.HarmonyDatabase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HarmonyDatabase.Identifier = Nothing
        Me.HarmonyDatabase.IsChanged = False
        Me.HarmonyDatabase.IsError = False
        Me.HarmonyDatabase.IsReadOnly = False
        Me.HarmonyDatabase.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.HarmonyDatabase.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.HarmonyDatabase.Location = New System.Drawing.Point(78, 55)
        Me.HarmonyDatabase.Name = "HarmonyDatabase"
        Me.HarmonyDatabase.Prefix = Nothing
        Me.HarmonyDatabase.Size = New System.Drawing.Size(336, 26)
        Me.HarmonyDatabase.Suffix = Nothing
        Me.HarmonyDatabase.TabIndex = 0
        '
        'HarmonyServer
        '
        Me.HarmonyServer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HarmonyServer.Identifier = Nothing
        Me.HarmonyServer.IsChanged = False
        Me.HarmonyServer.IsError = False
        Me.HarmonyServer.IsReadOnly = False
        Me.HarmonyServer.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.HarmonyServer.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.HarmonyServer.Location = New System.Drawing.Point(78, 24)
        Me.HarmonyServer.Name = "HarmonyServer"
        Me.HarmonyServer.Prefix = Nothing
        Me.HarmonyServer.Size = New System.Drawing.Size(336, 26)
        Me.HarmonyServer.Suffix = Nothing
        Me.HarmonyServer.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Collapsable = False
        Me.GroupBox2.Collapsed = False
        Me.GroupBox2.Controls.Add(Me.XGardIQSaveButton)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.XGardPass)
        Me.GroupBox2.Controls.Add(Me.XGardUser)
        Me.GroupBox2.Controls.Add(Me.XGardDatabase)
        Me.GroupBox2.Controls.Add(Me.XGardServer)
        Me.GroupBox2.Identifier = Nothing
        Me.GroupBox2.ListStyle = False
        Me.GroupBox2.Location = New System.Drawing.Point(3, 192)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Prefix = Nothing
        Me.GroupBox2.Size = New System.Drawing.Size(420, 182)
        Me.GroupBox2.Suffix = Nothing
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "XGardIQ"
        '
        'XGardIQSaveButton
        '
        Me.XGardIQSaveButton.AutosizeWidthOnText = False
        Me.XGardIQSaveButton.BackColor = System.Drawing.Color.Transparent
        Me.XGardIQSaveButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.XGardIQSaveButton.Flash = False
        Me.XGardIQSaveButton.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.XGardIQSaveButton.Identifier = Nothing
        Me.XGardIQSaveButton.Image = Nothing
        Me.XGardIQSaveButton.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.XGardIQSaveButton.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.XGardIQSaveButton.Location = New System.Drawing.Point(331, 148)
        Me.XGardIQSaveButton.MenuStyle = False
        Me.XGardIQSaveButton.MinimumAutosizeWidth = 20
        Me.XGardIQSaveButton.Name = "XGardIQSaveButton"
        Me.XGardIQSaveButton.PadAutosizeWidth = 5
        Me.XGardIQSaveButton.Prefix = Nothing
        Me.XGardIQSaveButton.Selected = False
        Me.XGardIQSaveButton.Size = New System.Drawing.Size(83, 28)
        Me.XGardIQSaveButton.Suffix = Nothing
        Me.XGardIQSaveButton.TabIndex = 2
        Me.XGardIQSaveButton.Text = "Save"
        Me.XGardIQSaveButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Identifier = Nothing
        Me.Label5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label5.Location = New System.Drawing.Point(36, 118)
        Me.Label5.Name = "Label5"
        Me.Label5.OverrideColor = True
        Me.Label5.Prefix = Nothing
        Me.Label5.Size = New System.Drawing.Size(36, 19)
        Me.Label5.Suffix = Nothing
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Pass"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Identifier = Nothing
        Me.Label6.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label6.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label6.Location = New System.Drawing.Point(17, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.OverrideColor = True
        Me.Label6.Prefix = Nothing
        Me.Label6.Size = New System.Drawing.Size(55, 19)
        Me.Label6.Suffix = Nothing
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "User ID"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Identifier = Nothing
        Me.Label7.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label7.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label7.Location = New System.Drawing.Point(6, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.OverrideColor = True
        Me.Label7.Prefix = Nothing
        Me.Label7.Size = New System.Drawing.Size(66, 19)
        Me.Label7.Suffix = Nothing
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Database"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Identifier = Nothing
        Me.Label8.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label8.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label8.Location = New System.Drawing.Point(25, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.OverrideColor = True
        Me.Label8.Prefix = Nothing
        Me.Label8.Size = New System.Drawing.Size(47, 19)
        Me.Label8.Suffix = Nothing
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Server"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'XGardPass
        '
        Me.XGardPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XGardPass.Identifier = Nothing
        Me.XGardPass.IsChanged = False
        Me.XGardPass.IsError = False
        Me.XGardPass.IsReadOnly = False
        Me.XGardPass.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.XGardPass.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.XGardPass.Location = New System.Drawing.Point(78, 117)
        Me.XGardPass.Name = "XGardPass"
        Me.XGardPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.XGardPass.Prefix = Nothing
        Me.XGardPass.Size = New System.Drawing.Size(336, 26)
        Me.XGardPass.Suffix = Nothing
        Me.XGardPass.TabIndex = 0
        '
        'XGardUser
        '
        Me.XGardUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XGardUser.Identifier = Nothing
        Me.XGardUser.IsChanged = False
        Me.XGardUser.IsError = False
        Me.XGardUser.IsReadOnly = False
        Me.XGardUser.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.XGardUser.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.XGardUser.Location = New System.Drawing.Point(78, 86)
        Me.XGardUser.Name = "XGardUser"
        Me.XGardUser.Prefix = Nothing
        Me.XGardUser.Size = New System.Drawing.Size(336, 26)
        Me.XGardUser.Suffix = Nothing
        Me.XGardUser.TabIndex = 0
        '
        'XGardDatabase
        '
        Me.XGardDatabase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XGardDatabase.Identifier = Nothing
        Me.XGardDatabase.IsChanged = False
        Me.XGardDatabase.IsError = False
        Me.XGardDatabase.IsReadOnly = False
        Me.XGardDatabase.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.XGardDatabase.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.XGardDatabase.Location = New System.Drawing.Point(78, 55)
        Me.XGardDatabase.Name = "XGardDatabase"
        Me.XGardDatabase.Prefix = Nothing
        Me.XGardDatabase.Size = New System.Drawing.Size(336, 26)
        Me.XGardDatabase.Suffix = Nothing
        Me.XGardDatabase.TabIndex = 0
        '
        'XGardServer
        '
        Me.XGardServer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XGardServer.Identifier = Nothing
        Me.XGardServer.IsChanged = False
        Me.XGardServer.IsError = False
        Me.XGardServer.IsReadOnly = False
        Me.XGardServer.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.XGardServer.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.XGardServer.Location = New System.Drawing.Point(78, 24)
        Me.XGardServer.Name = "XGardServer"
        Me.XGardServer.Prefix = Nothing
        Me.XGardServer.Size = New System.Drawing.Size(336, 26)
        Me.XGardServer.Suffix = Nothing
        Me.XGardServer.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Collapsable = False
        Me.GroupBox1.Collapsed = False
        Me.GroupBox1.Controls.Add(Me.CommonServiceRepairSaveButton)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CommonServiceRepairPass)
        Me.GroupBox1.Controls.Add(Me.CommonServiceRepairUser)
        Me.GroupBox1.Controls.Add(Me.CommonServiceRepairDatabase)
        Me.GroupBox1.Controls.Add(Me.CommonServiceRepairServer)
        Me.GroupBox1.Identifier = Nothing
        Me.GroupBox1.ListStyle = False
        Me.GroupBox1.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Prefix = Nothing
        Me.GroupBox1.Size = New System.Drawing.Size(420, 182)
        Me.GroupBox1.Suffix = Nothing
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Common Service Repair"
        '
        'CommonServiceRepairSaveButton
        '
        Me.CommonServiceRepairSaveButton.AutosizeWidthOnText = False
        Me.CommonServiceRepairSaveButton.BackColor = System.Drawing.Color.Transparent
        Me.CommonServiceRepairSaveButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.CommonServiceRepairSaveButton.Flash = False
        Me.CommonServiceRepairSaveButton.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.CommonServiceRepairSaveButton.Identifier = Nothing
        Me.CommonServiceRepairSaveButton.Image = Nothing
        Me.CommonServiceRepairSaveButton.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.CommonServiceRepairSaveButton.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.CommonServiceRepairSaveButton.Location = New System.Drawing.Point(331, 148)
        Me.CommonServiceRepairSaveButton.MenuStyle = False
        Me.CommonServiceRepairSaveButton.MinimumAutosizeWidth = 20
        Me.CommonServiceRepairSaveButton.Name = "CommonServiceRepairSaveButton"
        Me.CommonServiceRepairSaveButton.PadAutosizeWidth = 5
        Me.CommonServiceRepairSaveButton.Prefix = Nothing
        Me.CommonServiceRepairSaveButton.Selected = False
        Me.CommonServiceRepairSaveButton.Size = New System.Drawing.Size(83, 28)
        Me.CommonServiceRepairSaveButton.Suffix = Nothing
        Me.CommonServiceRepairSaveButton.TabIndex = 2
        Me.CommonServiceRepairSaveButton.Text = "Save"
        Me.CommonServiceRepairSaveButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Identifier = Nothing
        Me.Label4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label4.Location = New System.Drawing.Point(36, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.OverrideColor = True
        Me.Label4.Prefix = Nothing
        Me.Label4.Size = New System.Drawing.Size(36, 19)
        Me.Label4.Suffix = Nothing
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Pass"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Identifier = Nothing
        Me.Label3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label3.Location = New System.Drawing.Point(17, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.OverrideColor = True
        Me.Label3.Prefix = Nothing
        Me.Label3.Size = New System.Drawing.Size(55, 19)
        Me.Label3.Suffix = Nothing
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "User ID"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Identifier = Nothing
        Me.Label2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label2.Location = New System.Drawing.Point(6, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.OverrideColor = True
        Me.Label2.Prefix = Nothing
        Me.Label2.Size = New System.Drawing.Size(66, 19)
        Me.Label2.Suffix = Nothing
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Database"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Identifier = Nothing
        Me.Label1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.Label1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.Label1.Location = New System.Drawing.Point(25, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.OverrideColor = True
        Me.Label1.Prefix = Nothing
        Me.Label1.Size = New System.Drawing.Size(47, 19)
        Me.Label1.Suffix = Nothing
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Server"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CommonServiceRepairPass
        '
        Me.CommonServiceRepairPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CommonServiceRepairPass.Identifier = Nothing
        Me.CommonServiceRepairPass.IsChanged = False
        Me.CommonServiceRepairPass.IsError = False
        Me.CommonServiceRepairPass.IsReadOnly = False
        Me.CommonServiceRepairPass.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.CommonServiceRepairPass.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.CommonServiceRepairPass.Location = New System.Drawing.Point(78, 117)
        Me.CommonServiceRepairPass.Name = "CommonServiceRepairPass"
        Me.CommonServiceRepairPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.CommonServiceRepairPass.Prefix = Nothing
        Me.CommonServiceRepairPass.Size = New System.Drawing.Size(336, 26)
        Me.CommonServiceRepairPass.Suffix = Nothing
        Me.CommonServiceRepairPass.TabIndex = 0
        '
        'CommonServiceRepairUser
        '
        Me.CommonServiceRepairUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CommonServiceRepairUser.Identifier = Nothing
        Me.CommonServiceRepairUser.IsChanged = False
        Me.CommonServiceRepairUser.IsError = False
        Me.CommonServiceRepairUser.IsReadOnly = False
        Me.CommonServiceRepairUser.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.CommonServiceRepairUser.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.CommonServiceRepairUser.Location = New System.Drawing.Point(78, 86)
        Me.CommonServiceRepairUser.Name = "CommonServiceRepairUser"
        Me.CommonServiceRepairUser.Prefix = Nothing
        Me.CommonServiceRepairUser.Size = New System.Drawing.Size(336, 26)
        Me.CommonServiceRepairUser.Suffix = Nothing
        Me.CommonServiceRepairUser.TabIndex = 0
        '
        'CommonServiceRepairDatabase
        '
        Me.CommonServiceRepairDatabase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CommonServiceRepairDatabase.Identifier = Nothing
        Me.CommonServiceRepairDatabase.IsChanged = False
        Me.CommonServiceRepairDatabase.IsError = False
        Me.CommonServiceRepairDatabase.IsReadOnly = False
        Me.CommonServiceRepairDatabase.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.CommonServiceRepairDatabase.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.CommonServiceRepairDatabase.Location = New System.Drawing.Point(78, 55)
        Me.CommonServiceRepairDatabase.Name = "CommonServiceRepairDatabase"
        Me.CommonServiceRepairDatabase.Prefix = Nothing
        Me.CommonServiceRepairDatabase.Size = New System.Drawing.Size(336, 26)
        Me.CommonServiceRepairDatabase.Suffix = Nothing
        Me.CommonServiceRepairDatabase.TabIndex = 0
        '
        'CommonServiceRepairServer
        '
        Me.CommonServiceRepairServer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CommonServiceRepairServer.Identifier = Nothing
        Me.CommonServiceRepairServer.IsChanged = False
        Me.CommonServiceRepairServer.IsError = False
        Me.CommonServiceRepairServer.IsReadOnly = False
        Me.CommonServiceRepairServer.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.CommonServiceRepairServer.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Trial
        Me.CommonServiceRepairServer.Location = New System.Drawing.Point(78, 24)
        Me.CommonServiceRepairServer.Name = "CommonServiceRepairServer"
        Me.CommonServiceRepairServer.Prefix = Nothing
        Me.CommonServiceRepairServer.Size = New System.Drawing.Size(336, 26)
        Me.CommonServiceRepairServer.Suffix = Nothing
        Me.CommonServiceRepairServer.TabIndex = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 100
        '
        'dlgSettings
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(577, 544)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ForeColor = System.Drawing.Color.White
        Me.HideCloseButton = False
        Me.Identifier = "Settings"
        Me.Name = "dlgSettings"
        Me.Text = "Settings"
        Me.pnlDialog.ResumeLayout(False)
        Me.tcSettings.ResumeLayout(False)
        Me.tpApplication.ResumeLayout(False)
        Me.tlpApplication.ResumeLayout(False)
        Me.tlpApplication.PerformLayout()
        CType(Me.nudMaxLogs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpScan.ResumeLayout(False)
        Me.tlpScanning.ResumeLayout(False)
        Me.tlpScanning.PerformLayout()
        Me.grpBehaviour.ResumeLayout(False)
        Me.grpBehaviour.PerformLayout()
        Me.grpBaud.ResumeLayout(False)
        Me.tlpBaud.ResumeLayout(False)
        Me.tlpBaud.PerformLayout()
        Me.grpCOMPorts.ResumeLayout(False)
        Me.tlpCOM.ResumeLayout(False)
        Me.tlpCOM.PerformLayout()
        Me.tpLocalisation.ResumeLayout(False)
        Me.tlpLocalisation.ResumeLayout(False)
        Me.tlpLocalisation.PerformLayout()
        Me.tpReporting.ResumeLayout(False)
        Me.tlpReporting.ResumeLayout(False)
        Me.tlpReporting.PerformLayout()
        Me.tpCynorel.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tpConnections.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
