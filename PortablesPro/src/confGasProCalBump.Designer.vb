Option Explicit On
Imports Renriren.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confGasProCalBump
    Inherits ConfigSection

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
        Me.tlpConfig2 = New Renriren.Controls.TableLayoutPanel()
        Me.lblLockCalDue = New Renriren.Controls.Label()
        Me.lblLockBumpFail = New Renriren.Controls.Label()
        Me.lblCalBumpFail = New Renriren.Controls.Label()
        Me.chkLockCalDue = New Renriren.Controls.CheckBox()
        Me.chkLockBumpFail = New Renriren.Controls.CheckBox()
        Me.chkCalBumpFail = New Renriren.Controls.CheckBox()
        Me.tlpConfig1 = New Renriren.Controls.TableLayoutPanel()
        Me.lblBumpType = New Renriren.Controls.Label()
        Me.lblIntermittentInterval = New Renriren.Controls.Label()
        Me.lblBumpCalInterval = New Renriren.Controls.Label()
        Me.cmbBump = New Renriren.Controls.ComboBox()
        Me.nudBumpInterval = New Renriren.Controls.NumericUpDown()
        Me.nudBumpCalInterval = New Renriren.Controls.NumericUpDown()
        Me.tlpConfig2.SuspendLayout()
        Me.tlpConfig1.SuspendLayout()
        CType(Me.nudBumpInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpCalInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpConfig2
        '
        Me.tlpConfig2.AutoSize = True
        Me.tlpConfig2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig2.ColumnCount = 2
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig2.Controls.Add(Me.lblLockCalDue, 0, 0)
        Me.tlpConfig2.Controls.Add(Me.lblLockBumpFail, 0, 1)
        Me.tlpConfig2.Controls.Add(Me.lblCalBumpFail, 0, 2)
        Me.tlpConfig2.Controls.Add(Me.chkLockCalDue, 1, 0)
        Me.tlpConfig2.Controls.Add(Me.chkLockBumpFail, 1, 1)
        Me.tlpConfig2.Controls.Add(Me.chkCalBumpFail, 1, 2)
        Me.tlpConfig2.Location = New System.Drawing.Point(530, 10)
        Me.tlpConfig2.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig2.Name = "tlpConfig2"
        Me.tlpConfig2.RowCount = 3
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.Size = New System.Drawing.Size(221, 93)
        Me.tlpConfig2.TabIndex = 1
        '
        'lblLockCalDue
        '
        Me.lblLockCalDue.AutoSize = True
        Me.lblLockCalDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLockCalDue.Identifier = "LockOnCalDue"
        Me.lblLockCalDue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblLockCalDue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Gold
        Me.lblLockCalDue.Location = New System.Drawing.Point(3, 0)
        Me.lblLockCalDue.Name = "lblLockCalDue"
        Me.lblLockCalDue.OverrideColor = True
        Me.lblLockCalDue.Padding = New System.Windows.Forms.Padding(0, 8, 0, 8)
        Me.lblLockCalDue.Prefix = Nothing
        Me.lblLockCalDue.Size = New System.Drawing.Size(194, 31)
        Me.lblLockCalDue.Suffix = Nothing
        Me.lblLockCalDue.TabIndex = 0
        Me.lblLockCalDue.Text = "Lock on Cal Due"
        Me.lblLockCalDue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLockBumpFail
        '
        Me.lblLockBumpFail.AutoSize = True
        Me.lblLockBumpFail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLockBumpFail.Identifier = "LockOnBumpFail"
        Me.lblLockBumpFail.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblLockBumpFail.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Gold
        Me.lblLockBumpFail.Location = New System.Drawing.Point(3, 31)
        Me.lblLockBumpFail.Name = "lblLockBumpFail"
        Me.lblLockBumpFail.OverrideColor = True
        Me.lblLockBumpFail.Padding = New System.Windows.Forms.Padding(0, 8, 0, 8)
        Me.lblLockBumpFail.Prefix = Nothing
        Me.lblLockBumpFail.Size = New System.Drawing.Size(194, 31)
        Me.lblLockBumpFail.Suffix = Nothing
        Me.lblLockBumpFail.TabIndex = 1
        Me.lblLockBumpFail.Text = "Lock on Bump Fail"
        Me.lblLockBumpFail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCalBumpFail
        '
        Me.lblCalBumpFail.AutoSize = True
        Me.lblCalBumpFail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCalBumpFail.Identifier = "CalOnBumpFail"
        Me.lblCalBumpFail.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblCalBumpFail.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Calibration
        Me.lblCalBumpFail.Location = New System.Drawing.Point(3, 62)
        Me.lblCalBumpFail.Name = "lblCalBumpFail"
        Me.lblCalBumpFail.OverrideColor = True
        Me.lblCalBumpFail.Padding = New System.Windows.Forms.Padding(0, 8, 0, 8)
        Me.lblCalBumpFail.Prefix = Nothing
        Me.lblCalBumpFail.Size = New System.Drawing.Size(194, 31)
        Me.lblCalBumpFail.Suffix = Nothing
        Me.lblCalBumpFail.TabIndex = 2
        Me.lblCalBumpFail.Text = "Cal on Bump Fail"
        Me.lblCalBumpFail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkLockCalDue
        '
        Me.chkLockCalDue.AutoSize = True
        Me.chkLockCalDue.Identifier = Nothing
        Me.chkLockCalDue.IsChanged = False
        Me.chkLockCalDue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.chkLockCalDue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Gold
        Me.chkLockCalDue.Location = New System.Drawing.Point(203, 3)
        Me.chkLockCalDue.Name = "chkLockCalDue"
        Me.chkLockCalDue.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkLockCalDue.PartnerLabel = Nothing
        Me.chkLockCalDue.Prefix = Nothing
        Me.chkLockCalDue.Size = New System.Drawing.Size(15, 19)
        Me.chkLockCalDue.Suffix = Nothing
        Me.chkLockCalDue.TabIndex = 3
        Me.chkLockCalDue.UseVisualStyleBackColor = True
        Me.chkLockCalDue.WordWrap = False
        '
        'chkLockBumpFail
        '
        Me.chkLockBumpFail.AutoSize = True
        Me.chkLockBumpFail.Identifier = Nothing
        Me.chkLockBumpFail.IsChanged = False
        Me.chkLockBumpFail.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.chkLockBumpFail.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Gold
        Me.chkLockBumpFail.Location = New System.Drawing.Point(203, 34)
        Me.chkLockBumpFail.Name = "chkLockBumpFail"
        Me.chkLockBumpFail.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkLockBumpFail.PartnerLabel = Nothing
        Me.chkLockBumpFail.Prefix = Nothing
        Me.chkLockBumpFail.Size = New System.Drawing.Size(15, 19)
        Me.chkLockBumpFail.Suffix = Nothing
        Me.chkLockBumpFail.TabIndex = 4
        Me.chkLockBumpFail.UseVisualStyleBackColor = True
        Me.chkLockBumpFail.WordWrap = False
        '
        'chkCalBumpFail
        '
        Me.chkCalBumpFail.AutoSize = True
        Me.chkCalBumpFail.Identifier = Nothing
        Me.chkCalBumpFail.IsChanged = False
        Me.chkCalBumpFail.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.chkCalBumpFail.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Calibration
        Me.chkCalBumpFail.Location = New System.Drawing.Point(203, 65)
        Me.chkCalBumpFail.Name = "chkCalBumpFail"
        Me.chkCalBumpFail.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkCalBumpFail.PartnerLabel = Nothing
        Me.chkCalBumpFail.Prefix = Nothing
        Me.chkCalBumpFail.Size = New System.Drawing.Size(15, 19)
        Me.chkCalBumpFail.Suffix = Nothing
        Me.chkCalBumpFail.TabIndex = 5
        Me.chkCalBumpFail.UseVisualStyleBackColor = True
        Me.chkCalBumpFail.WordWrap = False
        '
        'tlpConfig1
        '
        Me.tlpConfig1.AutoSize = True
        Me.tlpConfig1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig1.ColumnCount = 2
        Me.tlpConfig1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig1.Controls.Add(Me.lblBumpType, 0, 0)
        Me.tlpConfig1.Controls.Add(Me.lblIntermittentInterval, 0, 1)
        Me.tlpConfig1.Controls.Add(Me.lblBumpCalInterval, 0, 2)
        Me.tlpConfig1.Controls.Add(Me.cmbBump, 1, 0)
        Me.tlpConfig1.Controls.Add(Me.nudBumpInterval, 1, 1)
        Me.tlpConfig1.Controls.Add(Me.nudBumpCalInterval, 1, 2)
        Me.tlpConfig1.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig1.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig1.Name = "tlpConfig1"
        Me.tlpConfig1.RowCount = 3
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.Size = New System.Drawing.Size(350, 88)
        Me.tlpConfig1.TabIndex = 2
        '
        'lblBumpType
        '
        Me.lblBumpType.AutoSize = True
        Me.lblBumpType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBumpType.Identifier = "BumpType"
        Me.lblBumpType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblBumpType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Gold
        Me.lblBumpType.Location = New System.Drawing.Point(3, 0)
        Me.lblBumpType.Name = "lblBumpType"
        Me.lblBumpType.OverrideColor = True
        Me.lblBumpType.Prefix = Nothing
        Me.lblBumpType.Size = New System.Drawing.Size(194, 30)
        Me.lblBumpType.Suffix = Nothing
        Me.lblBumpType.TabIndex = 0
        Me.lblBumpType.Text = "Bump Test Type"
        Me.lblBumpType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIntermittentInterval
        '
        Me.lblIntermittentInterval.AutoSize = True
        Me.lblIntermittentInterval.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIntermittentInterval.Identifier = "IntermittentBumpInterval"
        Me.lblIntermittentInterval.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblIntermittentInterval.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Gold
        Me.lblIntermittentInterval.Location = New System.Drawing.Point(3, 30)
        Me.lblIntermittentInterval.Name = "lblIntermittentInterval"
        Me.lblIntermittentInterval.OverrideColor = True
        Me.lblIntermittentInterval.Prefix = Nothing
        Me.lblIntermittentInterval.Size = New System.Drawing.Size(194, 29)
        Me.lblIntermittentInterval.Suffix = Nothing
        Me.lblIntermittentInterval.TabIndex = 1
        Me.lblIntermittentInterval.Text = "Intermittent Bump Interval"
        Me.lblIntermittentInterval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBumpCalInterval
        '
        Me.lblBumpCalInterval.AutoSize = True
        Me.lblBumpCalInterval.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBumpCalInterval.Identifier = "BumpCalInterval"
        Me.lblBumpCalInterval.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblBumpCalInterval.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Calibration
        Me.lblBumpCalInterval.Location = New System.Drawing.Point(3, 59)
        Me.lblBumpCalInterval.Name = "lblBumpCalInterval"
        Me.lblBumpCalInterval.OverrideColor = True
        Me.lblBumpCalInterval.Prefix = Nothing
        Me.lblBumpCalInterval.Size = New System.Drawing.Size(194, 29)
        Me.lblBumpCalInterval.Suffix = Nothing
        Me.lblBumpCalInterval.TabIndex = 2
        Me.lblBumpCalInterval.Text = "Bump Calibration Interval"
        Me.lblBumpCalInterval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbBump
        '
        Me.cmbBump.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbBump.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBump.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBump.FormattingEnabled = True
        Me.cmbBump.IsChanged = False
        Me.cmbBump.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.cmbBump.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Gold
        Me.cmbBump.Location = New System.Drawing.Point(203, 3)
        Me.cmbBump.Name = "cmbBump"
        Me.cmbBump.SelectedTag = Nothing
        Me.cmbBump.Size = New System.Drawing.Size(144, 24)
        Me.cmbBump.TabIndex = 3
        Me.cmbBump.TextInputIsAllowed = False
        '
        'nudBumpInterval
        '
        Me.nudBumpInterval.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudBumpInterval.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpInterval.ForeColor = System.Drawing.Color.Black
        Me.nudBumpInterval.InError = False
        Me.nudBumpInterval.IsChanged = False
        Me.nudBumpInterval.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.nudBumpInterval.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Gold
        Me.nudBumpInterval.Location = New System.Drawing.Point(203, 33)
        Me.nudBumpInterval.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudBumpInterval.Name = "nudBumpInterval"
        Me.nudBumpInterval.Size = New System.Drawing.Size(144, 23)
        Me.nudBumpInterval.TabIndex = 4
        Me.nudBumpInterval.UnitString = ""
        Me.nudBumpInterval.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudBumpCalInterval
        '
        Me.nudBumpCalInterval.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudBumpCalInterval.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpCalInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpCalInterval.ForeColor = System.Drawing.Color.Black
        Me.nudBumpCalInterval.InError = False
        Me.nudBumpCalInterval.IsChanged = False
        Me.nudBumpCalInterval.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.nudBumpCalInterval.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Calibration
        Me.nudBumpCalInterval.Location = New System.Drawing.Point(203, 62)
        Me.nudBumpCalInterval.Maximum = New Decimal(New Integer() {730, 0, 0, 0})
        Me.nudBumpCalInterval.Name = "nudBumpCalInterval"
        Me.nudBumpCalInterval.Size = New System.Drawing.Size(144, 23)
        Me.nudBumpCalInterval.TabIndex = 5
        Me.nudBumpCalInterval.UnitString = ""
        Me.nudBumpCalInterval.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'confGasProCalBump
        '
        Me.Controls.Add(Me.tlpConfig1)
        Me.Controls.Add(Me.tlpConfig2)
        Me.Name = "confGasProCalBump"
        Me.Size = New System.Drawing.Size(847, 123)
        Me.tlpConfig2.ResumeLayout(False)
        Me.tlpConfig2.PerformLayout()
        Me.tlpConfig1.ResumeLayout(False)
        Me.tlpConfig1.PerformLayout()
        CType(Me.nudBumpInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpCalInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpConfig2 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblLockCalDue As Renriren.Controls.Label
    Friend WithEvents lblLockBumpFail As Renriren.Controls.Label
    Friend WithEvents lblCalBumpFail As Renriren.Controls.Label
    Friend WithEvents chkLockCalDue As Renriren.Controls.CheckBox
    Friend WithEvents chkLockBumpFail As Renriren.Controls.CheckBox
    Friend WithEvents chkCalBumpFail As Renriren.Controls.CheckBox
    Friend WithEvents tlpConfig1 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblBumpType As Renriren.Controls.Label
    Friend WithEvents lblIntermittentInterval As Renriren.Controls.Label
    Friend WithEvents lblBumpCalInterval As Renriren.Controls.Label
    Friend WithEvents cmbBump As Renriren.Controls.ComboBox
    Friend WithEvents nudBumpInterval As Renriren.Controls.NumericUpDown
    Friend WithEvents nudBumpCalInterval As Renriren.Controls.NumericUpDown

End Class
