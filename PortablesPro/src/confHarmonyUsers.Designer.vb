<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confHarmonyUsers
    Inherits Crowcon.Controls.ConfigSection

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
        Me.tlpConfig = New Crowcon.Controls.TableLayoutPanel()
        Me.txtUser1 = New Crowcon.Controls.TextBox()
        Me.txtUser2 = New Crowcon.Controls.TextBox()
        Me.txtUser3 = New Crowcon.Controls.TextBox()
        Me.txtUser4 = New Crowcon.Controls.TextBox()
        Me.txtUser5 = New Crowcon.Controls.TextBox()
        Me.lblActive = New Crowcon.Controls.Label()
        Me.tlpLabels = New Crowcon.Controls.TableLayoutPanel()
        Me.lblUser1 = New Crowcon.Controls.Label()
        Me.lblUser2 = New Crowcon.Controls.Label()
        Me.lblUser3 = New Crowcon.Controls.Label()
        Me.lblUser4 = New Crowcon.Controls.Label()
        Me.lblUser5 = New Crowcon.Controls.Label()
        Me.radUser5 = New Crowcon.Controls.RadioButton()
        Me.radUser4 = New Crowcon.Controls.RadioButton()
        Me.radUser3 = New Crowcon.Controls.RadioButton()
        Me.radUser2 = New Crowcon.Controls.RadioButton()
        Me.radUser1 = New Crowcon.Controls.RadioButton()
        Me.tlpConfig.SuspendLayout()
        Me.tlpLabels.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpConfig
        '
        Me.tlpConfig.AutoSize = True
        Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig.ColumnCount = 2
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig.Controls.Add(Me.txtUser1, 1, 1)
        Me.tlpConfig.Controls.Add(Me.txtUser2, 1, 2)
        Me.tlpConfig.Controls.Add(Me.txtUser3, 1, 3)
        Me.tlpConfig.Controls.Add(Me.txtUser4, 1, 4)
        Me.tlpConfig.Controls.Add(Me.txtUser5, 1, 5)
        Me.tlpConfig.Controls.Add(Me.lblActive, 0, 0)
        Me.tlpConfig.Controls.Add(Me.tlpLabels, 0, 1)
        Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.RowCount = 6
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(350, 160)
        Me.tlpConfig.TabIndex = 1
        '
        'txtUser1
        '
        Me.txtUser1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUser1.Identifier = Nothing
        Me.txtUser1.IsChanged = False
        Me.txtUser1.IsError = False
        Me.txtUser1.IsReadOnly = False
        Me.txtUser1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtUser1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtUser1.Location = New System.Drawing.Point(203, 18)
        Me.txtUser1.MaxLength = 24
        Me.txtUser1.Name = "txtUser1"
        Me.txtUser1.Prefix = Nothing
        Me.txtUser1.Size = New System.Drawing.Size(144, 23)
        Me.txtUser1.Suffix = Nothing
        Me.txtUser1.TabIndex = 7
        '
        'txtUser2
        '
        Me.txtUser2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUser2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUser2.Identifier = Nothing
        Me.txtUser2.IsChanged = False
        Me.txtUser2.IsError = False
        Me.txtUser2.IsReadOnly = False
        Me.txtUser2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtUser2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtUser2.Location = New System.Drawing.Point(203, 47)
        Me.txtUser2.MaxLength = 24
        Me.txtUser2.Name = "txtUser2"
        Me.txtUser2.Prefix = Nothing
        Me.txtUser2.Size = New System.Drawing.Size(144, 23)
        Me.txtUser2.Suffix = Nothing
        Me.txtUser2.TabIndex = 8
        '
        'txtUser3
        '
        Me.txtUser3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUser3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUser3.Identifier = Nothing
        Me.txtUser3.IsChanged = False
        Me.txtUser3.IsError = False
        Me.txtUser3.IsReadOnly = False
        Me.txtUser3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtUser3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtUser3.Location = New System.Drawing.Point(203, 76)
        Me.txtUser3.MaxLength = 24
        Me.txtUser3.Name = "txtUser3"
        Me.txtUser3.Prefix = Nothing
        Me.txtUser3.Size = New System.Drawing.Size(144, 23)
        Me.txtUser3.Suffix = Nothing
        Me.txtUser3.TabIndex = 9
        '
        'txtUser4
        '
        Me.txtUser4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUser4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUser4.Identifier = Nothing
        Me.txtUser4.IsChanged = False
        Me.txtUser4.IsError = False
        Me.txtUser4.IsReadOnly = False
        Me.txtUser4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtUser4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtUser4.Location = New System.Drawing.Point(203, 105)
        Me.txtUser4.MaxLength = 24
        Me.txtUser4.Name = "txtUser4"
        Me.txtUser4.Prefix = Nothing
        Me.txtUser4.Size = New System.Drawing.Size(144, 23)
        Me.txtUser4.Suffix = Nothing
        Me.txtUser4.TabIndex = 10
        '
        'txtUser5
        '
        Me.txtUser5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUser5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUser5.Identifier = Nothing
        Me.txtUser5.IsChanged = False
        Me.txtUser5.IsError = False
        Me.txtUser5.IsReadOnly = False
        Me.txtUser5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.txtUser5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.txtUser5.Location = New System.Drawing.Point(203, 134)
        Me.txtUser5.MaxLength = 24
        Me.txtUser5.Name = "txtUser5"
        Me.txtUser5.Prefix = Nothing
        Me.txtUser5.Size = New System.Drawing.Size(144, 23)
        Me.txtUser5.Suffix = Nothing
        Me.txtUser5.TabIndex = 11
        '
        'lblActive
        '
        Me.lblActive.AutoSize = True
        Me.lblActive.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblActive.Identifier = "ActiveUser"
        Me.lblActive.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblActive.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblActive.Location = New System.Drawing.Point(131, 0)
        Me.lblActive.Name = "lblActive"
        Me.lblActive.OverrideColor = True
        Me.lblActive.Prefix = Nothing
        Me.lblActive.Size = New System.Drawing.Size(66, 15)
        Me.lblActive.Suffix = Nothing
        Me.lblActive.TabIndex = 0
        Me.lblActive.Text = "Active User"
        Me.lblActive.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tlpLabels
        '
        Me.tlpLabels.ColumnCount = 2
        Me.tlpLabels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpLabels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpLabels.Controls.Add(Me.lblUser1, 1, 0)
        Me.tlpLabels.Controls.Add(Me.lblUser2, 1, 1)
        Me.tlpLabels.Controls.Add(Me.lblUser3, 1, 2)
        Me.tlpLabels.Controls.Add(Me.lblUser4, 1, 3)
        Me.tlpLabels.Controls.Add(Me.lblUser5, 1, 4)
        Me.tlpLabels.Controls.Add(Me.radUser5, 0, 4)
        Me.tlpLabels.Controls.Add(Me.radUser4, 0, 3)
        Me.tlpLabels.Controls.Add(Me.radUser3, 0, 2)
        Me.tlpLabels.Controls.Add(Me.radUser2, 0, 1)
        Me.tlpLabels.Controls.Add(Me.radUser1, 0, 0)
        Me.tlpLabels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpLabels.Location = New System.Drawing.Point(0, 15)
        Me.tlpLabels.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpLabels.Name = "tlpLabels"
        Me.tlpLabels.RowCount = 5
        Me.tlpConfig.SetRowSpan(Me.tlpLabels, 5)
        Me.tlpLabels.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpLabels.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpLabels.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpLabels.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpLabels.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpLabels.Size = New System.Drawing.Size(200, 145)
        Me.tlpLabels.TabIndex = 17
        '
        'lblUser1
        '
        Me.lblUser1.AutoSize = True
        Me.lblUser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUser1.Identifier = "User"
        Me.lblUser1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblUser1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblUser1.Location = New System.Drawing.Point(158, 0)
        Me.lblUser1.Name = "lblUser1"
        Me.lblUser1.OverrideColor = True
        Me.lblUser1.Prefix = Nothing
        Me.lblUser1.Size = New System.Drawing.Size(39, 29)
        Me.lblUser1.Suffix = " 1"
        Me.lblUser1.TabIndex = 1
        Me.lblUser1.Text = "User 1"
        Me.lblUser1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser2
        '
        Me.lblUser2.AutoSize = True
        Me.lblUser2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUser2.Identifier = "User"
        Me.lblUser2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblUser2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblUser2.Location = New System.Drawing.Point(158, 29)
        Me.lblUser2.Name = "lblUser2"
        Me.lblUser2.OverrideColor = True
        Me.lblUser2.Prefix = Nothing
        Me.lblUser2.Size = New System.Drawing.Size(39, 29)
        Me.lblUser2.Suffix = " 2"
        Me.lblUser2.TabIndex = 2
        Me.lblUser2.Text = "User 2"
        Me.lblUser2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser3
        '
        Me.lblUser3.AutoSize = True
        Me.lblUser3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUser3.Identifier = "User"
        Me.lblUser3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblUser3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblUser3.Location = New System.Drawing.Point(158, 58)
        Me.lblUser3.Name = "lblUser3"
        Me.lblUser3.OverrideColor = True
        Me.lblUser3.Prefix = Nothing
        Me.lblUser3.Size = New System.Drawing.Size(39, 29)
        Me.lblUser3.Suffix = " 3"
        Me.lblUser3.TabIndex = 3
        Me.lblUser3.Text = "User 3"
        Me.lblUser3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser4
        '
        Me.lblUser4.AutoSize = True
        Me.lblUser4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUser4.Identifier = "User"
        Me.lblUser4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblUser4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblUser4.Location = New System.Drawing.Point(158, 87)
        Me.lblUser4.Name = "lblUser4"
        Me.lblUser4.OverrideColor = True
        Me.lblUser4.Prefix = Nothing
        Me.lblUser4.Size = New System.Drawing.Size(39, 29)
        Me.lblUser4.Suffix = " 4"
        Me.lblUser4.TabIndex = 4
        Me.lblUser4.Text = "User 4"
        Me.lblUser4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser5
        '
        Me.lblUser5.AutoSize = True
        Me.lblUser5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUser5.Identifier = "User"
        Me.lblUser5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblUser5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblUser5.Location = New System.Drawing.Point(158, 116)
        Me.lblUser5.Name = "lblUser5"
        Me.lblUser5.OverrideColor = True
        Me.lblUser5.Prefix = Nothing
        Me.lblUser5.Size = New System.Drawing.Size(39, 29)
        Me.lblUser5.Suffix = " 5"
        Me.lblUser5.TabIndex = 5
        Me.lblUser5.Text = "User 5"
        Me.lblUser5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'radUser5
        '
        Me.radUser5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.radUser5.AutoSize = True
        Me.radUser5.GroupName = "User"
        Me.radUser5.GroupNameLevel = Crowcon.Controls.RadioButton.Level.Section
        Me.radUser5.Identifier = Nothing
        Me.radUser5.IsChanged = False
        Me.radUser5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.radUser5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.radUser5.Location = New System.Drawing.Point(137, 123)
        Me.radUser5.Name = "radUser5"
        Me.radUser5.PartnerLabel = Me.lblUser5
        Me.radUser5.Prefix = Nothing
        Me.radUser5.Size = New System.Drawing.Size(15, 14)
        Me.radUser5.Suffix = Nothing
        Me.radUser5.TabIndex = 16
        '
        'radUser4
        '
        Me.radUser4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.radUser4.AutoSize = True
        Me.radUser4.GroupName = "User"
        Me.radUser4.GroupNameLevel = Crowcon.Controls.RadioButton.Level.Section
        Me.radUser4.Identifier = Nothing
        Me.radUser4.IsChanged = False
        Me.radUser4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.radUser4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.radUser4.Location = New System.Drawing.Point(137, 94)
        Me.radUser4.Name = "radUser4"
        Me.radUser4.PartnerLabel = Me.lblUser4
        Me.radUser4.Prefix = Nothing
        Me.radUser4.Size = New System.Drawing.Size(15, 14)
        Me.radUser4.Suffix = Nothing
        Me.radUser4.TabIndex = 15
        '
        'radUser3
        '
        Me.radUser3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.radUser3.AutoSize = True
        Me.radUser3.GroupName = "User"
        Me.radUser3.GroupNameLevel = Crowcon.Controls.RadioButton.Level.Section
        Me.radUser3.Identifier = Nothing
        Me.radUser3.IsChanged = False
        Me.radUser3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.radUser3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.radUser3.Location = New System.Drawing.Point(137, 65)
        Me.radUser3.Name = "radUser3"
        Me.radUser3.PartnerLabel = Me.lblUser3
        Me.radUser3.Prefix = Nothing
        Me.radUser3.Size = New System.Drawing.Size(15, 14)
        Me.radUser3.Suffix = Nothing
        Me.radUser3.TabIndex = 14
        '
        'radUser2
        '
        Me.radUser2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.radUser2.AutoSize = True
        Me.radUser2.GroupName = "User"
        Me.radUser2.GroupNameLevel = Crowcon.Controls.RadioButton.Level.Section
        Me.radUser2.Identifier = Nothing
        Me.radUser2.IsChanged = False
        Me.radUser2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.radUser2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.radUser2.Location = New System.Drawing.Point(137, 36)
        Me.radUser2.Name = "radUser2"
        Me.radUser2.PartnerLabel = Me.lblUser2
        Me.radUser2.Prefix = Nothing
        Me.radUser2.Size = New System.Drawing.Size(15, 14)
        Me.radUser2.Suffix = Nothing
        Me.radUser2.TabIndex = 13
        '
        'radUser1
        '
        Me.radUser1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.radUser1.AutoSize = True
        Me.radUser1.GroupName = "User"
        Me.radUser1.GroupNameLevel = Crowcon.Controls.RadioButton.Level.Section
        Me.radUser1.Identifier = Nothing
        Me.radUser1.IsChanged = False
        Me.radUser1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.radUser1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.radUser1.Location = New System.Drawing.Point(137, 7)
        Me.radUser1.Name = "radUser1"
        Me.radUser1.PartnerLabel = Me.lblUser1
        Me.radUser1.Prefix = Nothing
        Me.radUser1.Size = New System.Drawing.Size(15, 14)
        Me.radUser1.Suffix = Nothing
        Me.radUser1.TabIndex = 12
        '
        'confHarmonyUsers
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Identifier = "Users"
        Me.Name = "confHarmonyUsers"
        Me.Size = New System.Drawing.Size(652, 183)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        Me.tlpLabels.ResumeLayout(False)
        Me.tlpLabels.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpConfig As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents txtUser5 As Crowcon.Controls.TextBox
    Friend WithEvents txtUser4 As Crowcon.Controls.TextBox
    Friend WithEvents txtUser3 As Crowcon.Controls.TextBox
    Friend WithEvents txtUser2 As Crowcon.Controls.TextBox
    Friend WithEvents lblActive As Crowcon.Controls.Label
    Friend WithEvents lblUser5 As Crowcon.Controls.Label
    Friend WithEvents lblUser4 As Crowcon.Controls.Label
    Friend WithEvents lblUser3 As Crowcon.Controls.Label
    Friend WithEvents lblUser2 As Crowcon.Controls.Label
    Friend WithEvents lblUser1 As Crowcon.Controls.Label
    Friend WithEvents txtUser1 As Crowcon.Controls.TextBox
    Friend WithEvents radUser1 As Crowcon.Controls.RadioButton
    Friend WithEvents radUser2 As Crowcon.Controls.RadioButton
    Friend WithEvents radUser3 As Crowcon.Controls.RadioButton
    Friend WithEvents radUser4 As Crowcon.Controls.RadioButton
    Friend WithEvents radUser5 As Crowcon.Controls.RadioButton
    Friend WithEvents tlpLabels As Crowcon.Controls.TableLayoutPanel
End Class
