<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpSelectT4Sensors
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
        Me.pnl4 = New Renriren.Controls.Panel()
        Me.pnl2 = New Renriren.Controls.Panel()
        Me.pnl3 = New Renriren.Controls.Panel()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.pnlDevice = New Renriren.Controls.Panel()
        Me.prcSensor4 = New Renriren.Controls.Processing()
        Me.prcSensor3 = New Renriren.Controls.Processing()
        Me.prcSensor2 = New Renriren.Controls.Processing()
        Me.prcSensor1 = New Renriren.Controls.Processing()
        Me.btnNext = New Renriren.Controls.Button()
        Me.pnl1 = New Renriren.Controls.Panel()
        Me.tlpButtons = New Renriren.Controls.TableLayoutPanel()
        Me.btnNone = New Renriren.Controls.Button()
        Me.btnAll = New Renriren.Controls.Button()
        Me.tlpPage.SuspendLayout()
        Me.pnlDevice.SuspendLayout()
        Me.tlpButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 3
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.Controls.Add(Me.pnl4, 2, 2)
        Me.tlpPage.Controls.Add(Me.pnl2, 2, 1)
        Me.tlpPage.Controls.Add(Me.pnl3, 0, 2)
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.pnlDevice, 1, 1)
        Me.tlpPage.Controls.Add(Me.btnNext, 1, 4)
        Me.tlpPage.Controls.Add(Me.pnl1, 0, 1)
        Me.tlpPage.Controls.Add(Me.tlpButtons, 1, 3)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 5
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Size = New System.Drawing.Size(819, 539)
        Me.tlpPage.TabIndex = 0
        '
        'pnl4
        '
        Me.pnl4.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.normal
        Me.pnl4.BorderBottom = False
        Me.pnl4.BorderLeft = False
        Me.pnl4.BorderRight = False
        Me.pnl4.BorderTop = False
        Me.pnl4.Highlight = False
        Me.pnl4.Location = New System.Drawing.Point(553, 228)
        Me.pnl4.Name = "pnl4"
        Me.pnl4.Size = New System.Drawing.Size(250, 100)
        Me.pnl4.TabIndex = 11
        '
        'pnl2
        '
        Me.pnl2.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.normal
        Me.pnl2.BorderBottom = False
        Me.pnl2.BorderLeft = False
        Me.pnl2.BorderRight = False
        Me.pnl2.BorderTop = False
        Me.pnl2.Highlight = False
        Me.pnl2.Location = New System.Drawing.Point(553, 122)
        Me.pnl2.Name = "pnl2"
        Me.pnl2.Size = New System.Drawing.Size(250, 100)
        Me.pnl2.TabIndex = 11
        '
        'pnl3
        '
        Me.pnl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl3.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.normal
        Me.pnl3.BorderBottom = False
        Me.pnl3.BorderLeft = False
        Me.pnl3.BorderRight = False
        Me.pnl3.BorderTop = False
        Me.pnl3.Highlight = False
        Me.pnl3.Location = New System.Drawing.Point(16, 228)
        Me.pnl3.Name = "pnl3"
        Me.pnl3.Size = New System.Drawing.Size(250, 100)
        Me.pnl3.TabIndex = 11
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.tlpPage.SetColumnSpan(Me.lblInfo, 3)
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Standard
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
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
        'pnlDevice
        '
        Me.pnlDevice.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlDevice.BackgroundImage = My.Resources.Resources.T4_bays1
        Me.pnlDevice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlDevice.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.normal
        Me.pnlDevice.BorderBottom = False
        Me.pnlDevice.BorderLeft = False
        Me.pnlDevice.BorderRight = False
        Me.pnlDevice.BorderTop = False
        Me.pnlDevice.Controls.Add(Me.prcSensor4)
        Me.pnlDevice.Controls.Add(Me.prcSensor3)
        Me.pnlDevice.Controls.Add(Me.prcSensor2)
        Me.pnlDevice.Controls.Add(Me.prcSensor1)
        Me.pnlDevice.Highlight = False
        Me.pnlDevice.Location = New System.Drawing.Point(272, 122)
        Me.pnlDevice.MaximumSize = New System.Drawing.Size(275, 291)
        Me.pnlDevice.MinimumSize = New System.Drawing.Size(275, 291)
        Me.pnlDevice.Name = "pnlDevice"
        Me.tlpPage.SetRowSpan(Me.pnlDevice, 2)
        Me.pnlDevice.Size = New System.Drawing.Size(275, 291)
        Me.pnlDevice.TabIndex = 4
        '
        'prcSensor4
        '
        Me.prcSensor4.BackColor = System.Drawing.Color.Transparent
        Me.prcSensor4.DontDraw = False
        Me.prcSensor4.Dual = False
        Me.prcSensor4.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor4.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor4.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor4.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor4.Location = New System.Drawing.Point(140, 81)
        Me.prcSensor4.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor4.Name = "prcSensor4"
        Me.prcSensor4.Size = New System.Drawing.Size(40, 40)
        Me.prcSensor4.TabIndex = 3
        Me.prcSensor4.Text = "Processing3"
        Me.prcSensor4.Thickness = 8
        '
        'prcSensor3
        '
        Me.prcSensor3.BackColor = System.Drawing.Color.Transparent
        Me.prcSensor3.DontDraw = False
        Me.prcSensor3.Dual = False
        Me.prcSensor3.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor3.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor3.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor3.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor3.Location = New System.Drawing.Point(91, 81)
        Me.prcSensor3.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor3.Name = "prcSensor3"
        Me.prcSensor3.Size = New System.Drawing.Size(40, 40)
        Me.prcSensor3.TabIndex = 2
        Me.prcSensor3.Text = "Processing4"
        Me.prcSensor3.Thickness = 8
        '
        'prcSensor2
        '
        Me.prcSensor2.BackColor = System.Drawing.Color.Transparent
        Me.prcSensor2.DontDraw = False
        Me.prcSensor2.Dual = False
        Me.prcSensor2.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor2.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor2.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor2.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor2.Location = New System.Drawing.Point(140, 36)
        Me.prcSensor2.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor2.Name = "prcSensor2"
        Me.prcSensor2.Size = New System.Drawing.Size(40, 40)
        Me.prcSensor2.TabIndex = 1
        Me.prcSensor2.Text = "Processing2"
        Me.prcSensor2.Thickness = 8
        '
        'prcSensor1
        '
        Me.prcSensor1.BackColor = System.Drawing.Color.Transparent
        Me.prcSensor1.DontDraw = False
        Me.prcSensor1.Dual = False
        Me.prcSensor1.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor1.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor1.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor1.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor1.Location = New System.Drawing.Point(91, 36)
        Me.prcSensor1.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor1.Name = "prcSensor1"
        Me.prcSensor1.Size = New System.Drawing.Size(40, 40)
        Me.prcSensor1.TabIndex = 0
        Me.prcSensor1.Text = "Processing1"
        Me.prcSensor1.Thickness = 8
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
        Me.btnNext.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Standard
        Me.btnNext.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.btnNext.Location = New System.Drawing.Point(344, 467)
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
        'pnl1
        '
        Me.pnl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl1.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.normal
        Me.pnl1.BorderBottom = False
        Me.pnl1.BorderLeft = False
        Me.pnl1.BorderRight = False
        Me.pnl1.BorderTop = False
        Me.pnl1.Highlight = False
        Me.pnl1.Location = New System.Drawing.Point(16, 122)
        Me.pnl1.Name = "pnl1"
        Me.pnl1.Size = New System.Drawing.Size(250, 100)
        Me.pnl1.TabIndex = 10
        '
        'tlpButtons
        '
        Me.tlpButtons.AutoSize = True
        Me.tlpButtons.ColumnCount = 2
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpButtons.Controls.Add(Me.btnNone, 0, 0)
        Me.tlpButtons.Controls.Add(Me.btnAll, 0, 0)
        Me.tlpButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpButtons.Location = New System.Drawing.Point(269, 416)
        Me.tlpButtons.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpButtons.Name = "tlpButtons"
        Me.tlpButtons.RowCount = 1
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpButtons.Size = New System.Drawing.Size(281, 31)
        Me.tlpButtons.TabIndex = 12
        '
        'btnNone
        '
        Me.btnNone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNone.AutosizeWidthOnText = False
        Me.btnNone.BackColor = System.Drawing.Color.Transparent
        Me.btnNone.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNone.Flash = False
        Me.btnNone.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnNone.Identifier = "SelectNone"
        Me.btnNone.Image = Nothing
        Me.btnNone.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Standard
        Me.btnNone.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.btnNone.Location = New System.Drawing.Point(160, 3)
        Me.btnNone.MenuStyle = False
        Me.btnNone.MinimumAutosizeWidth = 20
        Me.btnNone.Name = "btnNone"
        Me.btnNone.PadAutosizeWidth = 5
        Me.btnNone.Prefix = Nothing
        Me.btnNone.Selected = False
        Me.btnNone.Size = New System.Drawing.Size(100, 25)
        Me.btnNone.Suffix = Nothing
        Me.btnNone.TabIndex = 11
        Me.btnNone.Text = "[Select None]"
        Me.btnNone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAll
        '
        Me.btnAll.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAll.AutosizeWidthOnText = False
        Me.btnAll.BackColor = System.Drawing.Color.Transparent
        Me.btnAll.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAll.Flash = False
        Me.btnAll.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnAll.Identifier = "SelectAll"
        Me.btnAll.Image = Nothing
        Me.btnAll.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Standard
        Me.btnAll.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.btnAll.Location = New System.Drawing.Point(20, 3)
        Me.btnAll.MenuStyle = False
        Me.btnAll.MinimumAutosizeWidth = 20
        Me.btnAll.Name = "btnAll"
        Me.btnAll.PadAutosizeWidth = 5
        Me.btnAll.Prefix = Nothing
        Me.btnAll.Selected = False
        Me.btnAll.Size = New System.Drawing.Size(100, 25)
        Me.btnAll.Suffix = Nothing
        Me.btnAll.TabIndex = 10
        Me.btnAll.Text = "[Select All]"
        Me.btnAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'swpSelectT4Sensors
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpSelectT4Sensors"
        Me.Size = New System.Drawing.Size(819, 539)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.pnlDevice.ResumeLayout(False)
        Me.tlpButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents pnlDevice As Renriren.Controls.Panel
    Friend WithEvents btnNext As Renriren.Controls.Button
    Friend WithEvents pnl4 As Renriren.Controls.Panel
    Friend WithEvents pnl2 As Renriren.Controls.Panel
    Friend WithEvents pnl3 As Renriren.Controls.Panel
    Friend WithEvents pnl1 As Renriren.Controls.Panel
    Friend WithEvents tlpButtons As Renriren.Controls.TableLayoutPanel
    Friend WithEvents btnNone As Renriren.Controls.Button
    Friend WithEvents btnAll As Renriren.Controls.Button
    Friend WithEvents prcSensor4 As Renriren.Controls.Processing
    Friend WithEvents prcSensor3 As Renriren.Controls.Processing
    Friend WithEvents prcSensor2 As Renriren.Controls.Processing
    Friend WithEvents prcSensor1 As Renriren.Controls.Processing
End Class
