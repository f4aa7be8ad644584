<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sumT4
    Inherits Renriren.Controls.Page

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sumT4))
        Me.tlpT4 = New Renriren.Controls.TableLayoutPanel()
        Me.pnlDevice = New Renriren.Controls.Panel()
        Me.prcSensor4 = New Renriren.Controls.Processing()
        Me.prcSensor2 = New Renriren.Controls.Processing()
        Me.prcSensor3 = New Renriren.Controls.Processing()
        Me.prcSensor1 = New Renriren.Controls.Processing()
        Me.pnlBay4 = New PortablesPro.sumChannel()
        Me.pnlBay2 = New PortablesPro.sumChannel()
        Me.pnlBay3 = New PortablesPro.sumChannel()
        Me.pnlBay1 = New PortablesPro.sumChannel()
        Me.tlp = New System.Windows.Forms.TableLayoutPanel()
        Me.lblT4 = New System.Windows.Forms.Label()
        Me.lblSerial = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblDeviceSerial = New System.Windows.Forms.Label()
        Me.cmuSerial = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmiCopy = New Renriren.Controls.ToolStripMenuItem()
        Me.lblDeviceVersion = New System.Windows.Forms.Label()
        Me.lblUpdate = New System.Windows.Forms.Label()
        Me.btnRefresh = New Renriren.Controls.Button()
        Me.bgwRefresh = New System.ComponentModel.BackgroundWorker()
        Me.tlpT4.SuspendLayout()
        Me.pnlDevice.SuspendLayout()
        Me.tlp.SuspendLayout()
        Me.cmuSerial.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpT4
        '
        Me.tlpT4.AutoSize = True
        Me.tlpT4.ColumnCount = 3
        Me.tlpT4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpT4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpT4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpT4.Controls.Add(Me.pnlDevice, 1, 2)
        Me.tlpT4.Controls.Add(Me.pnlBay4, 2, 3)
        Me.tlpT4.Controls.Add(Me.pnlBay2, 2, 2)
        Me.tlpT4.Controls.Add(Me.pnlBay3, 0, 3)
        Me.tlpT4.Controls.Add(Me.pnlBay1, 0, 2)
        Me.tlpT4.Controls.Add(Me.tlp, 1, 1)
        Me.tlpT4.Controls.Add(Me.btnRefresh, 2, 4)
        Me.tlpT4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpT4.Location = New System.Drawing.Point(0, 0)
        Me.tlpT4.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpT4.Name = "tlpT4"
        Me.tlpT4.RowCount = 5
        Me.tlpT4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpT4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpT4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpT4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpT4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.66666!))
        Me.tlpT4.Size = New System.Drawing.Size(867, 544)
        Me.tlpT4.TabIndex = 1
        '
        'pnlDevice
        '
        Me.pnlDevice.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlDevice.BackgroundImage = My.Resources.T4_bays1
        Me.pnlDevice.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.Normal
        Me.pnlDevice.BorderBottom = False
        Me.pnlDevice.BorderLeft = False
        Me.pnlDevice.BorderRight = False
        Me.pnlDevice.BorderTop = False
        Me.pnlDevice.Controls.Add(Me.prcSensor4)
        Me.pnlDevice.Controls.Add(Me.prcSensor2)
        Me.pnlDevice.Controls.Add(Me.prcSensor3)
        Me.pnlDevice.Controls.Add(Me.prcSensor1)
        Me.pnlDevice.Highlight = False
        Me.pnlDevice.Location = New System.Drawing.Point(296, 160)
        Me.pnlDevice.Name = "pnlDevice"
        Me.tlpT4.SetRowSpan(Me.pnlDevice, 2)
        Me.pnlDevice.Size = New System.Drawing.Size(275, 289)
        Me.pnlDevice.TabIndex = 3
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
        Me.prcSensor4.Location = New System.Drawing.Point(141, 82)
        Me.prcSensor4.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor4.Name = "prcSensor4"
        Me.prcSensor4.Size = New System.Drawing.Size(39, 39)
        Me.prcSensor4.TabIndex = 4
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
        Me.prcSensor2.Location = New System.Drawing.Point(141, 37)
        Me.prcSensor2.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor2.Name = "prcSensor2"
        Me.prcSensor2.Size = New System.Drawing.Size(39, 39)
        Me.prcSensor2.TabIndex = 3
        Me.prcSensor2.Text = "Label1"
        Me.prcSensor2.Thickness = 6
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
        Me.prcSensor3.Location = New System.Drawing.Point(92, 82)
        Me.prcSensor3.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor3.Name = "prcSensor3"
        Me.prcSensor3.Size = New System.Drawing.Size(39, 39)
        Me.prcSensor3.TabIndex = 2
        Me.prcSensor3.Text = "Label1"
        Me.prcSensor3.Thickness = 6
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
        Me.prcSensor1.Location = New System.Drawing.Point(92, 37)
        Me.prcSensor1.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor1.Name = "prcSensor1"
        Me.prcSensor1.Size = New System.Drawing.Size(39, 39)
        Me.prcSensor1.TabIndex = 1
        Me.prcSensor1.Text = "Label1"
        Me.prcSensor1.Thickness = 6
        '
        'pnlBay4
        '
        Me.pnlBay4.AutoScroll = True
        Me.pnlBay4.AutoSize = True
        Me.pnlBay4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlBay4.Highlight = False
        Me.pnlBay4.Identifier = Nothing
        Me.pnlBay4.Location = New System.Drawing.Point(574, 318)
        Me.pnlBay4.Margin = New System.Windows.Forms.Padding(0, 0, 3, 3)
        Me.pnlBay4.Name = "pnlBay4"
        Me.pnlBay4.Prefix = Nothing
        Me.pnlBay4.SensorProc = Nothing
        Me.pnlBay4.Size = New System.Drawing.Size(194, 195)
        Me.pnlBay4.Suffix = Nothing
        Me.pnlBay4.TabIndex = 2
        '
        'pnlBay2
        '
        Me.pnlBay2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlBay2.AutoScroll = True
        Me.pnlBay2.AutoSize = True
        Me.pnlBay2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlBay2.Highlight = False
        Me.pnlBay2.Identifier = Nothing
        Me.pnlBay2.Location = New System.Drawing.Point(574, 96)
        Me.pnlBay2.Margin = New System.Windows.Forms.Padding(0, 3, 3, 27)
        Me.pnlBay2.Name = "pnlBay2"
        Me.pnlBay2.Prefix = Nothing
        Me.pnlBay2.SensorProc = Nothing
        Me.pnlBay2.Size = New System.Drawing.Size(194, 195)
        Me.pnlBay2.Suffix = Nothing
        Me.pnlBay2.TabIndex = 2
        '
        'pnlBay3
        '
        Me.pnlBay3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBay3.AutoScroll = True
        Me.pnlBay3.AutoSize = True
        Me.pnlBay3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlBay3.Highlight = False
        Me.pnlBay3.Identifier = Nothing
        Me.pnlBay3.Location = New System.Drawing.Point(99, 318)
        Me.pnlBay3.Margin = New System.Windows.Forms.Padding(3, 0, 0, 3)
        Me.pnlBay3.Name = "pnlBay3"
        Me.pnlBay3.Prefix = Nothing
        Me.pnlBay3.SensorProc = Nothing
        Me.pnlBay3.Size = New System.Drawing.Size(194, 195)
        Me.pnlBay3.Suffix = Nothing
        Me.pnlBay3.TabIndex = 2
        '
        'pnlBay1
        '
        Me.pnlBay1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBay1.AutoScroll = True
        Me.pnlBay1.AutoSize = True
        Me.pnlBay1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlBay1.Highlight = False
        Me.pnlBay1.Identifier = Nothing
        Me.pnlBay1.Location = New System.Drawing.Point(99, 96)
        Me.pnlBay1.Margin = New System.Windows.Forms.Padding(3, 3, 0, 27)
        Me.pnlBay1.Name = "pnlBay1"
        Me.pnlBay1.Prefix = Nothing
        Me.pnlBay1.SensorProc = Nothing
        Me.pnlBay1.Size = New System.Drawing.Size(194, 195)
        Me.pnlBay1.Suffix = Nothing
        Me.pnlBay1.TabIndex = 1
        '
        'tlp
        '
        Me.tlp.AutoSize = True
        Me.tlp.ColumnCount = 3
        Me.tlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp.Controls.Add(Me.lblT4, 0, 0)
        Me.tlp.Controls.Add(Me.lblSerial, 0, 1)
        Me.tlp.Controls.Add(Me.lblVersion, 0, 2)
        Me.tlp.Controls.Add(Me.lblDeviceSerial, 1, 1)
        Me.tlp.Controls.Add(Me.lblDeviceVersion, 1, 2)
        Me.tlp.Controls.Add(Me.lblUpdate, 2, 2)
        Me.tlp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlp.Location = New System.Drawing.Point(296, 16)
        Me.tlp.Name = "tlp"
        Me.tlp.RowCount = 3
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlp.Size = New System.Drawing.Size(275, 74)
        Me.tlp.TabIndex = 4
        '
        'lblT4
        '
        Me.lblT4.AutoSize = True
        Me.tlp.SetColumnSpan(Me.lblT4, 2)
        Me.lblT4.Font = New System.Drawing.Font("Segoe UI", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblT4.Location = New System.Drawing.Point(3, 0)
        Me.lblT4.Name = "lblT4"
        Me.lblT4.Size = New System.Drawing.Size(43, 32)
        Me.lblT4.TabIndex = 0
        Me.lblT4.Text = "T4"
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
        Me.tlp.SetColumnSpan(Me.lblDeviceSerial, 2)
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
        Me.cmuSerial.Size = New System.Drawing.Size(103, 26)
        '
        'cmiCopy
        '
        Me.cmiCopy.Identifier = "Copy"
        Me.cmiCopy.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmiCopy.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmiCopy.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.Normal
        Me.cmiCopy.Name = "cmiCopy"
        Me.cmiCopy.Prefix = Nothing
        Me.cmiCopy.Size = New System.Drawing.Size(102, 22)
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
        'lblUpdate
        '
        Me.lblUpdate.AutoSize = True
        Me.lblUpdate.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblUpdate.ForeColor = System.Drawing.Color.Blue
        Me.lblUpdate.Location = New System.Drawing.Point(158, 53)
        Me.lblUpdate.Name = "lblUpdate"
        Me.lblUpdate.Size = New System.Drawing.Size(104, 15)
        Me.lblUpdate.TabIndex = 5
        Me.lblUpdate.Text = "*Update Available"
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.AutosizeWidthOnText = False
        Me.btnRefresh.BackColor = System.Drawing.Color.Transparent
        Me.btnRefresh.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnRefresh.Flash = False
        Me.btnRefresh.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnRefresh.Identifier = ""
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnRefresh.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnRefresh.Location = New System.Drawing.Point(816, 516)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.btnRefresh.MenuStyle = False
        Me.btnRefresh.MinimumAutosizeWidth = 120
        Me.btnRefresh.MinimumSize = New System.Drawing.Size(48, 48)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.PadAutosizeWidth = 5
        Me.btnRefresh.Prefix = Nothing
        Me.btnRefresh.Selected = False
        Me.btnRefresh.Size = New System.Drawing.Size(48, 48)
        Me.btnRefresh.Suffix = Nothing
        Me.btnRefresh.TabIndex = 5
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sumT4
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.tlpT4)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "sumT4"
        Me.Size = New System.Drawing.Size(867, 544)
        Me.tlpT4.ResumeLayout(False)
        Me.tlpT4.PerformLayout()
        Me.pnlDevice.ResumeLayout(False)
        Me.tlp.ResumeLayout(False)
        Me.tlp.PerformLayout()
        Me.cmuSerial.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpT4 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents pnlBay4 As PortablesPro.sumChannel
    Friend WithEvents pnlBay3 As PortablesPro.sumChannel
    Friend WithEvents pnlBay2 As PortablesPro.sumChannel
    Friend WithEvents pnlBay1 As PortablesPro.sumChannel
    Friend WithEvents pnlDevice As Renriren.Controls.Panel
    Friend WithEvents prcSensor1 As Renriren.Controls.Processing
    Friend WithEvents prcSensor4 As Renriren.Controls.Processing
    Friend WithEvents prcSensor2 As Renriren.Controls.Processing
    Friend WithEvents prcSensor3 As Renriren.Controls.Processing
    Friend WithEvents tlp As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblT4 As Label
    Friend WithEvents lblSerial As Label
    Friend WithEvents lblVersion As Label
    Friend WithEvents lblDeviceSerial As Label
    Friend WithEvents lblDeviceVersion As Label
    Friend WithEvents lblUpdate As Label
    Protected Friend WithEvents btnRefresh As Renriren.Controls.Button
    Friend WithEvents bgwRefresh As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmuSerial As ContextMenuStrip
    Friend WithEvents cmiCopy As Renriren.Controls.ToolStripMenuItem
End Class
