<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class sumT3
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
        Me.pnlDevice = New Renriren.Controls.Panel()
        Me.pnlBay4 = New PortablesPro.sumChannelTetra()
        Me.pnlBay3 = New PortablesPro.sumChannelTetra()
        Me.btnRefresh = New Renriren.Controls.Button()
        Me.pnlBay1 = New PortablesPro.sumChannelTetra()
        Me.pnlBay2 = New PortablesPro.sumChannelTetra()
        Me.bgwRefresh = New System.ComponentModel.BackgroundWorker()
        Me.tlpGasPro.SuspendLayout()
        Me.tlp.SuspendLayout()
        Me.cmuSerial.SuspendLayout()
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
        Me.tlpGasPro.Controls.Add(Me.pnlDevice, 2, 2)
        Me.tlpGasPro.Controls.Add(Me.pnlBay4, 3, 2)
        Me.tlpGasPro.Controls.Add(Me.pnlBay3, 3, 3)
        Me.tlpGasPro.Controls.Add(Me.btnRefresh, 3, 4)
        Me.tlpGasPro.Controls.Add(Me.pnlBay1, 1, 2)
        Me.tlpGasPro.Controls.Add(Me.pnlBay2, 1, 3)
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
        Me.tlp.Location = New System.Drawing.Point(443, 90)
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
        Me.lblGasPro.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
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
        'pnlDevice
        '
        Me.pnlDevice.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlDevice.BackgroundImage = My.Resources.Tetra3_Bays
        Me.pnlDevice.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.None
        Me.pnlDevice.BorderBottom = False
        Me.pnlDevice.BorderLeft = False
        Me.pnlDevice.BorderRight = False
        Me.pnlDevice.BorderTop = False
        Me.pnlDevice.Highlight = False
        Me.pnlDevice.Location = New System.Drawing.Point(443, 234)
        Me.pnlDevice.Name = "pnlDevice"
        Me.tlpGasPro.SetRowSpan(Me.pnlDevice, 2)
        Me.pnlDevice.Size = New System.Drawing.Size(275, 289)
        Me.pnlDevice.TabIndex = 4
        '
        'pnlBay4
        '
        Me.pnlBay4.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.pnlBay4.AutoScroll = True
        Me.pnlBay4.AutoSize = True
        Me.pnlBay4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlBay4.Highlight = False
        Me.pnlBay4.Identifier = Nothing
        Me.pnlBay4.Location = New System.Drawing.Point(724, 170)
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
        Me.pnlBay3.Location = New System.Drawing.Point(724, 392)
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
        Me.btnRefresh.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnRefresh.AutosizeWidthOnText = False
        Me.btnRefresh.BackColor = System.Drawing.Color.Transparent
        Me.tlpGasPro.SetColumnSpan(Me.btnRefresh, 2)
        Me.btnRefresh.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnRefresh.Flash = False
        Me.btnRefresh.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnRefresh.Identifier = ""
        Me.btnRefresh.Image = Nothing
        Me.btnRefresh.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnRefresh.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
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
        'pnlBay1
        '
        Me.pnlBay1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlBay1.AutoScroll = True
        Me.pnlBay1.AutoSize = True
        Me.pnlBay1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlBay1.Highlight = False
        Me.pnlBay1.Identifier = Nothing
        Me.pnlBay1.Location = New System.Drawing.Point(243, 170)
        Me.pnlBay1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 27)
        Me.pnlBay1.Name = "pnlBay1"
        Me.pnlBay1.Prefix = Nothing
        Me.pnlBay1.SensorProc = Nothing
        Me.pnlBay1.Size = New System.Drawing.Size(194, 195)
        Me.pnlBay1.Suffix = Nothing
        Me.pnlBay1.TabIndex = 1
        '
        'pnlBay2
        '
        Me.pnlBay2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlBay2.AutoScroll = True
        Me.pnlBay2.AutoSize = True
        Me.pnlBay2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlBay2.Highlight = False
        Me.pnlBay2.Identifier = Nothing
        Me.pnlBay2.Location = New System.Drawing.Point(243, 392)
        Me.pnlBay2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.pnlBay2.Name = "pnlBay2"
        Me.pnlBay2.Prefix = Nothing
        Me.pnlBay2.SensorProc = Nothing
        Me.pnlBay2.Size = New System.Drawing.Size(194, 195)
        Me.pnlBay2.Suffix = Nothing
        Me.pnlBay2.TabIndex = 2
        '
        'sumT3
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.tlpGasPro)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "sumT3"
        Me.Size = New System.Drawing.Size(1162, 702)
        Me.tlpGasPro.ResumeLayout(False)
        Me.tlpGasPro.PerformLayout()
        Me.tlp.ResumeLayout(False)
        Me.tlp.PerformLayout()
        Me.cmuSerial.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpGasPro As Renriren.Controls.TableLayoutPanel
    Friend WithEvents pnlBay2 As sumChannelTetra
    Friend WithEvents pnlBay1 As sumChannelTetra
    Friend WithEvents pnlBay4 As sumChannelTetra
    Friend WithEvents pnlBay3 As sumChannelTetra
    Friend WithEvents pnlDevice As Renriren.Controls.Panel
    Friend WithEvents tlp As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblGasPro As System.Windows.Forms.Label
    Friend WithEvents lblSerial As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblDeviceSerial As System.Windows.Forms.Label
    Friend WithEvents lblDeviceVersion As System.Windows.Forms.Label
    Protected Friend WithEvents btnRefresh As Renriren.Controls.Button
    Friend WithEvents bgwRefresh As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmuSerial As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmiCopy As Renriren.Controls.ToolStripMenuItem
End Class
