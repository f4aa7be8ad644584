Partial Class sumGasPro
    Inherits Renriren.Controls.Page

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tlpGasPro = New Renriren.Controls.TableLayoutPanel()
        Me.tlp = New System.Windows.Forms.TableLayoutPanel()
        Me.lblGasPro = New System.Windows.Forms.Label()
        Me.lblSerial = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblDeviceSerial = New System.Windows.Forms.Label()
        Me.cmuSerial = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmiCopy = New Renriren.Controls.ToolStripMenuItem()
        Me.lblDeviceVersion = New System.Windows.Forms.Label()
        Me.tlpLeft = New Renriren.Controls.TableLayoutPanel()
        Me.pnlDual = New PortablesPro.sumChannel()
        Me.pnlBay21 = New PortablesPro.sumChannel()
        Me.pnlBay11 = New PortablesPro.sumChannel()
        Me.pnlDevice = New Renriren.Controls.Panel()
        Me.prcSensor3 = New Renriren.Controls.Processing()
        Me.prcSensor4 = New Renriren.Controls.Processing()
        Me.prcSensor2 = New Renriren.Controls.Processing()
        Me.prcSensor1 = New Renriren.Controls.Processing()
        Me.pnlBay4 = New PortablesPro.sumChannel()
        Me.pnlBay3 = New PortablesPro.sumChannel()
        Me.btnRefresh = New Renriren.Controls.Button()
        Me.bgwRefresh = New System.ComponentModel.BackgroundWorker()
        Me.tlpGasPro.SuspendLayout()
        Me.tlp.SuspendLayout()
        Me.cmuSerial.SuspendLayout()
        Me.tlpLeft.SuspendLayout()
        Me.pnlDevice.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpGasPro
        '
        Me.tlpGasPro.AutoSize = True
        Me.tlpGasPro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tlpGasPro.ColumnCount = 5
        Me.tlpGasPro.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpGasPro.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpGasPro.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpGasPro.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpGasPro.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpGasPro.Controls.Add(Me.tlp, 2, 1)
        Me.tlpGasPro.Controls.Add(Me.tlpLeft, 1, 2)
        Me.tlpGasPro.Controls.Add(Me.pnlDevice, 2, 2)
        Me.tlpGasPro.Controls.Add(Me.pnlBay4, 3, 2)
        Me.tlpGasPro.Controls.Add(Me.pnlBay3, 3, 3)
        Me.tlpGasPro.Controls.Add(Me.btnRefresh, 3, 4)
        Me.tlpGasPro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGasPro.Location = New System.Drawing.Point(0, 0)
        Me.tlpGasPro.Name = "tlpGasPro"
        Me.tlpGasPro.RowCount = 6
        Me.tlpGasPro.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpGasPro.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGasPro.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGasPro.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGasPro.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpGasPro.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpGasPro.Size = New System.Drawing.Size(1162, 702)
        Me.tlpGasPro.TabIndex = 1
        '
        'tlp
        '
        Me.tlp.AutoSize = True
        Me.tlp.ColumnCount = 2
        Me.tlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlp.Controls.Add(Me.lblGasPro, 0, 0)
        Me.tlp.Controls.Add(Me.lblSerial, 0, 1)
        Me.tlp.Controls.Add(Me.lblVersion, 0, 2)
        Me.tlp.Controls.Add(Me.lblDeviceSerial, 1, 1)
        Me.tlp.Controls.Add(Me.lblDeviceVersion, 1, 2)
        Me.tlp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlp.Location = New System.Drawing.Point(443, 18)
        Me.tlp.Name = "tlp"
        Me.tlp.RowCount = 3
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlp.Size = New System.Drawing.Size(275, 74)
        Me.tlp.TabIndex = 5
        '
        'lblGasPro
        '
        Me.lblGasPro.AutoSize = True
        Me.tlp.SetColumnSpan(Me.lblGasPro, 2)
        Me.lblGasPro.Font = New System.Drawing.Font("Segoe UI", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblGasPro.Location = New System.Drawing.Point(3, 0)
        Me.lblGasPro.Name = "lblGasPro"
        Me.lblGasPro.Size = New System.Drawing.Size(106, 32)
        Me.lblGasPro.TabIndex = 0
        Me.lblGasPro.Text = "Gas-Pro"
        '
        'lblSerial
        '
        Me.lblSerial.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSerial.AutoSize = True
        Me.lblSerial.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblSerial.Location = New System.Drawing.Point(17, 32)
        Me.lblSerial.Name = "lblSerial"
        Me.lblSerial.Size = New System.Drawing.Size(49, 21)
        Me.lblSerial.TabIndex = 1
        Me.lblSerial.Text = "Serial"
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblVersion.Location = New System.Drawing.Point(3, 53)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(63, 21)
        Me.lblVersion.TabIndex = 2
        Me.lblVersion.Text = "Version"
        '
        'lblDeviceSerial
        '
        Me.lblDeviceSerial.AutoSize = True
        Me.lblDeviceSerial.ContextMenuStrip = Me.cmuSerial
        Me.lblDeviceSerial.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblDeviceSerial.Location = New System.Drawing.Point(72, 32)
        Me.lblDeviceSerial.Name = "lblDeviceSerial"
        Me.lblDeviceSerial.Size = New System.Drawing.Size(65, 21)
        Me.lblDeviceSerial.TabIndex = 3
        Me.lblDeviceSerial.Text = "[Serial]"
        '
        'cmuSerial
        '
        Me.cmuSerial.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiCopy})
        Me.cmuSerial.Name = "cmuSerial"
        Me.cmuSerial.Size = New System.Drawing.Size(153, 48)
        '
        'cmiCopy
        '
        Me.cmiCopy.Identifier = "Copy"
        Me.cmiCopy.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Normal
        Me.cmiCopy.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NotSet
        Me.cmiCopy.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.Page
        Me.cmiCopy.Name = "cmiCopy"
        Me.cmiCopy.Prefix = Nothing
        Me.cmiCopy.Size = New System.Drawing.Size(152, 22)
        Me.cmiCopy.Suffix = Nothing
        Me.cmiCopy.Text = "Copy"
        '
        'lblDeviceVersion
        '
        Me.lblDeviceVersion.AutoSize = True
        Me.lblDeviceVersion.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblDeviceVersion.Location = New System.Drawing.Point(72, 53)
        Me.lblDeviceVersion.Name = "lblDeviceVersion"
        Me.lblDeviceVersion.Size = New System.Drawing.Size(80, 21)
        Me.lblDeviceVersion.TabIndex = 4
        Me.lblDeviceVersion.Text = "[Version]"
        '
        'tlpLeft
        '
        Me.tlpLeft.AutoSize = True
        Me.tlpLeft.ColumnCount = 1
        Me.tlpLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpLeft.Controls.Add(Me.pnlDual, 0, 1)
        Me.tlpLeft.Controls.Add(Me.pnlBay21, 0, 2)
        Me.tlpLeft.Controls.Add(Me.pnlBay11, 0, 0)
        Me.tlpLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpLeft.Location = New System.Drawing.Point(240, 95)
        Me.tlpLeft.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpLeft.Name = "tlpLeft"
        Me.tlpLeft.RowCount = 3
        Me.tlpGasPro.SetRowSpan(Me.tlpLeft, 3)
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpLeft.Size = New System.Drawing.Size(200, 591)
        Me.tlpLeft.TabIndex = 2
        '
        'pnlDual
        '
        Me.pnlDual.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDual.AutoScroll = True
        Me.pnlDual.AutoSize = True
        Me.pnlDual.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlDual.Highlight = False
        Me.pnlDual.Identifier = Nothing
        Me.pnlDual.Location = New System.Drawing.Point(3, 198)
        Me.pnlDual.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.pnlDual.Name = "pnlDual"
        Me.pnlDual.Prefix = Nothing
        Me.pnlDual.SensorProc = Nothing
        Me.pnlDual.Size = New System.Drawing.Size(194, 195)
        Me.pnlDual.Suffix = Nothing
        Me.pnlDual.TabIndex = 3
        '
        'pnlBay21
        '
        Me.pnlBay21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBay21.AutoScroll = True
        Me.pnlBay21.AutoSize = True
        Me.pnlBay21.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlBay21.Highlight = False
        Me.pnlBay21.Identifier = Nothing
        Me.pnlBay21.Location = New System.Drawing.Point(3, 393)
        Me.pnlBay21.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.pnlBay21.Name = "pnlBay21"
        Me.pnlBay21.Prefix = Nothing
        Me.pnlBay21.SensorProc = Nothing
        Me.pnlBay21.Size = New System.Drawing.Size(194, 195)
        Me.pnlBay21.Suffix = Nothing
        Me.pnlBay21.TabIndex = 2
        '
        'pnlBay11
        '
        Me.pnlBay11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBay11.AutoScroll = True
        Me.pnlBay11.AutoSize = True
        Me.pnlBay11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlBay11.Highlight = False
        Me.pnlBay11.Identifier = Nothing
        Me.pnlBay11.Location = New System.Drawing.Point(3, 3)
        Me.pnlBay11.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.pnlBay11.Name = "pnlBay11"
        Me.pnlBay11.Prefix = Nothing
        Me.pnlBay11.SensorProc = Nothing
        Me.pnlBay11.Size = New System.Drawing.Size(194, 195)
        Me.pnlBay11.Suffix = Nothing
        Me.pnlBay11.TabIndex = 1
        '
        'pnlDevice
        '
        Me.pnlDevice.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlDevice.BackgroundImage = My.Resources.gaspro_bays4
        Me.pnlDevice.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.None
        Me.pnlDevice.BorderBottom = False
        Me.pnlDevice.BorderLeft = False
        Me.pnlDevice.BorderRight = False
        Me.pnlDevice.BorderTop = False
        Me.pnlDevice.Controls.Add(Me.prcSensor3)
        Me.pnlDevice.Controls.Add(Me.prcSensor4)
        Me.pnlDevice.Controls.Add(Me.prcSensor2)
        Me.pnlDevice.Controls.Add(Me.prcSensor1)
        Me.pnlDevice.Highlight = False
        Me.pnlDevice.Location = New System.Drawing.Point(443, 162)
        Me.pnlDevice.Name = "pnlDevice"
        Me.tlpGasPro.SetRowSpan(Me.pnlDevice, 2)
        Me.pnlDevice.Size = New System.Drawing.Size(275, 289)
        Me.pnlDevice.TabIndex = 4
        '
        'prcSensor3
        '
        Me.prcSensor3.BackColor = System.Drawing.Color.Transparent
        Me.prcSensor3.DontDraw = True
        Me.prcSensor3.Dual = False
        Me.prcSensor3.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.prcSensor3.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.prcSensor3.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor3.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor3.Location = New System.Drawing.Point(140, 157)
        Me.prcSensor3.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor3.Name = "prcSensor3"
        Me.prcSensor3.Size = New System.Drawing.Size(44, 44)
        Me.prcSensor3.TabIndex = 4
        Me.prcSensor3.Text = "Label1"
        Me.prcSensor3.Thickness = 6
        '
        'prcSensor4
        '
        Me.prcSensor4.BackColor = System.Drawing.Color.Transparent
        Me.prcSensor4.DontDraw = True
        Me.prcSensor4.Dual = False
        Me.prcSensor4.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.prcSensor4.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.prcSensor4.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor4.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor4.Location = New System.Drawing.Point(140, 110)
        Me.prcSensor4.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor4.Name = "prcSensor4"
        Me.prcSensor4.Size = New System.Drawing.Size(44, 44)
        Me.prcSensor4.TabIndex = 3
        Me.prcSensor4.Text = "Label1"
        Me.prcSensor4.Thickness = 6
        '
        'prcSensor2
        '
        Me.prcSensor2.BackColor = System.Drawing.Color.Transparent
        Me.prcSensor2.DontDraw = True
        Me.prcSensor2.Dual = False
        Me.prcSensor2.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.prcSensor2.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.prcSensor2.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor2.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor2.Location = New System.Drawing.Point(87, 157)
        Me.prcSensor2.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor2.Name = "prcSensor2"
        Me.prcSensor2.Size = New System.Drawing.Size(44, 44)
        Me.prcSensor2.TabIndex = 2
        Me.prcSensor2.Text = "Label1"
        Me.prcSensor2.Thickness = 6
        '
        'prcSensor1
        '
        Me.prcSensor1.BackColor = System.Drawing.Color.Transparent
        Me.prcSensor1.DontDraw = True
        Me.prcSensor1.Dual = False
        Me.prcSensor1.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.prcSensor1.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.prcSensor1.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor1.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor1.Location = New System.Drawing.Point(87, 110)
        Me.prcSensor1.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor1.Name = "prcSensor1"
        Me.prcSensor1.Size = New System.Drawing.Size(44, 44)
        Me.prcSensor1.TabIndex = 1
        Me.prcSensor1.Text = "Label1"
        Me.prcSensor1.Thickness = 6
        '
        'pnlBay4
        '
        Me.pnlBay4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlBay4.AutoScroll = True
        Me.pnlBay4.AutoSize = True
        Me.pnlBay4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlBay4.Highlight = False
        Me.pnlBay4.Identifier = Nothing
        Me.pnlBay4.Location = New System.Drawing.Point(724, 98)
        Me.pnlBay4.Margin = New System.Windows.Forms.Padding(3, 3, 3, 27)
        Me.pnlBay4.Name = "pnlBay4"
        Me.pnlBay4.Prefix = Nothing
        Me.pnlBay4.SensorProc = Nothing
        Me.pnlBay4.Size = New System.Drawing.Size(194, 195)
        Me.pnlBay4.Suffix = Nothing
        Me.pnlBay4.TabIndex = 2
        '
        'pnlBay3
        '
        Me.pnlBay3.AutoScroll = True
        Me.pnlBay3.AutoSize = True
        Me.pnlBay3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlBay3.Highlight = False
        Me.pnlBay3.Identifier = Nothing
        Me.pnlBay3.Location = New System.Drawing.Point(724, 320)
        Me.pnlBay3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.pnlBay3.Name = "pnlBay3"
        Me.pnlBay3.Prefix = Nothing
        Me.pnlBay3.SensorProc = Nothing
        Me.pnlBay3.Size = New System.Drawing.Size(194, 195)
        Me.pnlBay3.Suffix = Nothing
        Me.pnlBay3.TabIndex = 2
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.AutosizeWidthOnText = False
        Me.btnRefresh.BackColor = System.Drawing.Color.Transparent
        Me.tlpGasPro.SetColumnSpan(Me.btnRefresh, 2)
        Me.btnRefresh.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnRefresh.Flash = False
        Me.btnRefresh.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnRefresh.Identifier = ""
        Me.btnRefresh.Image = Nothing
        Me.btnRefresh.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Normal
        Me.btnRefresh.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NotSet
        Me.btnRefresh.Location = New System.Drawing.Point(1111, 651)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.btnRefresh.MenuStyle = False
        Me.btnRefresh.MinimumAutosizeWidth = 120
        Me.btnRefresh.MinimumSize = New System.Drawing.Size(48, 48)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.PadAutosizeWidth = 5
        Me.btnRefresh.Prefix = Nothing
        Me.tlpGasPro.SetRowSpan(Me.btnRefresh, 2)
        Me.btnRefresh.Selected = False
        Me.btnRefresh.Size = New System.Drawing.Size(48, 48)
        Me.btnRefresh.Suffix = Nothing
        Me.btnRefresh.TabIndex = 6
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sumGasPro
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.tlpGasPro)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "sumGasPro"
        Me.Size = New System.Drawing.Size(1162, 702)
        Me.tlpGasPro.ResumeLayout(False)
        Me.tlpGasPro.PerformLayout()
        Me.tlp.ResumeLayout(False)
        Me.tlp.PerformLayout()
        Me.cmuSerial.ResumeLayout(False)
        Me.tlpLeft.ResumeLayout(False)
        Me.tlpLeft.PerformLayout()
        Me.pnlDevice.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpGasPro As Renriren.Controls.TableLayoutPanel
    Friend WithEvents pnlBay21 As sumChannel
    Friend WithEvents pnlBay11 As sumChannel
    Friend WithEvents pnlBay4 As sumChannel
    Friend WithEvents pnlBay3 As sumChannel
    Friend WithEvents tlpLeft As Renriren.Controls.TableLayoutPanel
    Friend WithEvents pnlDual As sumChannel
    Friend WithEvents pnlDevice As Renriren.Controls.Panel
    Friend WithEvents prcSensor3 As Renriren.Controls.Processing
    Friend WithEvents prcSensor4 As Renriren.Controls.Processing
    Friend WithEvents prcSensor2 As Renriren.Controls.Processing
    Friend WithEvents prcSensor1 As Renriren.Controls.Processing
    Friend WithEvents tlp As TableLayoutPanel
    Friend WithEvents lblGasPro As Label
    Friend WithEvents lblSerial As Label
    Friend WithEvents lblVersion As Label
    Friend WithEvents lblDeviceSerial As Label
    Friend WithEvents lblDeviceVersion As Label
    Protected Friend WithEvents btnRefresh As Renriren.Controls.Button
    Friend WithEvents bgwRefresh As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmuSerial As ContextMenuStrip
    Friend WithEvents cmiCopy As Renriren.Controls.ToolStripMenuItem
End Class
