<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confGasProGeneral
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
        Me.lblThresholdEnabled = New Renriren.Controls.Label()
        Me.lblLoggingInterval = New Renriren.Controls.Label()
        Me.lblConfig = New Renriren.Controls.Label()
        Me.chkAllowUserConfig = New Renriren.Controls.CheckBox()
        Me.lblPumped = New Renriren.Controls.Label()
        Me.chkPumped = New Renriren.Controls.CheckBox()
        Me.chkLogging = New Renriren.Controls.CheckBox()
        Me.nudLogging = New Renriren.Controls.NumericUpDown()
        Me.lblConfidenceStrategy = New Renriren.Controls.Label()
        Me.lblConfidenceInterval = New Renriren.Controls.Label()
        Me.cmbConfidence = New Renriren.Controls.ComboBox()
        Me.nudConfidence = New Renriren.Controls.NumericUpDown()
        Me.tlpConfig1 = New Renriren.Controls.TableLayoutPanel()
        Me.lblBacklight = New Renriren.Controls.Label()
        Me.cmbBacklight = New Renriren.Controls.ComboBox()
        Me.cmbStartup = New Renriren.Controls.ComboBox()
        Me.lblStartup = New Renriren.Controls.Label()
        Me.tlpConfig2.SuspendLayout()
        CType(Me.nudLogging, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudConfidence, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.tlpConfig2.Controls.Add(Me.lblThresholdEnabled, 0, 2)
        Me.tlpConfig2.Controls.Add(Me.lblLoggingInterval, 0, 3)
        Me.tlpConfig2.Controls.Add(Me.lblConfig, 0, 0)
        Me.tlpConfig2.Controls.Add(Me.chkAllowUserConfig, 1, 0)
        Me.tlpConfig2.Controls.Add(Me.lblPumped, 0, 1)
        Me.tlpConfig2.Controls.Add(Me.chkPumped, 1, 1)
        Me.tlpConfig2.Controls.Add(Me.chkLogging, 1, 2)
        Me.tlpConfig2.Controls.Add(Me.nudLogging, 1, 3)
        Me.tlpConfig2.Location = New System.Drawing.Point(530, 10)
        Me.tlpConfig2.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig2.Name = "tlpConfig2"
        Me.tlpConfig2.RowCount = 4
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.Size = New System.Drawing.Size(350, 116)
        Me.tlpConfig2.TabIndex = 1
        '
        'lblThresholdEnabled
        '
        Me.lblThresholdEnabled.AutoSize = True
        Me.lblThresholdEnabled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblThresholdEnabled.Identifier = "ThresholdLogging"
        Me.lblThresholdEnabled.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblThresholdEnabled.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BasicHarmony
        Me.lblThresholdEnabled.Location = New System.Drawing.Point(3, 58)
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
        Me.lblLoggingInterval.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblLoggingInterval.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BasicHarmony
        Me.lblLoggingInterval.Location = New System.Drawing.Point(3, 87)
        Me.lblLoggingInterval.Name = "lblLoggingInterval"
        Me.lblLoggingInterval.OverrideColor = True
        Me.lblLoggingInterval.Prefix = Nothing
        Me.lblLoggingInterval.Size = New System.Drawing.Size(194, 29)
        Me.lblLoggingInterval.Suffix = Nothing
        Me.lblLoggingInterval.TabIndex = 3
        Me.lblLoggingInterval.Text = "Logging Interval (secs)"
        Me.lblLoggingInterval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblConfig
        '
        Me.lblConfig.AutoSize = True
        Me.lblConfig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConfig.Identifier = "AllowUserConfigAdjust"
        Me.lblConfig.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblConfig.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BasicHarmony
        Me.lblConfig.Location = New System.Drawing.Point(3, 0)
        Me.lblConfig.Name = "lblConfig"
        Me.lblConfig.OverrideColor = True
        Me.lblConfig.Prefix = Nothing
        Me.lblConfig.Size = New System.Drawing.Size(194, 29)
        Me.lblConfig.Suffix = Nothing
        Me.lblConfig.TabIndex = 0
        Me.lblConfig.Text = "Allow User Config Adjustment"
        Me.lblConfig.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkAllowUserConfig
        '
        Me.chkAllowUserConfig.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAllowUserConfig.AutoSize = True
        Me.chkAllowUserConfig.Identifier = Nothing
        Me.chkAllowUserConfig.IsChanged = False
        Me.chkAllowUserConfig.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkAllowUserConfig.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BasicHarmony
        Me.chkAllowUserConfig.Location = New System.Drawing.Point(203, 3)
        Me.chkAllowUserConfig.Name = "chkAllowUserConfig"
        Me.chkAllowUserConfig.Padding = New System.Windows.Forms.Padding(0, 5, 0, 4)
        Me.chkAllowUserConfig.PartnerLabel = Nothing
        Me.chkAllowUserConfig.Prefix = Nothing
        Me.chkAllowUserConfig.Size = New System.Drawing.Size(144, 23)
        Me.chkAllowUserConfig.Suffix = Nothing
        Me.chkAllowUserConfig.TabIndex = 4
        Me.chkAllowUserConfig.UseVisualStyleBackColor = True
        Me.chkAllowUserConfig.WordWrap = False
        '
        'lblPumped
        '
        Me.lblPumped.AutoSize = True
        Me.lblPumped.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPumped.Identifier = "Pumped"
        Me.lblPumped.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblPumped.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Harmony
        Me.lblPumped.Location = New System.Drawing.Point(3, 29)
        Me.lblPumped.Name = "lblPumped"
        Me.lblPumped.OverrideColor = True
        Me.lblPumped.Prefix = Nothing
        Me.lblPumped.Size = New System.Drawing.Size(194, 29)
        Me.lblPumped.Suffix = Nothing
        Me.lblPumped.TabIndex = 2
        Me.lblPumped.Text = "Pumped"
        Me.lblPumped.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkPumped
        '
        Me.chkPumped.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPumped.AutoSize = True
        Me.chkPumped.Identifier = Nothing
        Me.chkPumped.IsChanged = False
        Me.chkPumped.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkPumped.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Harmony
        Me.chkPumped.Location = New System.Drawing.Point(203, 32)
        Me.chkPumped.Name = "chkPumped"
        Me.chkPumped.Padding = New System.Windows.Forms.Padding(0, 5, 0, 4)
        Me.chkPumped.PartnerLabel = Nothing
        Me.chkPumped.Prefix = Nothing
        Me.chkPumped.Size = New System.Drawing.Size(144, 23)
        Me.chkPumped.Suffix = Nothing
        Me.chkPumped.TabIndex = 6
        Me.chkPumped.UseVisualStyleBackColor = True
        Me.chkPumped.WordWrap = False
        '
        'chkLogging
        '
        Me.chkLogging.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLogging.AutoSize = True
        Me.chkLogging.Identifier = Nothing
        Me.chkLogging.IsChanged = False
        Me.chkLogging.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkLogging.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BasicHarmony
        Me.chkLogging.Location = New System.Drawing.Point(203, 61)
        Me.chkLogging.Name = "chkLogging"
        Me.chkLogging.Padding = New System.Windows.Forms.Padding(0, 5, 0, 4)
        Me.chkLogging.PartnerLabel = Nothing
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
        Me.nudLogging.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudLogging.ForeColor = System.Drawing.Color.Black
        Me.nudLogging.InError = False
        Me.nudLogging.IsChanged = False
        Me.nudLogging.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudLogging.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BasicHarmony
        Me.nudLogging.Location = New System.Drawing.Point(203, 90)
        Me.nudLogging.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.nudLogging.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudLogging.Name = "nudLogging"
        Me.nudLogging.Size = New System.Drawing.Size(144, 23)
        Me.nudLogging.TabIndex = 7
        Me.nudLogging.UnitString = ""
        Me.nudLogging.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblConfidenceStrategy
        '
        Me.lblConfidenceStrategy.AutoSize = True
        Me.lblConfidenceStrategy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConfidenceStrategy.Identifier = "ConfidenceStrategy"
        Me.lblConfidenceStrategy.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblConfidenceStrategy.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BasicHarmony
        Me.lblConfidenceStrategy.Location = New System.Drawing.Point(3, 30)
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
        Me.lblConfidenceInterval.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblConfidenceInterval.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BasicHarmony
        Me.lblConfidenceInterval.Location = New System.Drawing.Point(3, 60)
        Me.lblConfidenceInterval.Name = "lblConfidenceInterval"
        Me.lblConfidenceInterval.OverrideColor = True
        Me.lblConfidenceInterval.Prefix = Nothing
        Me.lblConfidenceInterval.Size = New System.Drawing.Size(194, 29)
        Me.lblConfidenceInterval.Suffix = Nothing
        Me.lblConfidenceInterval.TabIndex = 1
        Me.lblConfidenceInterval.Text = "Confidence Interval (secs)"
        Me.lblConfidenceInterval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbConfidence
        '
        Me.cmbConfidence.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbConfidence.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbConfidence.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbConfidence.FormattingEnabled = True
        Me.cmbConfidence.IsChanged = False
        Me.cmbConfidence.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbConfidence.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BasicHarmony
        Me.cmbConfidence.Location = New System.Drawing.Point(203, 33)
        Me.cmbConfidence.Name = "cmbConfidence"
        Me.cmbConfidence.Size = New System.Drawing.Size(144, 24)
        Me.cmbConfidence.TabIndex = 4
        Me.cmbConfidence.TextInputIsAllowed = False
        '
        'nudConfidence
        '
        Me.nudConfidence.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudConfidence.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudConfidence.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudConfidence.ForeColor = System.Drawing.Color.Black
        Me.nudConfidence.InError = False
        Me.nudConfidence.IsChanged = False
        Me.nudConfidence.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudConfidence.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BasicHarmony
        Me.nudConfidence.Location = New System.Drawing.Point(203, 63)
        Me.nudConfidence.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudConfidence.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudConfidence.Name = "nudConfidence"
        Me.nudConfidence.Size = New System.Drawing.Size(144, 23)
        Me.nudConfidence.TabIndex = 5
        Me.nudConfidence.UnitString = ""
        Me.nudConfidence.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'tlpConfig1
        '
        Me.tlpConfig1.AutoSize = True
        Me.tlpConfig1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig1.ColumnCount = 2
        Me.tlpConfig1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig1.Controls.Add(Me.lblConfidenceStrategy, 0, 1)
        Me.tlpConfig1.Controls.Add(Me.lblBacklight, 0, 3)
        Me.tlpConfig1.Controls.Add(Me.lblConfidenceInterval, 0, 2)
        Me.tlpConfig1.Controls.Add(Me.cmbConfidence, 1, 1)
        Me.tlpConfig1.Controls.Add(Me.cmbBacklight, 1, 3)
        Me.tlpConfig1.Controls.Add(Me.cmbStartup, 1, 0)
        Me.tlpConfig1.Controls.Add(Me.nudConfidence, 1, 2)
        Me.tlpConfig1.Controls.Add(Me.lblStartup, 0, 0)
        Me.tlpConfig1.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig1.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig1.Name = "tlpConfig1"
        Me.tlpConfig1.RowCount = 4
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.Size = New System.Drawing.Size(350, 119)
        Me.tlpConfig1.TabIndex = 2
        '
        'lblBacklight
        '
        Me.lblBacklight.AutoSize = True
        Me.lblBacklight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBacklight.Identifier = "BacklightControl"
        Me.lblBacklight.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblBacklight.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BasicHarmony
        Me.lblBacklight.Location = New System.Drawing.Point(3, 89)
        Me.lblBacklight.Name = "lblBacklight"
        Me.lblBacklight.OverrideColor = True
        Me.lblBacklight.Prefix = Nothing
        Me.lblBacklight.Size = New System.Drawing.Size(194, 30)
        Me.lblBacklight.Suffix = Nothing
        Me.lblBacklight.TabIndex = 3
        Me.lblBacklight.Text = "Backlight Control"
        Me.lblBacklight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbBacklight
        '
        Me.cmbBacklight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbBacklight.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBacklight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBacklight.FormattingEnabled = True
        Me.cmbBacklight.IsChanged = False
        Me.cmbBacklight.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbBacklight.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BasicHarmony
        Me.cmbBacklight.Location = New System.Drawing.Point(203, 92)
        Me.cmbBacklight.Name = "cmbBacklight"
        Me.cmbBacklight.Size = New System.Drawing.Size(144, 24)
        Me.cmbBacklight.TabIndex = 7
        Me.cmbBacklight.TextInputIsAllowed = False
        '
        'cmbStartup
        '
        Me.cmbStartup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbStartup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbStartup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStartup.FormattingEnabled = True
        Me.cmbStartup.IsChanged = False
        Me.cmbStartup.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbStartup.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BasicHarmony
        Me.cmbStartup.Location = New System.Drawing.Point(203, 3)
        Me.cmbStartup.Name = "cmbStartup"
        Me.cmbStartup.Size = New System.Drawing.Size(144, 24)
        Me.cmbStartup.TabIndex = 5
        Me.cmbStartup.TextInputIsAllowed = False
        '
        'lblStartup
        '
        Me.lblStartup.AutoSize = True
        Me.lblStartup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStartup.Identifier = "StartupAction"
        Me.lblStartup.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblStartup.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BasicHarmony
        Me.lblStartup.Location = New System.Drawing.Point(3, 0)
        Me.lblStartup.Name = "lblStartup"
        Me.lblStartup.OverrideColor = True
        Me.lblStartup.Prefix = Nothing
        Me.lblStartup.Size = New System.Drawing.Size(194, 30)
        Me.lblStartup.Suffix = Nothing
        Me.lblStartup.TabIndex = 1
        Me.lblStartup.Text = "Startup Action"
        Me.lblStartup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'confGasProGeneral
        '
        Me.Controls.Add(Me.tlpConfig1)
        Me.Controls.Add(Me.tlpConfig2)
        Me.Identifier = "General"
        Me.Name = "confGasProGeneral"
        Me.Size = New System.Drawing.Size(977, 149)
        Me.tlpConfig2.ResumeLayout(False)
        Me.tlpConfig2.PerformLayout()
        CType(Me.nudLogging, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudConfidence, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpConfig1.ResumeLayout(False)
        Me.tlpConfig1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpConfig2 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpConfig1 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblConfidenceStrategy As Renriren.Controls.Label
    Friend WithEvents lblConfidenceInterval As Renriren.Controls.Label
    Friend WithEvents lblThresholdEnabled As Renriren.Controls.Label
    Friend WithEvents lblLoggingInterval As Renriren.Controls.Label
    Friend WithEvents cmbConfidence As Renriren.Controls.ComboBox
    Friend WithEvents nudConfidence As Renriren.Controls.NumericUpDown
    Friend WithEvents chkLogging As Renriren.Controls.CheckBox
    Friend WithEvents nudLogging As Renriren.Controls.NumericUpDown
    Friend WithEvents lblConfig As Renriren.Controls.Label
    Friend WithEvents lblStartup As Renriren.Controls.Label
    Friend WithEvents lblPumped As Renriren.Controls.Label
    Friend WithEvents lblBacklight As Renriren.Controls.Label
    Friend WithEvents chkAllowUserConfig As Renriren.Controls.CheckBox
    Friend WithEvents cmbStartup As Renriren.Controls.ComboBox
    Friend WithEvents chkPumped As Renriren.Controls.CheckBox
    Friend WithEvents cmbBacklight As Renriren.Controls.ComboBox
End Class
