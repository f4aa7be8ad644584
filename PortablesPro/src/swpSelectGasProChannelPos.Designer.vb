<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpSelectGasProChannelPos
    Inherits Renriren.Controls.ServiceWizardPage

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
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.btnNext = New Renriren.Controls.Button()
        Me.pnlScreen = New Renriren.Controls.Panel()
        Me.pnlChannel1 = New Renriren.Controls.Panel()
        Me.cmbChannel1 = New Renriren.Controls.ComboBox()
        Me.lblChannel1 = New Renriren.Controls.Label()
        Me.pnlChannel2 = New Renriren.Controls.Panel()
        Me.cmbChannel2 = New Renriren.Controls.ComboBox()
        Me.lblChannel2 = New Renriren.Controls.Label()
        Me.pnlChannel3 = New Renriren.Controls.Panel()
        Me.cmbChannel3 = New Renriren.Controls.ComboBox()
        Me.lblChannel3 = New Renriren.Controls.Label()
        Me.pnlChannel4 = New Renriren.Controls.Panel()
        Me.cmbChannel4 = New Renriren.Controls.ComboBox()
        Me.lblChannel4 = New Renriren.Controls.Label()
        Me.pnlChannel5 = New Renriren.Controls.Panel()
        Me.cmbChannel5 = New Renriren.Controls.ComboBox()
        Me.lblChannel5 = New Renriren.Controls.Label()
        Me.tlpPage.SuspendLayout()
        Me.pnlScreen.SuspendLayout()
        Me.pnlChannel1.SuspendLayout()
        Me.pnlChannel2.SuspendLayout()
        Me.pnlChannel3.SuspendLayout()
        Me.pnlChannel4.SuspendLayout()
        Me.pnlChannel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.btnNext, 0, 2)
        Me.tlpPage.Controls.Add(Me.pnlScreen, 0, 1)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 134.0!))
        Me.tlpPage.Size = New System.Drawing.Size(819, 539)
        Me.tlpPage.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20, 50, 20, 50)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(813, 119)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 1
        Me.lblInfo.Text = "[Info]"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnNext.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnNext.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnNext.Location = New System.Drawing.Point(344, 425)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.btnNext.MenuStyle = False
        Me.btnNext.MinimumAutosizeWidth = 20
        Me.btnNext.Name = "btnNext"
        Me.btnNext.PadAutosizeWidth = 5
        Me.btnNext.Prefix = Nothing
        Me.btnNext.Selected = False
        Me.btnNext.Size = New System.Drawing.Size(131, 31)
        Me.btnNext.Suffix = Nothing
        Me.btnNext.TabIndex = 9
        Me.btnNext.Text = "[Next]"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlScreen
        '
        Me.pnlScreen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlScreen.BackColor = System.Drawing.Color.DarkRed
        Me.pnlScreen.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.None
        Me.pnlScreen.BorderBottom = True
        Me.pnlScreen.BorderLeft = True
        Me.pnlScreen.BorderRight = True
        Me.pnlScreen.BorderTop = True
        Me.pnlScreen.Controls.Add(Me.pnlChannel1)
        Me.pnlScreen.Controls.Add(Me.pnlChannel2)
        Me.pnlScreen.Controls.Add(Me.pnlChannel3)
        Me.pnlScreen.Controls.Add(Me.pnlChannel4)
        Me.pnlScreen.Controls.Add(Me.pnlChannel5)
        Me.pnlScreen.Highlight = False
        Me.pnlScreen.Location = New System.Drawing.Point(6, 126)
        Me.pnlScreen.Name = "pnlScreen"
        Me.pnlScreen.Size = New System.Drawing.Size(807, 271)
        Me.pnlScreen.TabIndex = 10
        '
        'pnlChannel1
        '
        Me.pnlChannel1.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.None
        Me.pnlChannel1.BorderBottom = True
        Me.pnlChannel1.BorderLeft = True
        Me.pnlChannel1.BorderRight = True
        Me.pnlChannel1.BorderTop = False
        Me.pnlChannel1.Controls.Add(Me.cmbChannel1)
        Me.pnlChannel1.Controls.Add(Me.lblChannel1)
        Me.pnlChannel1.Highlight = False
        Me.pnlChannel1.Location = New System.Drawing.Point(10, 57)
        Me.pnlChannel1.Name = "pnlChannel1"
        Me.pnlChannel1.Size = New System.Drawing.Size(255, 63)
        Me.pnlChannel1.TabIndex = 2
        '
        'cmbChannel1
        '
        Me.cmbChannel1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbChannel1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChannel1.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.cmbChannel1.FormattingEnabled = True
        Me.cmbChannel1.IsChanged = False
        Me.cmbChannel1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbChannel1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbChannel1.Location = New System.Drawing.Point(4, 19)
        Me.cmbChannel1.Name = "cmbChannel1"
        Me.cmbChannel1.SelectedTag = Nothing
        Me.cmbChannel1.Size = New System.Drawing.Size(235, 28)
        Me.cmbChannel1.TabIndex = 1
        Me.cmbChannel1.TextInputIsAllowed = False
        '
        'lblChannel1
        '
        Me.lblChannel1.BackColor = System.Drawing.Color.Transparent
        Me.lblChannel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChannel1.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChannel1.Identifier = Nothing
        Me.lblChannel1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblChannel1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblChannel1.Location = New System.Drawing.Point(0, 0)
        Me.lblChannel1.Name = "lblChannel1"
        Me.lblChannel1.OverrideColor = True
        Me.lblChannel1.Prefix = Nothing
        Me.lblChannel1.Size = New System.Drawing.Size(255, 63)
        Me.lblChannel1.Suffix = Nothing
        Me.lblChannel1.TabIndex = 0
        Me.lblChannel1.Text = "CO"
        Me.lblChannel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlChannel2
        '
        Me.pnlChannel2.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.None
        Me.pnlChannel2.BorderBottom = True
        Me.pnlChannel2.BorderLeft = True
        Me.pnlChannel2.BorderRight = True
        Me.pnlChannel2.BorderTop = False
        Me.pnlChannel2.Controls.Add(Me.cmbChannel2)
        Me.pnlChannel2.Controls.Add(Me.lblChannel2)
        Me.pnlChannel2.Highlight = False
        Me.pnlChannel2.Location = New System.Drawing.Point(268, 57)
        Me.pnlChannel2.Name = "pnlChannel2"
        Me.pnlChannel2.Size = New System.Drawing.Size(257, 63)
        Me.pnlChannel2.TabIndex = 0
        '
        'cmbChannel2
        '
        Me.cmbChannel2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbChannel2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChannel2.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.cmbChannel2.FormattingEnabled = True
        Me.cmbChannel2.IsChanged = False
        Me.cmbChannel2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbChannel2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbChannel2.Location = New System.Drawing.Point(5, 19)
        Me.cmbChannel2.Name = "cmbChannel2"
        Me.cmbChannel2.SelectedTag = Nothing
        Me.cmbChannel2.Size = New System.Drawing.Size(235, 28)
        Me.cmbChannel2.TabIndex = 2
        Me.cmbChannel2.TextInputIsAllowed = False
        '
        'lblChannel2
        '
        Me.lblChannel2.BackColor = System.Drawing.Color.Transparent
        Me.lblChannel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChannel2.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChannel2.Identifier = Nothing
        Me.lblChannel2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblChannel2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblChannel2.Location = New System.Drawing.Point(0, 0)
        Me.lblChannel2.Name = "lblChannel2"
        Me.lblChannel2.OverrideColor = True
        Me.lblChannel2.Prefix = Nothing
        Me.lblChannel2.Size = New System.Drawing.Size(257, 63)
        Me.lblChannel2.Suffix = Nothing
        Me.lblChannel2.TabIndex = 1
        Me.lblChannel2.Text = "H2S"
        Me.lblChannel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlChannel3
        '
        Me.pnlChannel3.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.None
        Me.pnlChannel3.BorderBottom = True
        Me.pnlChannel3.BorderLeft = True
        Me.pnlChannel3.BorderRight = True
        Me.pnlChannel3.BorderTop = False
        Me.pnlChannel3.Controls.Add(Me.cmbChannel3)
        Me.pnlChannel3.Controls.Add(Me.lblChannel3)
        Me.pnlChannel3.Highlight = False
        Me.pnlChannel3.Location = New System.Drawing.Point(528, 57)
        Me.pnlChannel3.Name = "pnlChannel3"
        Me.pnlChannel3.Size = New System.Drawing.Size(269, 63)
        Me.pnlChannel3.TabIndex = 1
        '
        'cmbChannel3
        '
        Me.cmbChannel3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbChannel3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChannel3.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.cmbChannel3.FormattingEnabled = True
        Me.cmbChannel3.IsChanged = False
        Me.cmbChannel3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbChannel3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbChannel3.Location = New System.Drawing.Point(5, 19)
        Me.cmbChannel3.Name = "cmbChannel3"
        Me.cmbChannel3.SelectedTag = Nothing
        Me.cmbChannel3.Size = New System.Drawing.Size(235, 28)
        Me.cmbChannel3.TabIndex = 2
        Me.cmbChannel3.TextInputIsAllowed = False
        '
        'lblChannel3
        '
        Me.lblChannel3.BackColor = System.Drawing.Color.Transparent
        Me.lblChannel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChannel3.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChannel3.Identifier = Nothing
        Me.lblChannel3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblChannel3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblChannel3.Location = New System.Drawing.Point(0, 0)
        Me.lblChannel3.Name = "lblChannel3"
        Me.lblChannel3.OverrideColor = True
        Me.lblChannel3.Prefix = Nothing
        Me.lblChannel3.Size = New System.Drawing.Size(269, 63)
        Me.lblChannel3.Suffix = Nothing
        Me.lblChannel3.TabIndex = 1
        Me.lblChannel3.Text = "CH4"
        Me.lblChannel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlChannel4
        '
        Me.pnlChannel4.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.None
        Me.pnlChannel4.BorderBottom = False
        Me.pnlChannel4.BorderLeft = True
        Me.pnlChannel4.BorderRight = True
        Me.pnlChannel4.BorderTop = True
        Me.pnlChannel4.Controls.Add(Me.cmbChannel4)
        Me.pnlChannel4.Controls.Add(Me.lblChannel4)
        Me.pnlChannel4.Highlight = False
        Me.pnlChannel4.Location = New System.Drawing.Point(145, 150)
        Me.pnlChannel4.Name = "pnlChannel4"
        Me.pnlChannel4.Size = New System.Drawing.Size(254, 61)
        Me.pnlChannel4.TabIndex = 3
        '
        'cmbChannel4
        '
        Me.cmbChannel4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbChannel4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChannel4.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.cmbChannel4.FormattingEnabled = True
        Me.cmbChannel4.IsChanged = False
        Me.cmbChannel4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbChannel4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbChannel4.Location = New System.Drawing.Point(5, 19)
        Me.cmbChannel4.Name = "cmbChannel4"
        Me.cmbChannel4.SelectedTag = Nothing
        Me.cmbChannel4.Size = New System.Drawing.Size(235, 28)
        Me.cmbChannel4.TabIndex = 2
        Me.cmbChannel4.TextInputIsAllowed = False
        '
        'lblChannel4
        '
        Me.lblChannel4.BackColor = System.Drawing.Color.Transparent
        Me.lblChannel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChannel4.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChannel4.Identifier = Nothing
        Me.lblChannel4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblChannel4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblChannel4.Location = New System.Drawing.Point(0, 0)
        Me.lblChannel4.Name = "lblChannel4"
        Me.lblChannel4.OverrideColor = True
        Me.lblChannel4.Prefix = Nothing
        Me.lblChannel4.Size = New System.Drawing.Size(254, 61)
        Me.lblChannel4.Suffix = Nothing
        Me.lblChannel4.TabIndex = 1
        Me.lblChannel4.Text = "CO2"
        Me.lblChannel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlChannel5
        '
        Me.pnlChannel5.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.None
        Me.pnlChannel5.BorderBottom = False
        Me.pnlChannel5.BorderLeft = True
        Me.pnlChannel5.BorderRight = True
        Me.pnlChannel5.BorderTop = True
        Me.pnlChannel5.Controls.Add(Me.cmbChannel5)
        Me.pnlChannel5.Controls.Add(Me.lblChannel5)
        Me.pnlChannel5.Highlight = False
        Me.pnlChannel5.Location = New System.Drawing.Point(404, 150)
        Me.pnlChannel5.Name = "pnlChannel5"
        Me.pnlChannel5.Size = New System.Drawing.Size(252, 61)
        Me.pnlChannel5.TabIndex = 4
        '
        'cmbChannel5
        '
        Me.cmbChannel5.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbChannel5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChannel5.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.cmbChannel5.FormattingEnabled = True
        Me.cmbChannel5.IsChanged = False
        Me.cmbChannel5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbChannel5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbChannel5.Location = New System.Drawing.Point(5, 19)
        Me.cmbChannel5.Name = "cmbChannel5"
        Me.cmbChannel5.SelectedTag = Nothing
        Me.cmbChannel5.Size = New System.Drawing.Size(235, 28)
        Me.cmbChannel5.TabIndex = 2
        Me.cmbChannel5.TextInputIsAllowed = False
        '
        'lblChannel5
        '
        Me.lblChannel5.BackColor = System.Drawing.Color.Transparent
        Me.lblChannel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChannel5.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChannel5.Identifier = Nothing
        Me.lblChannel5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblChannel5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblChannel5.Location = New System.Drawing.Point(0, 0)
        Me.lblChannel5.Name = "lblChannel5"
        Me.lblChannel5.OverrideColor = True
        Me.lblChannel5.Prefix = Nothing
        Me.lblChannel5.Size = New System.Drawing.Size(252, 61)
        Me.lblChannel5.Suffix = Nothing
        Me.lblChannel5.TabIndex = 1
        Me.lblChannel5.Text = "O2"
        Me.lblChannel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'swpSelectGasProChannelPos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpSelectGasProChannelPos"
        Me.Size = New System.Drawing.Size(819, 539)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.pnlScreen.ResumeLayout(False)
        Me.pnlChannel1.ResumeLayout(False)
        Me.pnlChannel2.ResumeLayout(False)
        Me.pnlChannel3.ResumeLayout(False)
        Me.pnlChannel4.ResumeLayout(False)
        Me.pnlChannel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents btnNext As Renriren.Controls.Button
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents pnlScreen As Renriren.Controls.Panel
    Friend WithEvents pnlChannel1 As Renriren.Controls.Panel
    Friend WithEvents cmbChannel1 As Renriren.Controls.ComboBox
    Friend WithEvents lblChannel1 As Renriren.Controls.Label
    Friend WithEvents pnlChannel2 As Renriren.Controls.Panel
    Friend WithEvents cmbChannel2 As Renriren.Controls.ComboBox
    Friend WithEvents lblChannel2 As Renriren.Controls.Label
    Friend WithEvents pnlChannel3 As Renriren.Controls.Panel
    Friend WithEvents cmbChannel3 As Renriren.Controls.ComboBox
    Friend WithEvents lblChannel3 As Renriren.Controls.Label
    Friend WithEvents pnlChannel4 As Renriren.Controls.Panel
    Friend WithEvents cmbChannel4 As Renriren.Controls.ComboBox
    Friend WithEvents lblChannel4 As Renriren.Controls.Label
    Friend WithEvents pnlChannel5 As Renriren.Controls.Panel
    Friend WithEvents cmbChannel5 As Renriren.Controls.ComboBox
    Friend WithEvents lblChannel5 As Renriren.Controls.Label
End Class
