<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpPerformZeroCalHarmony
    Inherits Crowcon.Controls.ServiceWizardPage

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
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series14 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series16 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series17 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.bgwUpdate = New System.ComponentModel.BackgroundWorker()
        Me.bgwZero = New System.ComponentModel.BackgroundWorker()
        Me.tlpPage = New Crowcon.Controls.TableLayoutPanel()
        Me.tlpData = New Crowcon.Controls.TableLayoutPanel()
        Me.tlpInfo = New Crowcon.Controls.TableLayoutPanel()
        Me.pnlDevice = New Crowcon.Controls.Panel()
        Me.btnMute = New Crowcon.Controls.Button()
        Me.prcSensor4 = New Crowcon.Controls.Processing()
        Me.prcSensor3 = New Crowcon.Controls.Processing()
        Me.prcSensor2 = New Crowcon.Controls.Processing()
        Me.prcSensor1 = New Crowcon.Controls.Processing()
        Me.tlpReadings = New Crowcon.Controls.TableLayoutPanel()
        Me.lblState5 = New Crowcon.Controls.Label()
        Me.lblGas5 = New Crowcon.Controls.Label()
        Me.lblADC5 = New Crowcon.Controls.Label()
        Me.lblChan5 = New Crowcon.Controls.Label()
        Me.lblADC4 = New Crowcon.Controls.Label()
        Me.lblGas4 = New Crowcon.Controls.Label()
        Me.lblADC3 = New Crowcon.Controls.Label()
        Me.lblGas3 = New Crowcon.Controls.Label()
        Me.lblADC2 = New Crowcon.Controls.Label()
        Me.lblGas2 = New Crowcon.Controls.Label()
        Me.lblADC1 = New Crowcon.Controls.Label()
        Me.lblGas1 = New Crowcon.Controls.Label()
        Me.lblChannel = New Crowcon.Controls.Label()
        Me.lblADC = New Crowcon.Controls.Label()
        Me.lblGas = New Crowcon.Controls.Label()
        Me.lblChan1 = New Crowcon.Controls.Label()
        Me.lblChan2 = New Crowcon.Controls.Label()
        Me.lblChan4 = New Crowcon.Controls.Label()
        Me.lblChan3 = New Crowcon.Controls.Label()
        Me.lblState = New Crowcon.Controls.Label()
        Me.lblState1 = New Crowcon.Controls.Label()
        Me.lblState2 = New Crowcon.Controls.Label()
        Me.lblState3 = New Crowcon.Controls.Label()
        Me.lblState4 = New Crowcon.Controls.Label()
        Me.chrtGas = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.lblInfo = New Crowcon.Controls.Label()
        Me.lblStable = New Crowcon.Controls.Label()
        Me.tlpButtons = New Crowcon.Controls.TableLayoutPanel()
        Me.btnNext = New Crowcon.Controls.Button()
        Me.btnZeroCO2 = New Crowcon.Controls.Button()
        Me.btnZero = New Crowcon.Controls.Button()
        Me.tmrScroll = New System.Windows.Forms.Timer(Me.components)
        Me.bgwFactor = New System.ComponentModel.BackgroundWorker()
        Me.bgwHighRange = New System.ComponentModel.BackgroundWorker()
        Me.bgwHighRangeInit = New System.ComponentModel.BackgroundWorker()
        Me.bgwZeroCO2 = New System.ComponentModel.BackgroundWorker()
        Me.tlpPage.SuspendLayout()
        Me.tlpData.SuspendLayout()
        Me.tlpInfo.SuspendLayout()
        Me.pnlDevice.SuspendLayout()
        Me.tlpReadings.SuspendLayout()
        CType(Me.chrtGas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrUpdate
        '
        Me.tmrUpdate.Interval = 1000
        '
        'bgwUpdate
        '
        '
        'bgwZero
        '
        Me.bgwZero.WorkerReportsProgress = True
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.tlpData, 0, 1)
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.lblStable, 0, 3)
        Me.tlpPage.Controls.Add(Me.tlpButtons, 0, 2)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 4
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpPage.Size = New System.Drawing.Size(1063, 720)
        Me.tlpPage.TabIndex = 2
        '
        'tlpData
        '
        Me.tlpData.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpData.ColumnCount = 2
        Me.tlpData.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpData.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpData.Controls.Add(Me.tlpInfo, 0, 0)
        Me.tlpData.Controls.Add(Me.chrtGas, 1, 0)
        Me.tlpData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpData.Location = New System.Drawing.Point(3, 62)
        Me.tlpData.Name = "tlpData"
        Me.tlpData.RowCount = 1
        Me.tlpData.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpData.Size = New System.Drawing.Size(1057, 555)
        Me.tlpData.TabIndex = 3
        '
        'tlpInfo
        '
        Me.tlpInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpInfo.AutoSize = True
        Me.tlpInfo.ColumnCount = 1
        Me.tlpInfo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpInfo.Controls.Add(Me.pnlDevice, 0, 0)
        Me.tlpInfo.Controls.Add(Me.tlpReadings, 0, 1)
        Me.tlpInfo.Location = New System.Drawing.Point(0, 106)
        Me.tlpInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpInfo.Name = "tlpInfo"
        Me.tlpInfo.RowCount = 2
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpInfo.Size = New System.Drawing.Size(300, 342)
        Me.tlpInfo.TabIndex = 9
        '
        'pnlDevice
        '
        Me.pnlDevice.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlDevice.BackgroundImage = My.Resources.gaspro_bays4
        Me.pnlDevice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlDevice.BackgroundStyle = Crowcon.Controls.Panel.PanelBackgroundStyle.Standard
        Me.pnlDevice.BorderBottom = False
        Me.pnlDevice.BorderLeft = False
        Me.pnlDevice.BorderRight = False
        Me.pnlDevice.BorderTop = False
        Me.pnlDevice.Controls.Add(Me.btnMute)
        Me.pnlDevice.Controls.Add(Me.prcSensor4)
        Me.pnlDevice.Controls.Add(Me.prcSensor3)
        Me.pnlDevice.Controls.Add(Me.prcSensor2)
        Me.pnlDevice.Controls.Add(Me.prcSensor1)
        Me.pnlDevice.Highlight = False
        Me.pnlDevice.Location = New System.Drawing.Point(30, 0)
        Me.pnlDevice.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlDevice.Name = "pnlDevice"
        Me.pnlDevice.Size = New System.Drawing.Size(240, 212)
        Me.pnlDevice.TabIndex = 5
        '
        'btnMute
        '
        Me.btnMute.AutosizeWidthOnText = False
        Me.btnMute.BackColor = System.Drawing.Color.Transparent
        Me.btnMute.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnMute.Flash = False
        Me.btnMute.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnMute.Identifier = Nothing
        Me.btnMute.Image = Nothing
        Me.btnMute.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.btnMute.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.btnMute.Location = New System.Drawing.Point(203, 178)
        Me.btnMute.MenuStyle = False
        Me.btnMute.MinimumAutosizeWidth = 20
        Me.btnMute.Name = "btnMute"
        Me.btnMute.PadAutosizeWidth = 5
        Me.btnMute.Prefix = Nothing
        Me.btnMute.Selected = False
        Me.btnMute.Size = New System.Drawing.Size(34, 34)
        Me.btnMute.Suffix = Nothing
        Me.btnMute.TabIndex = 4
        Me.btnMute.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.prcSensor4.Location = New System.Drawing.Point(122, 116)
        Me.prcSensor4.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor4.Name = "prcSensor4"
        Me.prcSensor4.Size = New System.Drawing.Size(32, 32)
        Me.prcSensor4.TabIndex = 3
        Me.prcSensor4.Text = "Processing3"
        Me.prcSensor4.Thickness = 6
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
        Me.prcSensor3.Location = New System.Drawing.Point(83, 116)
        Me.prcSensor3.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor3.Name = "prcSensor3"
        Me.prcSensor3.Size = New System.Drawing.Size(32, 32)
        Me.prcSensor3.TabIndex = 2
        Me.prcSensor3.Text = "Processing4"
        Me.prcSensor3.Thickness = 6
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
        Me.prcSensor2.Location = New System.Drawing.Point(122, 80)
        Me.prcSensor2.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor2.Name = "prcSensor2"
        Me.prcSensor2.Size = New System.Drawing.Size(32, 32)
        Me.prcSensor2.TabIndex = 1
        Me.prcSensor2.Text = "Processing2"
        Me.prcSensor2.Thickness = 6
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
        Me.prcSensor1.Location = New System.Drawing.Point(83, 80)
        Me.prcSensor1.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor1.Name = "prcSensor1"
        Me.prcSensor1.Size = New System.Drawing.Size(32, 32)
        Me.prcSensor1.TabIndex = 0
        Me.prcSensor1.Text = "Processing1"
        Me.prcSensor1.Thickness = 6
        '
        'tlpReadings
        '
        Me.tlpReadings.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpReadings.AutoSize = True
        Me.tlpReadings.ColumnCount = 4
        Me.tlpReadings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpReadings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpReadings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpReadings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpReadings.Controls.Add(Me.lblState5, 3, 5)
        Me.tlpReadings.Controls.Add(Me.lblGas5, 1, 5)
        Me.tlpReadings.Controls.Add(Me.lblADC5, 2, 5)
        Me.tlpReadings.Controls.Add(Me.lblChan5, 0, 5)
        Me.tlpReadings.Controls.Add(Me.lblADC4, 2, 4)
        Me.tlpReadings.Controls.Add(Me.lblGas4, 1, 4)
        Me.tlpReadings.Controls.Add(Me.lblADC3, 2, 3)
        Me.tlpReadings.Controls.Add(Me.lblGas3, 1, 3)
        Me.tlpReadings.Controls.Add(Me.lblADC2, 2, 2)
        Me.tlpReadings.Controls.Add(Me.lblGas2, 1, 2)
        Me.tlpReadings.Controls.Add(Me.lblADC1, 2, 1)
        Me.tlpReadings.Controls.Add(Me.lblGas1, 1, 1)
        Me.tlpReadings.Controls.Add(Me.lblChannel, 0, 0)
        Me.tlpReadings.Controls.Add(Me.lblADC, 2, 0)
        Me.tlpReadings.Controls.Add(Me.lblGas, 1, 0)
        Me.tlpReadings.Controls.Add(Me.lblChan1, 0, 1)
        Me.tlpReadings.Controls.Add(Me.lblChan2, 0, 2)
        Me.tlpReadings.Controls.Add(Me.lblChan4, 0, 4)
        Me.tlpReadings.Controls.Add(Me.lblChan3, 0, 3)
        Me.tlpReadings.Controls.Add(Me.lblState, 3, 0)
        Me.tlpReadings.Controls.Add(Me.lblState1, 3, 1)
        Me.tlpReadings.Controls.Add(Me.lblState2, 3, 2)
        Me.tlpReadings.Controls.Add(Me.lblState3, 3, 3)
        Me.tlpReadings.Controls.Add(Me.lblState4, 3, 4)
        Me.tlpReadings.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpReadings.Location = New System.Drawing.Point(0, 222)
        Me.tlpReadings.Margin = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.tlpReadings.MinimumSize = New System.Drawing.Size(300, 0)
        Me.tlpReadings.Name = "tlpReadings"
        Me.tlpReadings.RowCount = 6
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.Size = New System.Drawing.Size(300, 120)
        Me.tlpReadings.TabIndex = 8
        '
        'lblState5
        '
        Me.lblState5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblState5.AutoSize = True
        Me.lblState5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblState5.Identifier = Nothing
        Me.lblState5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblState5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblState5.Location = New System.Drawing.Point(200, 99)
        Me.lblState5.Name = "lblState5"
        Me.lblState5.OverrideColor = False
        Me.lblState5.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblState5.Prefix = Nothing
        Me.lblState5.Size = New System.Drawing.Size(26, 21)
        Me.lblState5.Suffix = Nothing
        Me.lblState5.TabIndex = 29
        Me.lblState5.Text = "Idle"
        Me.lblState5.Visible = False
        '
        'lblGas5
        '
        Me.lblGas5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblGas5.AutoSize = True
        Me.lblGas5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas5.Identifier = Nothing
        Me.lblGas5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblGas5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGas5.Location = New System.Drawing.Point(65, 99)
        Me.lblGas5.Name = "lblGas5"
        Me.lblGas5.OverrideColor = False
        Me.lblGas5.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblGas5.Prefix = Nothing
        Me.lblGas5.Size = New System.Drawing.Size(16, 21)
        Me.lblGas5.Suffix = Nothing
        Me.lblGas5.TabIndex = 28
        Me.lblGas5.Text = "..."
        Me.lblGas5.Visible = False
        '
        'lblADC5
        '
        Me.lblADC5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblADC5.AutoSize = True
        Me.lblADC5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC5.Identifier = Nothing
        Me.lblADC5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblADC5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblADC5.Location = New System.Drawing.Point(100, 99)
        Me.lblADC5.Name = "lblADC5"
        Me.lblADC5.OverrideColor = False
        Me.lblADC5.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblADC5.Prefix = Nothing
        Me.lblADC5.Size = New System.Drawing.Size(16, 21)
        Me.lblADC5.Suffix = Nothing
        Me.lblADC5.TabIndex = 27
        Me.lblADC5.Text = "..."
        Me.lblADC5.Visible = False
        '
        'lblChan5
        '
        Me.lblChan5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblChan5.AutoSize = True
        Me.lblChan5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChan5.Identifier = Nothing
        Me.lblChan5.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblChan5.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblChan5.Location = New System.Drawing.Point(22, 99)
        Me.lblChan5.Name = "lblChan5"
        Me.lblChan5.OverrideColor = False
        Me.lblChan5.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblChan5.Prefix = Nothing
        Me.lblChan5.Size = New System.Drawing.Size(13, 21)
        Me.lblChan5.Suffix = Nothing
        Me.lblChan5.TabIndex = 26
        Me.lblChan5.Text = "5"
        Me.lblChan5.Visible = False
        '
        'lblADC4
        '
        Me.lblADC4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblADC4.AutoSize = True
        Me.lblADC4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC4.Identifier = Nothing
        Me.lblADC4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblADC4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblADC4.Location = New System.Drawing.Point(100, 78)
        Me.lblADC4.Name = "lblADC4"
        Me.lblADC4.OverrideColor = False
        Me.lblADC4.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblADC4.Prefix = Nothing
        Me.lblADC4.Size = New System.Drawing.Size(16, 21)
        Me.lblADC4.Suffix = Nothing
        Me.lblADC4.TabIndex = 20
        Me.lblADC4.Text = "..."
        '
        'lblGas4
        '
        Me.lblGas4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblGas4.AutoSize = True
        Me.lblGas4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas4.Identifier = Nothing
        Me.lblGas4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblGas4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGas4.Location = New System.Drawing.Point(65, 78)
        Me.lblGas4.Name = "lblGas4"
        Me.lblGas4.OverrideColor = False
        Me.lblGas4.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblGas4.Prefix = Nothing
        Me.lblGas4.Size = New System.Drawing.Size(16, 21)
        Me.lblGas4.Suffix = Nothing
        Me.lblGas4.TabIndex = 19
        Me.lblGas4.Text = "..."
        '
        'lblADC3
        '
        Me.lblADC3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblADC3.AutoSize = True
        Me.lblADC3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC3.Identifier = Nothing
        Me.lblADC3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblADC3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblADC3.Location = New System.Drawing.Point(100, 57)
        Me.lblADC3.Name = "lblADC3"
        Me.lblADC3.OverrideColor = False
        Me.lblADC3.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblADC3.Prefix = Nothing
        Me.lblADC3.Size = New System.Drawing.Size(16, 21)
        Me.lblADC3.Suffix = Nothing
        Me.lblADC3.TabIndex = 18
        Me.lblADC3.Text = "..."
        '
        'lblGas3
        '
        Me.lblGas3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblGas3.AutoSize = True
        Me.lblGas3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas3.Identifier = Nothing
        Me.lblGas3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblGas3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGas3.Location = New System.Drawing.Point(65, 57)
        Me.lblGas3.Name = "lblGas3"
        Me.lblGas3.OverrideColor = False
        Me.lblGas3.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblGas3.Prefix = Nothing
        Me.lblGas3.Size = New System.Drawing.Size(16, 21)
        Me.lblGas3.Suffix = Nothing
        Me.lblGas3.TabIndex = 17
        Me.lblGas3.Text = "..."
        '
        'lblADC2
        '
        Me.lblADC2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblADC2.AutoSize = True
        Me.lblADC2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC2.Identifier = Nothing
        Me.lblADC2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblADC2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblADC2.Location = New System.Drawing.Point(100, 36)
        Me.lblADC2.Name = "lblADC2"
        Me.lblADC2.OverrideColor = False
        Me.lblADC2.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblADC2.Prefix = Nothing
        Me.lblADC2.Size = New System.Drawing.Size(16, 21)
        Me.lblADC2.Suffix = Nothing
        Me.lblADC2.TabIndex = 16
        Me.lblADC2.Text = "..."
        '
        'lblGas2
        '
        Me.lblGas2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblGas2.AutoSize = True
        Me.lblGas2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas2.Identifier = Nothing
        Me.lblGas2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblGas2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGas2.Location = New System.Drawing.Point(65, 36)
        Me.lblGas2.Name = "lblGas2"
        Me.lblGas2.OverrideColor = False
        Me.lblGas2.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblGas2.Prefix = Nothing
        Me.lblGas2.Size = New System.Drawing.Size(16, 21)
        Me.lblGas2.Suffix = Nothing
        Me.lblGas2.TabIndex = 15
        Me.lblGas2.Text = "..."
        '
        'lblADC1
        '
        Me.lblADC1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblADC1.AutoSize = True
        Me.lblADC1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC1.Identifier = Nothing
        Me.lblADC1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblADC1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblADC1.Location = New System.Drawing.Point(100, 15)
        Me.lblADC1.Name = "lblADC1"
        Me.lblADC1.OverrideColor = False
        Me.lblADC1.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblADC1.Prefix = Nothing
        Me.lblADC1.Size = New System.Drawing.Size(16, 21)
        Me.lblADC1.Suffix = Nothing
        Me.lblADC1.TabIndex = 14
        Me.lblADC1.Text = "..."
        '
        'lblGas1
        '
        Me.lblGas1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblGas1.AutoSize = True
        Me.lblGas1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas1.Identifier = Nothing
        Me.lblGas1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblGas1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGas1.Location = New System.Drawing.Point(65, 15)
        Me.lblGas1.Name = "lblGas1"
        Me.lblGas1.OverrideColor = False
        Me.lblGas1.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblGas1.Prefix = Nothing
        Me.lblGas1.Size = New System.Drawing.Size(16, 21)
        Me.lblGas1.Suffix = Nothing
        Me.lblGas1.TabIndex = 13
        Me.lblGas1.Text = "..."
        '
        'lblChannel
        '
        Me.lblChannel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblChannel.AutoSize = True
        Me.lblChannel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChannel.ForeColor = System.Drawing.Color.Black
        Me.lblChannel.Identifier = "Channel"
        Me.lblChannel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblChannel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblChannel.Location = New System.Drawing.Point(3, 0)
        Me.lblChannel.Name = "lblChannel"
        Me.lblChannel.OverrideColor = False
        Me.lblChannel.Prefix = Nothing
        Me.lblChannel.Size = New System.Drawing.Size(51, 15)
        Me.lblChannel.Suffix = Nothing
        Me.lblChannel.TabIndex = 12
        Me.lblChannel.Text = "Channel"
        '
        'lblADC
        '
        Me.lblADC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblADC.AutoSize = True
        Me.lblADC.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC.ForeColor = System.Drawing.Color.Black
        Me.lblADC.Identifier = Nothing
        Me.lblADC.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblADC.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblADC.Location = New System.Drawing.Point(93, 0)
        Me.lblADC.Name = "lblADC"
        Me.lblADC.OverrideColor = False
        Me.lblADC.Prefix = Nothing
        Me.lblADC.Size = New System.Drawing.Size(31, 15)
        Me.lblADC.Suffix = Nothing
        Me.lblADC.TabIndex = 7
        Me.lblADC.Text = "ADC"
        '
        'lblGas
        '
        Me.lblGas.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblGas.AutoSize = True
        Me.lblGas.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas.ForeColor = System.Drawing.Color.Black
        Me.lblGas.Identifier = "Gas"
        Me.lblGas.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblGas.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGas.Location = New System.Drawing.Point(60, 0)
        Me.lblGas.Name = "lblGas"
        Me.lblGas.OverrideColor = False
        Me.lblGas.Prefix = Nothing
        Me.lblGas.Size = New System.Drawing.Size(27, 15)
        Me.lblGas.Suffix = Nothing
        Me.lblGas.TabIndex = 6
        Me.lblGas.Text = "Gas"
        '
        'lblChan1
        '
        Me.lblChan1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblChan1.AutoSize = True
        Me.lblChan1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChan1.Identifier = Nothing
        Me.lblChan1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblChan1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblChan1.Location = New System.Drawing.Point(22, 15)
        Me.lblChan1.Name = "lblChan1"
        Me.lblChan1.OverrideColor = False
        Me.lblChan1.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblChan1.Prefix = Nothing
        Me.lblChan1.Size = New System.Drawing.Size(13, 21)
        Me.lblChan1.Suffix = Nothing
        Me.lblChan1.TabIndex = 8
        Me.lblChan1.Text = "1"
        '
        'lblChan2
        '
        Me.lblChan2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblChan2.AutoSize = True
        Me.lblChan2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChan2.Identifier = Nothing
        Me.lblChan2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblChan2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblChan2.Location = New System.Drawing.Point(22, 36)
        Me.lblChan2.Name = "lblChan2"
        Me.lblChan2.OverrideColor = False
        Me.lblChan2.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblChan2.Prefix = Nothing
        Me.lblChan2.Size = New System.Drawing.Size(13, 21)
        Me.lblChan2.Suffix = Nothing
        Me.lblChan2.TabIndex = 9
        Me.lblChan2.Text = "2"
        '
        'lblChan4
        '
        Me.lblChan4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblChan4.AutoSize = True
        Me.lblChan4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChan4.Identifier = Nothing
        Me.lblChan4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblChan4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblChan4.Location = New System.Drawing.Point(22, 78)
        Me.lblChan4.Name = "lblChan4"
        Me.lblChan4.OverrideColor = False
        Me.lblChan4.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblChan4.Prefix = Nothing
        Me.lblChan4.Size = New System.Drawing.Size(13, 21)
        Me.lblChan4.Suffix = Nothing
        Me.lblChan4.TabIndex = 11
        Me.lblChan4.Text = "4"
        '
        'lblChan3
        '
        Me.lblChan3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblChan3.AutoSize = True
        Me.lblChan3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChan3.Identifier = Nothing
        Me.lblChan3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblChan3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblChan3.Location = New System.Drawing.Point(22, 57)
        Me.lblChan3.Name = "lblChan3"
        Me.lblChan3.OverrideColor = False
        Me.lblChan3.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblChan3.Prefix = Nothing
        Me.lblChan3.Size = New System.Drawing.Size(13, 21)
        Me.lblChan3.Suffix = Nothing
        Me.lblChan3.TabIndex = 10
        Me.lblChan3.Text = "3"
        '
        'lblState
        '
        Me.lblState.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblState.AutoSize = True
        Me.lblState.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblState.ForeColor = System.Drawing.Color.Black
        Me.lblState.Identifier = "Status"
        Me.lblState.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblState.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblState.Location = New System.Drawing.Point(188, 0)
        Me.lblState.Name = "lblState"
        Me.lblState.OverrideColor = False
        Me.lblState.Prefix = Nothing
        Me.lblState.Size = New System.Drawing.Size(50, 15)
        Me.lblState.Suffix = Nothing
        Me.lblState.TabIndex = 21
        Me.lblState.Text = "[Status]"
        '
        'lblState1
        '
        Me.lblState1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblState1.AutoSize = True
        Me.lblState1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblState1.Identifier = Nothing
        Me.lblState1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblState1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblState1.Location = New System.Drawing.Point(200, 15)
        Me.lblState1.Name = "lblState1"
        Me.lblState1.OverrideColor = False
        Me.lblState1.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblState1.Prefix = Nothing
        Me.lblState1.Size = New System.Drawing.Size(26, 21)
        Me.lblState1.Suffix = Nothing
        Me.lblState1.TabIndex = 22
        Me.lblState1.Text = "Idle"
        '
        'lblState2
        '
        Me.lblState2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblState2.AutoSize = True
        Me.lblState2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblState2.Identifier = Nothing
        Me.lblState2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblState2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblState2.Location = New System.Drawing.Point(200, 36)
        Me.lblState2.Name = "lblState2"
        Me.lblState2.OverrideColor = False
        Me.lblState2.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblState2.Prefix = Nothing
        Me.lblState2.Size = New System.Drawing.Size(26, 21)
        Me.lblState2.Suffix = Nothing
        Me.lblState2.TabIndex = 23
        Me.lblState2.Text = "Idle"
        '
        'lblState3
        '
        Me.lblState3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblState3.AutoSize = True
        Me.lblState3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblState3.Identifier = Nothing
        Me.lblState3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblState3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblState3.Location = New System.Drawing.Point(200, 57)
        Me.lblState3.Name = "lblState3"
        Me.lblState3.OverrideColor = False
        Me.lblState3.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblState3.Prefix = Nothing
        Me.lblState3.Size = New System.Drawing.Size(26, 21)
        Me.lblState3.Suffix = Nothing
        Me.lblState3.TabIndex = 24
        Me.lblState3.Text = "Idle"
        '
        'lblState4
        '
        Me.lblState4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblState4.AutoSize = True
        Me.lblState4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblState4.Identifier = Nothing
        Me.lblState4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblState4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblState4.Location = New System.Drawing.Point(200, 78)
        Me.lblState4.Name = "lblState4"
        Me.lblState4.OverrideColor = False
        Me.lblState4.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblState4.Prefix = Nothing
        Me.lblState4.Size = New System.Drawing.Size(26, 21)
        Me.lblState4.Suffix = Nothing
        Me.lblState4.TabIndex = 25
        Me.lblState4.Text = "Idle"
        '
        'chrtGas
        '
        Me.chrtGas.BackColor = System.Drawing.Color.Transparent
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea1.AxisX.LabelStyle.Angle = 90
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea1.AxisX.LabelStyle.Format = "hh:mm:ss"
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea1.AxisX.MinorGrid.Enabled = True
        ChartArea1.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea1.AxisY.MinorGrid.Enabled = True
        ChartArea1.AxisY2.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisY2.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY2.IsLabelAutoFit = False
        ChartArea1.AxisY2.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea1.AxisY2.MajorGrid.Enabled = False
        ChartArea1.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea1.BorderColor = System.Drawing.Color.Transparent
        ChartArea1.Name = "carGas"
        Me.chrtGas.ChartAreas.Add(ChartArea1)
        Me.chrtGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chrtGas.Location = New System.Drawing.Point(303, 3)
        Me.chrtGas.Name = "chrtGas"
        Series1.BorderColor = System.Drawing.Color.Red
        Series1.BorderWidth = 3
        Series1.ChartArea = "carGas"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Name = "Series1"
        Series1.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series1.ShadowOffset = 2
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series2.BorderWidth = 3
        Series2.ChartArea = "carGas"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Name = "Series2"
        Series2.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series2.ShadowOffset = 2
        Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series3.BorderWidth = 3
        Series3.ChartArea = "carGas"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Name = "Series3"
        Series3.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series3.ShadowOffset = 2
        Series3.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series4.BorderWidth = 3
        Series4.ChartArea = "carGas"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Name = "Series4"
        Series4.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series4.ShadowOffset = 2
        Series4.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series5.BorderWidth = 3
        Series5.ChartArea = "carGas"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Name = "Series5"
        Series5.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series5.ShadowOffset = 2
        Series5.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series6.BorderWidth = 3
        Series6.ChartArea = "carGas"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Name = "Series6"
        Series6.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series6.ShadowOffset = 2
        Series6.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series7.BorderWidth = 3
        Series7.ChartArea = "carGas"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Name = "Series7"
        Series7.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series7.ShadowOffset = 2
        Series7.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series8.BorderWidth = 3
        Series8.ChartArea = "carGas"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series8.Name = "Series8"
        Series8.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series8.ShadowOffset = 2
        Series8.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series9.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series9.BorderWidth = 3
        Series9.ChartArea = "carGas"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series9.Name = "Series9"
        Series9.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series9.ShadowOffset = 2
        Series9.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series10.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series10.BorderWidth = 3
        Series10.ChartArea = "carGas"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series10.Name = "Series10"
        Series10.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series10.ShadowOffset = 2
        Series10.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series11.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series11.BorderWidth = 3
        Series11.ChartArea = "carGas"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series11.Name = "Series11"
        Series11.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series11.ShadowOffset = 2
        Series11.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series12.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series12.BorderWidth = 3
        Series12.ChartArea = "carGas"
        Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series12.Name = "Series12"
        Series12.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series12.ShadowOffset = 2
        Series12.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series13.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series13.BorderWidth = 3
        Series13.ChartArea = "carGas"
        Series13.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series13.Name = "Series13"
        Series13.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series13.ShadowOffset = 2
        Series13.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series14.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series14.BorderWidth = 3
        Series14.ChartArea = "carGas"
        Series14.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series14.Name = "Series14"
        Series14.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series14.ShadowOffset = 2
        Series14.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series15.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series15.BorderWidth = 3
        Series15.ChartArea = "carGas"
        Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series15.Name = "Series15"
        Series15.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series15.ShadowOffset = 2
        Series15.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series16.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series16.BorderWidth = 3
        Series16.ChartArea = "carGas"
        Series16.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series16.Name = "Series16"
        Series16.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series16.ShadowOffset = 2
        Series16.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series17.ChartArea = "carGas"
        Series17.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series17.Name = "Series17"
        Series17.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.chrtGas.Series.Add(Series1)
        Me.chrtGas.Series.Add(Series2)
        Me.chrtGas.Series.Add(Series3)
        Me.chrtGas.Series.Add(Series4)
        Me.chrtGas.Series.Add(Series5)
        Me.chrtGas.Series.Add(Series6)
        Me.chrtGas.Series.Add(Series7)
        Me.chrtGas.Series.Add(Series8)
        Me.chrtGas.Series.Add(Series9)
        Me.chrtGas.Series.Add(Series10)
        Me.chrtGas.Series.Add(Series11)
        Me.chrtGas.Series.Add(Series12)
        Me.chrtGas.Series.Add(Series13)
        Me.chrtGas.Series.Add(Series14)
        Me.chrtGas.Series.Add(Series15)
        Me.chrtGas.Series.Add(Series16)
        Me.chrtGas.Series.Add(Series17)
        Me.chrtGas.Size = New System.Drawing.Size(751, 549)
        Me.chrtGas.SuppressExceptions = True
        Me.chrtGas.TabIndex = 6
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblInfo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblInfo.Location = New System.Drawing.Point(469, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(10, 20, 10, 20)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(124, 59)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 2
        Me.lblInfo.Text = "[CalOrZeroInfo]"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblStable
        '
        Me.lblStable.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblStable.AutoSize = True
        Me.lblStable.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblStable.Identifier = "ZeroStableWarning"
        Me.lblStable.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.lblStable.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblStable.Location = New System.Drawing.Point(425, 670)
        Me.lblStable.Name = "lblStable"
        Me.lblStable.OverrideColor = False
        Me.lblStable.Prefix = Nothing
        Me.lblStable.Size = New System.Drawing.Size(213, 30)
        Me.lblStable.Suffix = Nothing
        Me.lblStable.TabIndex = 5
        Me.lblStable.Text = "Readings do not appear to be stable." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click 'Zero' again to proceed anyway."
        '
        'tlpButtons
        '
        Me.tlpButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.tlpButtons.AutoSize = True
        Me.tlpButtons.ColumnCount = 3
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.Controls.Add(Me.btnNext, 2, 0)
        Me.tlpButtons.Controls.Add(Me.btnZeroCO2, 1, 0)
        Me.tlpButtons.Controls.Add(Me.btnZero, 0, 0)
        Me.tlpButtons.Location = New System.Drawing.Point(297, 623)
        Me.tlpButtons.Name = "tlpButtons"
        Me.tlpButtons.RowCount = 1
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpButtons.Size = New System.Drawing.Size(468, 44)
        Me.tlpButtons.TabIndex = 6
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNext.AutosizeWidthOnText = False
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNext.Flash = True
        Me.btnNext.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnNext.Identifier = Nothing
        Me.btnNext.Image = Nothing
        Me.btnNext.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.btnNext.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.btnNext.Location = New System.Drawing.Point(315, 3)
        Me.btnNext.MenuStyle = False
        Me.btnNext.MinimumAutosizeWidth = 20
        Me.btnNext.Name = "btnNext"
        Me.btnNext.PadAutosizeWidth = 5
        Me.btnNext.Prefix = Nothing
        Me.btnNext.Selected = False
        Me.btnNext.Size = New System.Drawing.Size(150, 34)
        Me.btnNext.Suffix = Nothing
        Me.btnNext.TabIndex = 6
        Me.btnNext.Text = "Next"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnZeroCO2
        '
        Me.btnZeroCO2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnZeroCO2.AutosizeWidthOnText = False
        Me.btnZeroCO2.BackColor = System.Drawing.Color.Transparent
        Me.btnZeroCO2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnZeroCO2.Flash = True
        Me.btnZeroCO2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnZeroCO2.Identifier = "Zero"
        Me.btnZeroCO2.Image = Nothing
        Me.btnZeroCO2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.btnZeroCO2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.btnZeroCO2.Location = New System.Drawing.Point(159, 3)
        Me.btnZeroCO2.MenuStyle = False
        Me.btnZeroCO2.MinimumAutosizeWidth = 20
        Me.btnZeroCO2.Name = "btnZeroCO2"
        Me.btnZeroCO2.PadAutosizeWidth = 5
        Me.btnZeroCO2.Prefix = Nothing
        Me.btnZeroCO2.Selected = False
        Me.btnZeroCO2.Size = New System.Drawing.Size(150, 34)
        Me.btnZeroCO2.Suffix = " CO2"
        Me.btnZeroCO2.TabIndex = 5
        Me.btnZeroCO2.Text = "Zero CO2"
        Me.btnZeroCO2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnZero
        '
        Me.btnZero.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnZero.AutosizeWidthOnText = False
        Me.btnZero.BackColor = System.Drawing.Color.Transparent
        Me.btnZero.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnZero.Flash = True
        Me.btnZero.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnZero.Identifier = Nothing
        Me.btnZero.Image = Nothing
        Me.btnZero.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.[Default]
        Me.btnZero.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.btnZero.Location = New System.Drawing.Point(3, 3)
        Me.btnZero.MenuStyle = False
        Me.btnZero.MinimumAutosizeWidth = 20
        Me.btnZero.Name = "btnZero"
        Me.btnZero.PadAutosizeWidth = 5
        Me.btnZero.Prefix = Nothing
        Me.btnZero.Selected = False
        Me.btnZero.Size = New System.Drawing.Size(150, 34)
        Me.btnZero.Suffix = Nothing
        Me.btnZero.TabIndex = 4
        Me.btnZero.Text = "Zero"
        Me.btnZero.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrScroll
        '
        Me.tmrScroll.Interval = 50
        '
        'bgwFactor
        '
        '
        'bgwHighRange
        '
        Me.bgwHighRange.WorkerReportsProgress = True
        '
        'bgwHighRangeInit
        '
        Me.bgwHighRangeInit.WorkerReportsProgress = True
        '
        'bgwZeroCO2
        '
        Me.bgwZeroCO2.WorkerReportsProgress = True
        '
        'swpPerformZeroCal
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpPerformZeroCal"
        Me.Size = New System.Drawing.Size(1063, 720)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.tlpData.ResumeLayout(False)
        Me.tlpData.PerformLayout()
        Me.tlpInfo.ResumeLayout(False)
        Me.tlpInfo.PerformLayout()
        Me.pnlDevice.ResumeLayout(False)
        Me.tlpReadings.ResumeLayout(False)
        Me.tlpReadings.PerformLayout()
        CType(Me.chrtGas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpPage As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Crowcon.Controls.Label
    Friend WithEvents tlpData As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents pnlDevice As Crowcon.Controls.Panel
    Friend WithEvents tmrUpdate As System.Windows.Forms.Timer
    Friend WithEvents bgwUpdate As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblADC As Crowcon.Controls.Label
    Friend WithEvents lblGas As Crowcon.Controls.Label
    Friend WithEvents btnZero As Crowcon.Controls.Button
    Friend WithEvents tlpReadings As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblADC4 As Crowcon.Controls.Label
    Friend WithEvents lblGas4 As Crowcon.Controls.Label
    Friend WithEvents lblADC3 As Crowcon.Controls.Label
    Friend WithEvents lblGas3 As Crowcon.Controls.Label
    Friend WithEvents lblADC2 As Crowcon.Controls.Label
    Friend WithEvents lblGas2 As Crowcon.Controls.Label
    Friend WithEvents lblADC1 As Crowcon.Controls.Label
    Friend WithEvents lblGas1 As Crowcon.Controls.Label
    Friend WithEvents lblChannel As Crowcon.Controls.Label
    Friend WithEvents lblChan1 As Crowcon.Controls.Label
    Friend WithEvents lblChan2 As Crowcon.Controls.Label
    Friend WithEvents lblChan4 As Crowcon.Controls.Label
    Friend WithEvents lblChan3 As Crowcon.Controls.Label
    Friend WithEvents bgwZero As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblStable As Crowcon.Controls.Label
    Friend WithEvents lblState As Crowcon.Controls.Label
    Friend WithEvents lblState1 As Crowcon.Controls.Label
    Friend WithEvents lblState2 As Crowcon.Controls.Label
    Friend WithEvents lblState3 As Crowcon.Controls.Label
    Friend WithEvents lblState4 As Crowcon.Controls.Label
    Friend WithEvents chrtGas As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents tlpInfo As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents tmrScroll As System.Windows.Forms.Timer
    Friend WithEvents prcSensor4 As Crowcon.Controls.Processing
    Friend WithEvents prcSensor3 As Crowcon.Controls.Processing
    Friend WithEvents prcSensor2 As Crowcon.Controls.Processing
    Friend WithEvents prcSensor1 As Crowcon.Controls.Processing
    Friend WithEvents btnMute As Crowcon.Controls.Button
    Friend WithEvents bgwFactor As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblState5 As Crowcon.Controls.Label
    Friend WithEvents lblGas5 As Crowcon.Controls.Label
    Friend WithEvents lblADC5 As Crowcon.Controls.Label
    Friend WithEvents lblChan5 As Crowcon.Controls.Label
    Friend WithEvents bgwHighRange As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwHighRangeInit As System.ComponentModel.BackgroundWorker
    Friend WithEvents tlpButtons As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents btnNext As Crowcon.Controls.Button
    Friend WithEvents btnZeroCO2 As Crowcon.Controls.Button
    Friend WithEvents bgwZeroCO2 As System.ComponentModel.BackgroundWorker
End Class
