Partial Class pgCalibrate
    Inherits Renriren.Controls.pgCalibrate

    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series14 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series16 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.tlpCharts = New Renriren.Controls.TableLayoutPanel()
        Me.chrtGas = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.pnlTop = New Renriren.Controls.Panel()
        Me.tlpOptions = New Renriren.Controls.TableLayoutPanel()
        Me.tlpChannels = New Renriren.Controls.TableLayoutPanel()
        Me.chkGas1 = New Renriren.Controls.CheckBox()
        Me.lblName1 = New Renriren.Controls.Label()
        Me.chkGas2 = New Renriren.Controls.CheckBox()
        Me.lblName2 = New Renriren.Controls.Label()
        Me.chkGas3 = New Renriren.Controls.CheckBox()
        Me.lblName3 = New Renriren.Controls.Label()
        Me.chkGas4 = New Renriren.Controls.CheckBox()
        Me.lblName4 = New Renriren.Controls.Label()
        Me.chkGas5 = New Renriren.Controls.CheckBox()
        Me.lblName5 = New Renriren.Controls.Label()
        Me.colChan1 = New Renriren.Controls.ColourBox()
        Me.chkGas6 = New Renriren.Controls.CheckBox()
        Me.lblName6 = New Renriren.Controls.Label()
        Me.chkGas7 = New Renriren.Controls.CheckBox()
        Me.lblName7 = New Renriren.Controls.Label()
        Me.chkGas8 = New Renriren.Controls.CheckBox()
        Me.lblName8 = New Renriren.Controls.Label()
        Me.lblADC = New Renriren.Controls.Label()
        Me.lblGas = New Renriren.Controls.Label()
        Me.lblADC1 = New Renriren.Controls.Label()
        Me.lblADC2 = New Renriren.Controls.Label()
        Me.lblADC3 = New Renriren.Controls.Label()
        Me.lblADC4 = New Renriren.Controls.Label()
        Me.lblADC5 = New Renriren.Controls.Label()
        Me.lblADC6 = New Renriren.Controls.Label()
        Me.lblADC7 = New Renriren.Controls.Label()
        Me.lblADC8 = New Renriren.Controls.Label()
        Me.lblGas8 = New Renriren.Controls.Label()
        Me.lblGas7 = New Renriren.Controls.Label()
        Me.lblGas6 = New Renriren.Controls.Label()
        Me.lblGas5 = New Renriren.Controls.Label()
        Me.lblGas4 = New Renriren.Controls.Label()
        Me.lblGas3 = New Renriren.Controls.Label()
        Me.lblGas2 = New Renriren.Controls.Label()
        Me.lblGas1 = New Renriren.Controls.Label()
        Me.colChan2 = New Renriren.Controls.ColourBox()
        Me.colChan3 = New Renriren.Controls.ColourBox()
        Me.colChan4 = New Renriren.Controls.ColourBox()
        Me.colChan5 = New Renriren.Controls.ColourBox()
        Me.colChan6 = New Renriren.Controls.ColourBox()
        Me.colChan7 = New Renriren.Controls.ColourBox()
        Me.colChan8 = New Renriren.Controls.ColourBox()
        Me.chkADC = New Renriren.Controls.CheckBox()
        Me.lblShowADC = New Renriren.Controls.Label()
        Me.nudSecs = New Renriren.Controls.NumericUpDown()
        Me.lblSecs = New Renriren.Controls.Label()
        Me.chrtADC = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.cdevBump = New CalDevice()
        Me.cdevCal = New CalDevice()
        Me.cdevZero = New CalDevice()
        Me.pnlHeader.SuspendLayout()
        Me.tcTools.SuspendLayout()
        Me.tpZero.SuspendLayout()
        Me.tpCalibrate.SuspendLayout()
        Me.tpBump.SuspendLayout()
        Me.tlpCharts.SuspendLayout()
        CType(Me.chrtGas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        Me.tlpOptions.SuspendLayout()
        Me.tlpChannels.SuspendLayout()
        CType(Me.nudSecs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chrtADC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.tlpCharts)
        '
        'tpZero
        '
        Me.tpZero.Controls.Add(Me.cdevZero)
        Me.tpZero.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        '
        'tpCalibrate
        '
        Me.tpCalibrate.Controls.Add(Me.cdevCal)
        Me.tpCalibrate.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        '
        'tpBump
        '
        Me.tpBump.Controls.Add(Me.cdevBump)
        Me.tpBump.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        '
        'tlpCharts
        '
        Me.tlpCharts.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpCharts.BackColor = System.Drawing.Color.Transparent
        Me.tlpCharts.ColumnCount = 3
        Me.tlpCharts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpCharts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCharts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCharts.Controls.Add(Me.chrtGas, 1, 0)
        Me.tlpCharts.Controls.Add(Me.pnlTop, 0, 0)
        Me.tlpCharts.Controls.Add(Me.chrtADC, 2, 0)
        Me.tlpCharts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCharts.Location = New System.Drawing.Point(0, 0)
        Me.tlpCharts.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpCharts.Name = "tlpCharts"
        Me.tlpCharts.RowCount = 1
        Me.tlpCharts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCharts.Size = New System.Drawing.Size(867, 338)
        Me.tlpCharts.TabIndex = 4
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
        ChartArea1.BorderColor = System.Drawing.Color.Transparent
        ChartArea1.Name = "carGas"
        Me.chrtGas.ChartAreas.Add(ChartArea1)
        Me.chrtGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chrtGas.Location = New System.Drawing.Point(223, 3)
        Me.chrtGas.Name = "chrtGas"
        Series1.BorderColor = System.Drawing.Color.Red
        Series1.BorderWidth = 3
        Series1.ChartArea = "carGas"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Name = "Series1"
        Series1.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series1.ShadowOffset = 2
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series2.BorderWidth = 3
        Series2.ChartArea = "carGas"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Name = "Series2"
        Series2.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series2.ShadowOffset = 2
        Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series3.BorderWidth = 3
        Series3.ChartArea = "carGas"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Name = "Series3"
        Series3.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series3.ShadowOffset = 2
        Series3.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series4.BorderWidth = 3
        Series4.ChartArea = "carGas"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Name = "Series4"
        Series4.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series4.ShadowOffset = 2
        Series4.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series5.BorderWidth = 3
        Series5.ChartArea = "carGas"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Name = "Series5"
        Series5.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series5.ShadowOffset = 2
        Series5.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series6.BorderWidth = 3
        Series6.ChartArea = "carGas"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Name = "Series6"
        Series6.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series6.ShadowOffset = 2
        Series6.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series7.BorderWidth = 3
        Series7.ChartArea = "carGas"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Name = "Series7"
        Series7.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series7.ShadowOffset = 2
        Series7.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series8.BorderWidth = 3
        Series8.ChartArea = "carGas"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series8.Name = "Series8"
        Series8.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series8.ShadowOffset = 2
        Series8.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Me.chrtGas.Series.Add(Series1)
        Me.chrtGas.Series.Add(Series2)
        Me.chrtGas.Series.Add(Series3)
        Me.chrtGas.Series.Add(Series4)
        Me.chrtGas.Series.Add(Series5)
        Me.chrtGas.Series.Add(Series6)
        Me.chrtGas.Series.Add(Series7)
        Me.chrtGas.Series.Add(Series8)
        Me.chrtGas.Size = New System.Drawing.Size(317, 332)
        Me.chrtGas.SuppressExceptions = True
        Me.chrtGas.TabIndex = 3
        Title1.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Title1.Name = "lblGasTitle"
        Title1.Text = "Gas Reading"
        Me.chrtGas.Titles.Add(Title1)
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.SteelBlue
        Me.pnlTop.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.Gradient
        Me.pnlTop.BorderBottom = False
        Me.pnlTop.BorderLeft = False
        Me.pnlTop.BorderRight = True
        Me.pnlTop.BorderTop = False
        Me.pnlTop.Controls.Add(Me.tlpOptions)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTop.Highlight = False
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(220, 338)
        Me.pnlTop.TabIndex = 2
        '
        'tlpOptions
        '
        Me.tlpOptions.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpOptions.BackColor = System.Drawing.Color.Transparent
        Me.tlpOptions.ColumnCount = 3
        Me.tlpOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpOptions.Controls.Add(Me.tlpChannels, 0, 2)
        Me.tlpOptions.Controls.Add(Me.chkADC, 0, 0)
        Me.tlpOptions.Controls.Add(Me.nudSecs, 2, 1)
        Me.tlpOptions.Controls.Add(Me.lblShowADC, 1, 0)
        Me.tlpOptions.Controls.Add(Me.lblSecs, 0, 1)
        Me.tlpOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpOptions.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpOptions.Location = New System.Drawing.Point(0, 0)
        Me.tlpOptions.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpOptions.Name = "tlpOptions"
        Me.tlpOptions.RowCount = 4
        Me.tlpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpOptions.Size = New System.Drawing.Size(220, 338)
        Me.tlpOptions.TabIndex = 4
        '
        'tlpChannels
        '
        Me.tlpChannels.AutoSize = True
        Me.tlpChannels.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpChannels.BackColor = System.Drawing.Color.Transparent
        Me.tlpChannels.ColumnCount = 5
        Me.tlpOptions.SetColumnSpan(Me.tlpChannels, 3)
        Me.tlpChannels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpChannels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChannels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChannels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpChannels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpChannels.Controls.Add(Me.chkGas1, 1, 1)
        Me.tlpChannels.Controls.Add(Me.chkGas2, 1, 2)
        Me.tlpChannels.Controls.Add(Me.chkGas3, 1, 3)
        Me.tlpChannels.Controls.Add(Me.chkGas4, 1, 4)
        Me.tlpChannels.Controls.Add(Me.chkGas5, 1, 5)
        Me.tlpChannels.Controls.Add(Me.colChan1, 0, 1)
        Me.tlpChannels.Controls.Add(Me.chkGas6, 1, 6)
        Me.tlpChannels.Controls.Add(Me.chkGas7, 1, 7)
        Me.tlpChannels.Controls.Add(Me.chkGas8, 1, 8)
        Me.tlpChannels.Controls.Add(Me.lblADC, 4, 0)
        Me.tlpChannels.Controls.Add(Me.lblGas, 3, 0)
        Me.tlpChannels.Controls.Add(Me.lblADC1, 4, 1)
        Me.tlpChannels.Controls.Add(Me.lblADC2, 4, 2)
        Me.tlpChannels.Controls.Add(Me.lblADC3, 4, 3)
        Me.tlpChannels.Controls.Add(Me.lblADC4, 4, 4)
        Me.tlpChannels.Controls.Add(Me.lblADC5, 4, 5)
        Me.tlpChannels.Controls.Add(Me.lblADC6, 4, 6)
        Me.tlpChannels.Controls.Add(Me.lblADC7, 4, 7)
        Me.tlpChannels.Controls.Add(Me.lblADC8, 4, 8)
        Me.tlpChannels.Controls.Add(Me.lblGas8, 3, 8)
        Me.tlpChannels.Controls.Add(Me.lblGas7, 3, 7)
        Me.tlpChannels.Controls.Add(Me.lblGas6, 3, 6)
        Me.tlpChannels.Controls.Add(Me.lblGas5, 3, 5)
        Me.tlpChannels.Controls.Add(Me.lblGas4, 3, 4)
        Me.tlpChannels.Controls.Add(Me.lblGas3, 3, 3)
        Me.tlpChannels.Controls.Add(Me.lblGas2, 3, 2)
        Me.tlpChannels.Controls.Add(Me.lblGas1, 3, 1)
        Me.tlpChannels.Controls.Add(Me.lblName1, 2, 1)
        Me.tlpChannels.Controls.Add(Me.lblName2, 2, 2)
        Me.tlpChannels.Controls.Add(Me.lblName3, 2, 3)
        Me.tlpChannels.Controls.Add(Me.lblName4, 2, 4)
        Me.tlpChannels.Controls.Add(Me.lblName5, 2, 5)
        Me.tlpChannels.Controls.Add(Me.lblName6, 2, 6)
        Me.tlpChannels.Controls.Add(Me.lblName7, 2, 7)
        Me.tlpChannels.Controls.Add(Me.lblName8, 2, 8)
        Me.tlpChannels.Controls.Add(Me.colChan2, 0, 2)
        Me.tlpChannels.Controls.Add(Me.colChan3, 0, 3)
        Me.tlpChannels.Controls.Add(Me.colChan4, 0, 4)
        Me.tlpChannels.Controls.Add(Me.colChan5, 0, 5)
        Me.tlpChannels.Controls.Add(Me.colChan6, 0, 6)
        Me.tlpChannels.Controls.Add(Me.colChan7, 0, 7)
        Me.tlpChannels.Controls.Add(Me.colChan8, 0, 8)
        Me.tlpChannels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpChannels.Location = New System.Drawing.Point(0, 68)
        Me.tlpChannels.Margin = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.tlpChannels.Name = "tlpChannels"
        Me.tlpChannels.RowCount = 9
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannels.Size = New System.Drawing.Size(220, 178)
        Me.tlpChannels.TabIndex = 6
        '
        'chkGas1
        '
        Me.chkGas1.AutoSize = True
        Me.chkGas1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkGas1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkGas1.Identifier = Nothing
        Me.chkGas1.IsChanged = False
        Me.chkGas1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkGas1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.chkGas1.Location = New System.Drawing.Point(23, 21)
        Me.chkGas1.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkGas1.Name = "chkGas1"
        Me.chkGas1.PartnerLabel = Me.lblName1
        Me.chkGas1.Prefix = Nothing
        Me.chkGas1.Size = New System.Drawing.Size(15, 14)
        Me.chkGas1.Suffix = Nothing
        Me.chkGas1.TabIndex = 21
        Me.chkGas1.UseVisualStyleBackColor = False
        Me.chkGas1.WordWrap = False
        '
        'lblName1
        '
        Me.lblName1.AutoSize = True
        Me.lblName1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblName1.Identifier = Nothing
        Me.lblName1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblName1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblName1.Location = New System.Drawing.Point(41, 18)
        Me.lblName1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblName1.Name = "lblName1"
        Me.lblName1.OverrideColor = False
        Me.lblName1.Prefix = Nothing
        Me.lblName1.Size = New System.Drawing.Size(34, 17)
        Me.lblName1.Suffix = Nothing
        Me.lblName1.TabIndex = 29
        Me.lblName1.Text = "[Gas]"
        Me.lblName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkGas2
        '
        Me.chkGas2.AutoSize = True
        Me.chkGas2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkGas2.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkGas2.Identifier = Nothing
        Me.chkGas2.IsChanged = False
        Me.chkGas2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkGas2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.chkGas2.Location = New System.Drawing.Point(23, 41)
        Me.chkGas2.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkGas2.Name = "chkGas2"
        Me.chkGas2.PartnerLabel = Me.lblName2
        Me.chkGas2.Prefix = Nothing
        Me.chkGas2.Size = New System.Drawing.Size(15, 14)
        Me.chkGas2.Suffix = Nothing
        Me.chkGas2.TabIndex = 22
        Me.chkGas2.UseVisualStyleBackColor = False
        Me.chkGas2.WordWrap = False
        '
        'lblName2
        '
        Me.lblName2.AutoSize = True
        Me.lblName2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblName2.Identifier = Nothing
        Me.lblName2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblName2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblName2.Location = New System.Drawing.Point(41, 38)
        Me.lblName2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblName2.Name = "lblName2"
        Me.lblName2.OverrideColor = False
        Me.lblName2.Prefix = Nothing
        Me.lblName2.Size = New System.Drawing.Size(34, 17)
        Me.lblName2.Suffix = Nothing
        Me.lblName2.TabIndex = 30
        Me.lblName2.Text = "[Gas]"
        Me.lblName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkGas3
        '
        Me.chkGas3.AutoSize = True
        Me.chkGas3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkGas3.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkGas3.Identifier = Nothing
        Me.chkGas3.IsChanged = False
        Me.chkGas3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkGas3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.chkGas3.Location = New System.Drawing.Point(23, 61)
        Me.chkGas3.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkGas3.Name = "chkGas3"
        Me.chkGas3.PartnerLabel = Me.lblName3
        Me.chkGas3.Prefix = Nothing
        Me.chkGas3.Size = New System.Drawing.Size(15, 14)
        Me.chkGas3.Suffix = Nothing
        Me.chkGas3.TabIndex = 23
        Me.chkGas3.UseVisualStyleBackColor = False
        Me.chkGas3.WordWrap = False
        '
        'lblName3
        '
        Me.lblName3.AutoSize = True
        Me.lblName3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblName3.Identifier = Nothing
        Me.lblName3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblName3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblName3.Location = New System.Drawing.Point(41, 58)
        Me.lblName3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblName3.Name = "lblName3"
        Me.lblName3.OverrideColor = False
        Me.lblName3.Prefix = Nothing
        Me.lblName3.Size = New System.Drawing.Size(34, 17)
        Me.lblName3.Suffix = Nothing
        Me.lblName3.TabIndex = 31
        Me.lblName3.Text = "[Gas]"
        Me.lblName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkGas4
        '
        Me.chkGas4.AutoSize = True
        Me.chkGas4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkGas4.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkGas4.Identifier = Nothing
        Me.chkGas4.IsChanged = False
        Me.chkGas4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkGas4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.chkGas4.Location = New System.Drawing.Point(23, 81)
        Me.chkGas4.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkGas4.Name = "chkGas4"
        Me.chkGas4.PartnerLabel = Me.lblName4
        Me.chkGas4.Prefix = Nothing
        Me.chkGas4.Size = New System.Drawing.Size(15, 14)
        Me.chkGas4.Suffix = Nothing
        Me.chkGas4.TabIndex = 24
        Me.chkGas4.UseVisualStyleBackColor = False
        Me.chkGas4.WordWrap = False
        '
        'lblName4
        '
        Me.lblName4.AutoSize = True
        Me.lblName4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblName4.Identifier = Nothing
        Me.lblName4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblName4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblName4.Location = New System.Drawing.Point(41, 78)
        Me.lblName4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblName4.Name = "lblName4"
        Me.lblName4.OverrideColor = False
        Me.lblName4.Prefix = Nothing
        Me.lblName4.Size = New System.Drawing.Size(34, 17)
        Me.lblName4.Suffix = Nothing
        Me.lblName4.TabIndex = 32
        Me.lblName4.Text = "[Gas]"
        Me.lblName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkGas5
        '
        Me.chkGas5.AutoSize = True
        Me.chkGas5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkGas5.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkGas5.Identifier = Nothing
        Me.chkGas5.IsChanged = False
        Me.chkGas5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkGas5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.chkGas5.Location = New System.Drawing.Point(23, 101)
        Me.chkGas5.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkGas5.Name = "chkGas5"
        Me.chkGas5.PartnerLabel = Me.lblName5
        Me.chkGas5.Prefix = Nothing
        Me.chkGas5.Size = New System.Drawing.Size(15, 14)
        Me.chkGas5.Suffix = Nothing
        Me.chkGas5.TabIndex = 25
        Me.chkGas5.UseVisualStyleBackColor = False
        Me.chkGas5.WordWrap = False
        '
        'lblName5
        '
        Me.lblName5.AutoSize = True
        Me.lblName5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblName5.Identifier = Nothing
        Me.lblName5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblName5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblName5.Location = New System.Drawing.Point(41, 98)
        Me.lblName5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblName5.Name = "lblName5"
        Me.lblName5.OverrideColor = False
        Me.lblName5.Prefix = Nothing
        Me.lblName5.Size = New System.Drawing.Size(34, 17)
        Me.lblName5.Suffix = Nothing
        Me.lblName5.TabIndex = 33
        Me.lblName5.Text = "[Gas]"
        Me.lblName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'colChan1
        '
        Me.colChan1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.colChan1.BackColor = System.Drawing.Color.Transparent
        Me.colChan1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.colChan1.Index = 1
        Me.colChan1.Location = New System.Drawing.Point(3, 21)
        Me.colChan1.Name = "colChan1"
        Me.colChan1.Size = New System.Drawing.Size(13, 13)
        Me.colChan1.TabIndex = 8
        '
        'chkGas6
        '
        Me.chkGas6.AutoSize = True
        Me.chkGas6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkGas6.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkGas6.Identifier = Nothing
        Me.chkGas6.IsChanged = False
        Me.chkGas6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkGas6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.chkGas6.Location = New System.Drawing.Point(23, 121)
        Me.chkGas6.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkGas6.Name = "chkGas6"
        Me.chkGas6.PartnerLabel = Me.lblName6
        Me.chkGas6.Prefix = Nothing
        Me.chkGas6.Size = New System.Drawing.Size(15, 14)
        Me.chkGas6.Suffix = Nothing
        Me.chkGas6.TabIndex = 26
        Me.chkGas6.UseVisualStyleBackColor = False
        Me.chkGas6.WordWrap = False
        '
        'lblName6
        '
        Me.lblName6.AutoSize = True
        Me.lblName6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblName6.Identifier = Nothing
        Me.lblName6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblName6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblName6.Location = New System.Drawing.Point(41, 118)
        Me.lblName6.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblName6.Name = "lblName6"
        Me.lblName6.OverrideColor = False
        Me.lblName6.Prefix = Nothing
        Me.lblName6.Size = New System.Drawing.Size(34, 17)
        Me.lblName6.Suffix = Nothing
        Me.lblName6.TabIndex = 34
        Me.lblName6.Text = "[Gas]"
        Me.lblName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkGas7
        '
        Me.chkGas7.AutoSize = True
        Me.chkGas7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkGas7.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkGas7.Identifier = Nothing
        Me.chkGas7.IsChanged = False
        Me.chkGas7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkGas7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.chkGas7.Location = New System.Drawing.Point(23, 141)
        Me.chkGas7.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkGas7.Name = "chkGas7"
        Me.chkGas7.PartnerLabel = Me.lblName7
        Me.chkGas7.Prefix = Nothing
        Me.chkGas7.Size = New System.Drawing.Size(15, 14)
        Me.chkGas7.Suffix = Nothing
        Me.chkGas7.TabIndex = 27
        Me.chkGas7.UseVisualStyleBackColor = False
        Me.chkGas7.WordWrap = False
        '
        'lblName7
        '
        Me.lblName7.AutoSize = True
        Me.lblName7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblName7.Identifier = Nothing
        Me.lblName7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblName7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblName7.Location = New System.Drawing.Point(41, 138)
        Me.lblName7.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblName7.Name = "lblName7"
        Me.lblName7.OverrideColor = False
        Me.lblName7.Prefix = Nothing
        Me.lblName7.Size = New System.Drawing.Size(34, 17)
        Me.lblName7.Suffix = Nothing
        Me.lblName7.TabIndex = 35
        Me.lblName7.Text = "[Gas]"
        Me.lblName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkGas8
        '
        Me.chkGas8.AutoSize = True
        Me.chkGas8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkGas8.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkGas8.Identifier = Nothing
        Me.chkGas8.IsChanged = False
        Me.chkGas8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkGas8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.chkGas8.Location = New System.Drawing.Point(23, 161)
        Me.chkGas8.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkGas8.Name = "chkGas8"
        Me.chkGas8.PartnerLabel = Me.lblName8
        Me.chkGas8.Prefix = Nothing
        Me.chkGas8.Size = New System.Drawing.Size(15, 14)
        Me.chkGas8.Suffix = Nothing
        Me.chkGas8.TabIndex = 28
        Me.chkGas8.UseVisualStyleBackColor = False
        Me.chkGas8.WordWrap = False
        '
        'lblName8
        '
        Me.lblName8.AutoSize = True
        Me.lblName8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblName8.Identifier = Nothing
        Me.lblName8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblName8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblName8.Location = New System.Drawing.Point(41, 158)
        Me.lblName8.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblName8.Name = "lblName8"
        Me.lblName8.OverrideColor = False
        Me.lblName8.Prefix = Nothing
        Me.lblName8.Size = New System.Drawing.Size(34, 17)
        Me.lblName8.Suffix = Nothing
        Me.lblName8.TabIndex = 36
        Me.lblName8.Text = "[Gas]"
        Me.lblName8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblADC
        '
        Me.lblADC.AutoSize = True
        Me.lblADC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblADC.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC.Identifier = "ADC"
        Me.lblADC.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblADC.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblADC.Location = New System.Drawing.Point(152, 0)
        Me.lblADC.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblADC.Name = "lblADC"
        Me.lblADC.OverrideColor = True
        Me.lblADC.Prefix = Nothing
        Me.lblADC.Size = New System.Drawing.Size(65, 15)
        Me.lblADC.Suffix = Nothing
        Me.lblADC.TabIndex = 4
        Me.lblADC.Text = "ADC"
        Me.lblADC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGas
        '
        Me.lblGas.AutoSize = True
        Me.lblGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGas.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas.Identifier = "Gas"
        Me.lblGas.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGas.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblGas.Location = New System.Drawing.Point(81, 0)
        Me.lblGas.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblGas.Name = "lblGas"
        Me.lblGas.OverrideColor = True
        Me.lblGas.Prefix = Nothing
        Me.lblGas.Size = New System.Drawing.Size(65, 15)
        Me.lblGas.Suffix = Nothing
        Me.lblGas.TabIndex = 3
        Me.lblGas.Text = "Gas"
        Me.lblGas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblADC1
        '
        Me.lblADC1.AutoSize = True
        Me.lblADC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblADC1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC1.Identifier = Nothing
        Me.lblADC1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblADC1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblADC1.Location = New System.Drawing.Point(152, 18)
        Me.lblADC1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblADC1.Name = "lblADC1"
        Me.lblADC1.OverrideColor = True
        Me.lblADC1.Prefix = Nothing
        Me.lblADC1.Size = New System.Drawing.Size(65, 17)
        Me.lblADC1.Suffix = Nothing
        Me.lblADC1.TabIndex = 13
        Me.lblADC1.Text = "[Reading]"
        Me.lblADC1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblADC2
        '
        Me.lblADC2.AutoSize = True
        Me.lblADC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblADC2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC2.Identifier = Nothing
        Me.lblADC2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblADC2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblADC2.Location = New System.Drawing.Point(152, 38)
        Me.lblADC2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblADC2.Name = "lblADC2"
        Me.lblADC2.OverrideColor = True
        Me.lblADC2.Prefix = Nothing
        Me.lblADC2.Size = New System.Drawing.Size(65, 17)
        Me.lblADC2.Suffix = Nothing
        Me.lblADC2.TabIndex = 14
        Me.lblADC2.Text = "[Reading]"
        Me.lblADC2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblADC3
        '
        Me.lblADC3.AutoSize = True
        Me.lblADC3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblADC3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC3.Identifier = Nothing
        Me.lblADC3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblADC3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblADC3.Location = New System.Drawing.Point(152, 58)
        Me.lblADC3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblADC3.Name = "lblADC3"
        Me.lblADC3.OverrideColor = True
        Me.lblADC3.Prefix = Nothing
        Me.lblADC3.Size = New System.Drawing.Size(65, 17)
        Me.lblADC3.Suffix = Nothing
        Me.lblADC3.TabIndex = 15
        Me.lblADC3.Text = "[Reading]"
        Me.lblADC3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblADC4
        '
        Me.lblADC4.AutoSize = True
        Me.lblADC4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblADC4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC4.Identifier = Nothing
        Me.lblADC4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblADC4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblADC4.Location = New System.Drawing.Point(152, 78)
        Me.lblADC4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblADC4.Name = "lblADC4"
        Me.lblADC4.OverrideColor = True
        Me.lblADC4.Prefix = Nothing
        Me.lblADC4.Size = New System.Drawing.Size(65, 17)
        Me.lblADC4.Suffix = Nothing
        Me.lblADC4.TabIndex = 16
        Me.lblADC4.Text = "[Reading]"
        Me.lblADC4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblADC5
        '
        Me.lblADC5.AutoSize = True
        Me.lblADC5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblADC5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC5.Identifier = Nothing
        Me.lblADC5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblADC5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblADC5.Location = New System.Drawing.Point(152, 98)
        Me.lblADC5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblADC5.Name = "lblADC5"
        Me.lblADC5.OverrideColor = True
        Me.lblADC5.Prefix = Nothing
        Me.lblADC5.Size = New System.Drawing.Size(65, 17)
        Me.lblADC5.Suffix = Nothing
        Me.lblADC5.TabIndex = 17
        Me.lblADC5.Text = "[Reading]"
        Me.lblADC5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblADC6
        '
        Me.lblADC6.AutoSize = True
        Me.lblADC6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblADC6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC6.Identifier = Nothing
        Me.lblADC6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblADC6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblADC6.Location = New System.Drawing.Point(152, 118)
        Me.lblADC6.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblADC6.Name = "lblADC6"
        Me.lblADC6.OverrideColor = True
        Me.lblADC6.Prefix = Nothing
        Me.lblADC6.Size = New System.Drawing.Size(65, 17)
        Me.lblADC6.Suffix = Nothing
        Me.lblADC6.TabIndex = 18
        Me.lblADC6.Text = "[Reading]"
        Me.lblADC6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblADC7
        '
        Me.lblADC7.AutoSize = True
        Me.lblADC7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblADC7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC7.Identifier = Nothing
        Me.lblADC7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblADC7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblADC7.Location = New System.Drawing.Point(152, 138)
        Me.lblADC7.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblADC7.Name = "lblADC7"
        Me.lblADC7.OverrideColor = True
        Me.lblADC7.Prefix = Nothing
        Me.lblADC7.Size = New System.Drawing.Size(65, 17)
        Me.lblADC7.Suffix = Nothing
        Me.lblADC7.TabIndex = 19
        Me.lblADC7.Text = "[Reading]"
        Me.lblADC7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblADC8
        '
        Me.lblADC8.AutoSize = True
        Me.lblADC8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblADC8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC8.Identifier = Nothing
        Me.lblADC8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblADC8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblADC8.Location = New System.Drawing.Point(152, 158)
        Me.lblADC8.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblADC8.Name = "lblADC8"
        Me.lblADC8.OverrideColor = True
        Me.lblADC8.Prefix = Nothing
        Me.lblADC8.Size = New System.Drawing.Size(65, 17)
        Me.lblADC8.Suffix = Nothing
        Me.lblADC8.TabIndex = 20
        Me.lblADC8.Text = "[Reading]"
        Me.lblADC8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGas8
        '
        Me.lblGas8.AutoSize = True
        Me.lblGas8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGas8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas8.Identifier = Nothing
        Me.lblGas8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGas8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblGas8.Location = New System.Drawing.Point(81, 158)
        Me.lblGas8.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblGas8.Name = "lblGas8"
        Me.lblGas8.OverrideColor = False
        Me.lblGas8.Prefix = Nothing
        Me.lblGas8.Size = New System.Drawing.Size(65, 17)
        Me.lblGas8.Suffix = Nothing
        Me.lblGas8.TabIndex = 12
        Me.lblGas8.Text = "[Reading]"
        Me.lblGas8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGas7
        '
        Me.lblGas7.AutoSize = True
        Me.lblGas7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGas7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas7.Identifier = Nothing
        Me.lblGas7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGas7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblGas7.Location = New System.Drawing.Point(81, 138)
        Me.lblGas7.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblGas7.Name = "lblGas7"
        Me.lblGas7.OverrideColor = False
        Me.lblGas7.Prefix = Nothing
        Me.lblGas7.Size = New System.Drawing.Size(65, 17)
        Me.lblGas7.Suffix = Nothing
        Me.lblGas7.TabIndex = 11
        Me.lblGas7.Text = "[Reading]"
        Me.lblGas7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGas6
        '
        Me.lblGas6.AutoSize = True
        Me.lblGas6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGas6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas6.Identifier = Nothing
        Me.lblGas6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGas6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblGas6.Location = New System.Drawing.Point(81, 118)
        Me.lblGas6.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblGas6.Name = "lblGas6"
        Me.lblGas6.OverrideColor = False
        Me.lblGas6.Prefix = Nothing
        Me.lblGas6.Size = New System.Drawing.Size(65, 17)
        Me.lblGas6.Suffix = Nothing
        Me.lblGas6.TabIndex = 10
        Me.lblGas6.Text = "[Reading]"
        Me.lblGas6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGas5
        '
        Me.lblGas5.AutoSize = True
        Me.lblGas5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGas5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas5.Identifier = Nothing
        Me.lblGas5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGas5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblGas5.Location = New System.Drawing.Point(81, 98)
        Me.lblGas5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblGas5.Name = "lblGas5"
        Me.lblGas5.OverrideColor = False
        Me.lblGas5.Prefix = Nothing
        Me.lblGas5.Size = New System.Drawing.Size(65, 17)
        Me.lblGas5.Suffix = Nothing
        Me.lblGas5.TabIndex = 9
        Me.lblGas5.Text = "[Reading]"
        Me.lblGas5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGas4
        '
        Me.lblGas4.AutoSize = True
        Me.lblGas4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGas4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas4.Identifier = Nothing
        Me.lblGas4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGas4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblGas4.Location = New System.Drawing.Point(81, 78)
        Me.lblGas4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblGas4.Name = "lblGas4"
        Me.lblGas4.OverrideColor = False
        Me.lblGas4.Prefix = Nothing
        Me.lblGas4.Size = New System.Drawing.Size(65, 17)
        Me.lblGas4.Suffix = Nothing
        Me.lblGas4.TabIndex = 8
        Me.lblGas4.Text = "[Reading]"
        Me.lblGas4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGas3
        '
        Me.lblGas3.AutoSize = True
        Me.lblGas3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGas3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas3.Identifier = Nothing
        Me.lblGas3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGas3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblGas3.Location = New System.Drawing.Point(81, 58)
        Me.lblGas3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblGas3.Name = "lblGas3"
        Me.lblGas3.OverrideColor = False
        Me.lblGas3.Prefix = Nothing
        Me.lblGas3.Size = New System.Drawing.Size(65, 17)
        Me.lblGas3.Suffix = Nothing
        Me.lblGas3.TabIndex = 7
        Me.lblGas3.Text = "[Reading]"
        Me.lblGas3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGas2
        '
        Me.lblGas2.AutoSize = True
        Me.lblGas2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGas2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas2.Identifier = Nothing
        Me.lblGas2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGas2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblGas2.Location = New System.Drawing.Point(81, 38)
        Me.lblGas2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblGas2.Name = "lblGas2"
        Me.lblGas2.OverrideColor = False
        Me.lblGas2.Prefix = Nothing
        Me.lblGas2.Size = New System.Drawing.Size(65, 17)
        Me.lblGas2.Suffix = Nothing
        Me.lblGas2.TabIndex = 6
        Me.lblGas2.Text = "[Reading]"
        Me.lblGas2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGas1
        '
        Me.lblGas1.AutoSize = True
        Me.lblGas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGas1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas1.Identifier = Nothing
        Me.lblGas1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGas1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblGas1.Location = New System.Drawing.Point(81, 18)
        Me.lblGas1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblGas1.Name = "lblGas1"
        Me.lblGas1.OverrideColor = False
        Me.lblGas1.Prefix = Nothing
        Me.lblGas1.Size = New System.Drawing.Size(65, 17)
        Me.lblGas1.Suffix = Nothing
        Me.lblGas1.TabIndex = 5
        Me.lblGas1.Text = "[Reading]"
        Me.lblGas1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'colChan2
        '
        Me.colChan2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.colChan2.BackColor = System.Drawing.Color.Transparent
        Me.colChan2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.colChan2.Index = 2
        Me.colChan2.Location = New System.Drawing.Point(3, 41)
        Me.colChan2.Name = "colChan2"
        Me.colChan2.Size = New System.Drawing.Size(13, 13)
        Me.colChan2.TabIndex = 37
        '
        'colChan3
        '
        Me.colChan3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.colChan3.BackColor = System.Drawing.Color.Transparent
        Me.colChan3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.colChan3.Index = 3
        Me.colChan3.Location = New System.Drawing.Point(3, 61)
        Me.colChan3.Name = "colChan3"
        Me.colChan3.Size = New System.Drawing.Size(13, 13)
        Me.colChan3.TabIndex = 38
        '
        'colChan4
        '
        Me.colChan4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.colChan4.BackColor = System.Drawing.Color.Transparent
        Me.colChan4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.colChan4.Index = 4
        Me.colChan4.Location = New System.Drawing.Point(3, 81)
        Me.colChan4.Name = "colChan4"
        Me.colChan4.Size = New System.Drawing.Size(13, 13)
        Me.colChan4.TabIndex = 39
        '
        'colChan5
        '
        Me.colChan5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.colChan5.BackColor = System.Drawing.Color.Transparent
        Me.colChan5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.colChan5.Index = 5
        Me.colChan5.Location = New System.Drawing.Point(3, 101)
        Me.colChan5.Name = "colChan5"
        Me.colChan5.Size = New System.Drawing.Size(13, 13)
        Me.colChan5.TabIndex = 40
        '
        'colChan6
        '
        Me.colChan6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.colChan6.BackColor = System.Drawing.Color.Transparent
        Me.colChan6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.colChan6.Index = 6
        Me.colChan6.Location = New System.Drawing.Point(3, 121)
        Me.colChan6.Name = "colChan6"
        Me.colChan6.Size = New System.Drawing.Size(13, 13)
        Me.colChan6.TabIndex = 41
        '
        'colChan7
        '
        Me.colChan7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.colChan7.BackColor = System.Drawing.Color.Transparent
        Me.colChan7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.colChan7.Index = 7
        Me.colChan7.Location = New System.Drawing.Point(3, 141)
        Me.colChan7.Name = "colChan7"
        Me.colChan7.Size = New System.Drawing.Size(13, 13)
        Me.colChan7.TabIndex = 42
        '
        'colChan8
        '
        Me.colChan8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.colChan8.BackColor = System.Drawing.Color.Transparent
        Me.colChan8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.colChan8.Index = 8
        Me.colChan8.Location = New System.Drawing.Point(3, 161)
        Me.colChan8.Name = "colChan8"
        Me.colChan8.Size = New System.Drawing.Size(13, 13)
        Me.colChan8.TabIndex = 43
        '
        'chkADC
        '
        Me.chkADC.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkADC.AutoSize = True
        Me.chkADC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkADC.Identifier = Nothing
        Me.chkADC.IsChanged = False
        Me.chkADC.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkADC.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.chkADC.Location = New System.Drawing.Point(10, 10)
        Me.chkADC.Margin = New System.Windows.Forms.Padding(10, 10, 3, 3)
        Me.chkADC.Name = "chkADC"
        Me.chkADC.PartnerLabel = Me.lblShowADC
        Me.chkADC.Prefix = Nothing
        Me.chkADC.Size = New System.Drawing.Size(15, 14)
        Me.chkADC.Suffix = Nothing
        Me.chkADC.TabIndex = 4
        Me.chkADC.UseVisualStyleBackColor = False
        Me.chkADC.WordWrap = False
        '
        'lblShowADC
        '
        Me.lblShowADC.AutoSize = True
        Me.tlpOptions.SetColumnSpan(Me.lblShowADC, 2)
        Me.lblShowADC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShowADC.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblShowADC.Identifier = "ShowADCGraph"
        Me.lblShowADC.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblShowADC.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblShowADC.Location = New System.Drawing.Point(28, 10)
        Me.lblShowADC.Margin = New System.Windows.Forms.Padding(0, 10, 3, 3)
        Me.lblShowADC.Name = "lblShowADC"
        Me.lblShowADC.OverrideColor = True
        Me.lblShowADC.Prefix = Nothing
        Me.lblShowADC.Size = New System.Drawing.Size(189, 15)
        Me.lblShowADC.Suffix = Nothing
        Me.lblShowADC.TabIndex = 7
        Me.lblShowADC.Text = "Show ADC Graph"
        Me.lblShowADC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudSecs
        '
        Me.nudSecs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudSecs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudSecs.ForeColor = System.Drawing.Color.Black
        Me.nudSecs.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudSecs.InError = False
        Me.nudSecs.IsChanged = False
        Me.nudSecs.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudSecs.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.nudSecs.Location = New System.Drawing.Point(115, 31)
        Me.nudSecs.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.nudSecs.Minimum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudSecs.Name = "nudSecs"
        Me.nudSecs.Size = New System.Drawing.Size(102, 23)
        Me.nudSecs.TabIndex = 5
        Me.nudSecs.UnitString = ""
        Me.nudSecs.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'lblSecs
        '
        Me.lblSecs.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSecs.AutoSize = True
        Me.tlpOptions.SetColumnSpan(Me.lblSecs, 2)
        Me.lblSecs.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblSecs.Identifier = "TimeHistory"
        Me.lblSecs.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblSecs.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Elite
        Me.lblSecs.Location = New System.Drawing.Point(31, 28)
        Me.lblSecs.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.lblSecs.Name = "lblSecs"
        Me.lblSecs.OverrideColor = True
        Me.lblSecs.Prefix = Nothing
        Me.lblSecs.Size = New System.Drawing.Size(78, 30)
        Me.lblSecs.Suffix = Nothing
        Me.lblSecs.TabIndex = 2
        Me.lblSecs.Text = "Time History (secs)"
        '
        'chrtADC
        '
        Me.chrtADC.BackColor = System.Drawing.Color.Transparent
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea2.AxisX.LabelStyle.Angle = 90
        ChartArea2.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea2.AxisX.LabelStyle.Format = "hh:mm:ss"
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea2.AxisX.MinorGrid.Enabled = True
        ChartArea2.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea2.AxisY.MinorGrid.Enabled = True
        ChartArea2.BorderColor = System.Drawing.Color.Transparent
        ChartArea2.Name = "carGas"
        Me.chrtADC.ChartAreas.Add(ChartArea2)
        Me.chrtADC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chrtADC.Location = New System.Drawing.Point(546, 3)
        Me.chrtADC.Name = "chrtADC"
        Series9.BorderColor = System.Drawing.Color.Red
        Series9.BorderWidth = 3
        Series9.ChartArea = "carGas"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series9.Name = "Series1"
        Series9.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series9.ShadowOffset = 2
        Series9.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series10.BorderWidth = 3
        Series10.ChartArea = "carGas"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series10.Name = "Series2"
        Series10.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series10.ShadowOffset = 2
        Series10.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series11.BorderWidth = 3
        Series11.ChartArea = "carGas"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series11.Name = "Series3"
        Series11.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series11.ShadowOffset = 2
        Series11.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series12.BorderWidth = 3
        Series12.ChartArea = "carGas"
        Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series12.Name = "Series4"
        Series12.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series12.ShadowOffset = 2
        Series12.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series13.BorderWidth = 3
        Series13.ChartArea = "carGas"
        Series13.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series13.Name = "Series5"
        Series13.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series13.ShadowOffset = 2
        Series13.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series14.BorderWidth = 3
        Series14.ChartArea = "carGas"
        Series14.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series14.Name = "Series6"
        Series14.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series14.ShadowOffset = 2
        Series14.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series15.BorderWidth = 3
        Series15.ChartArea = "carGas"
        Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series15.Name = "Series7"
        Series15.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series15.ShadowOffset = 2
        Series15.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series16.BorderWidth = 3
        Series16.ChartArea = "carGas"
        Series16.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series16.Name = "Series8"
        Series16.ShadowColor = System.Drawing.Color.FromArgb(150, 200, 200, 200)
        Series16.ShadowOffset = 2
        Series16.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Me.chrtADC.Series.Add(Series9)
        Me.chrtADC.Series.Add(Series10)
        Me.chrtADC.Series.Add(Series11)
        Me.chrtADC.Series.Add(Series12)
        Me.chrtADC.Series.Add(Series13)
        Me.chrtADC.Series.Add(Series14)
        Me.chrtADC.Series.Add(Series15)
        Me.chrtADC.Series.Add(Series16)
        Me.chrtADC.Size = New System.Drawing.Size(318, 332)
        Me.chrtADC.SuppressExceptions = True
        Me.chrtADC.TabIndex = 0
        Title2.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Title2.Name = "lblGasTitle"
        Title2.Text = "Gas Reading"
        Me.chrtADC.Titles.Add(Title2)
        '
        'cdevBump
        '
        Me.cdevBump.BackColor = System.Drawing.Color.Transparent
        Me.cdevBump.Dock = System.Windows.Forms.DockStyle.Left
        Me.cdevBump.Location = New System.Drawing.Point(3, 3)
        Me.cdevBump.Margin = New System.Windows.Forms.Padding(0, 20, 0, 0)
        Me.cdevBump.Name = "cdevBump"
        Me.cdevBump.Size = New System.Drawing.Size(200, 234)
        Me.cdevBump.TabIndex = 9
        '
        'cdevCal
        '
        Me.cdevCal.BackColor = System.Drawing.Color.Transparent
        Me.cdevCal.Dock = System.Windows.Forms.DockStyle.Left
        Me.cdevCal.Location = New System.Drawing.Point(3, 3)
        Me.cdevCal.Margin = New System.Windows.Forms.Padding(0, 20, 0, 0)
        Me.cdevCal.Name = "cdevCal"
        Me.cdevCal.Size = New System.Drawing.Size(200, 234)
        Me.cdevCal.TabIndex = 9
        '
        'cdevZero
        '
        Me.cdevZero.BackColor = System.Drawing.Color.Transparent
        Me.cdevZero.Dock = System.Windows.Forms.DockStyle.Left
        Me.cdevZero.Location = New System.Drawing.Point(3, 3)
        Me.cdevZero.Margin = New System.Windows.Forms.Padding(0, 20, 0, 0)
        Me.cdevZero.Name = "cdevZero"
        Me.cdevZero.Size = New System.Drawing.Size(200, 234)
        Me.cdevZero.TabIndex = 9
        '
        'pgCalibrate
        '
        Me.Name = "pgCalibrate"
        Me.pnlHeader.ResumeLayout(False)
        Me.tcTools.ResumeLayout(False)
        Me.tpZero.ResumeLayout(False)
        Me.tpCalibrate.ResumeLayout(False)
        Me.tpBump.ResumeLayout(False)
        Me.tlpCharts.ResumeLayout(False)
        CType(Me.chrtGas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.tlpOptions.ResumeLayout(False)
        Me.tlpOptions.PerformLayout()
        Me.tlpChannels.ResumeLayout(False)
        Me.tlpChannels.PerformLayout()
        CType(Me.nudSecs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chrtADC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlTop As Renriren.Controls.Panel
    Friend WithEvents tlpCharts As Renriren.Controls.TableLayoutPanel
    Friend WithEvents chrtADC As DataVisualization.Charting.Chart
    Friend WithEvents tlpOptions As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblSecs As Renriren.Controls.Label
    Friend WithEvents chkADC As Renriren.Controls.CheckBox
    Friend WithEvents nudSecs As Renriren.Controls.NumericUpDown
    Friend WithEvents tlpChannels As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblGas As Renriren.Controls.Label
    Friend WithEvents lblADC As Renriren.Controls.Label
    Friend WithEvents lblGas1 As Renriren.Controls.Label
    Friend WithEvents lblGas2 As Renriren.Controls.Label
    Friend WithEvents lblGas3 As Renriren.Controls.Label
    Friend WithEvents lblGas4 As Renriren.Controls.Label
    Friend WithEvents lblGas5 As Renriren.Controls.Label
    Friend WithEvents lblGas6 As Renriren.Controls.Label
    Friend WithEvents lblGas7 As Renriren.Controls.Label
    Friend WithEvents lblGas8 As Renriren.Controls.Label
    Friend WithEvents lblADC8 As Renriren.Controls.Label
    Friend WithEvents lblADC7 As Renriren.Controls.Label
    Friend WithEvents lblADC6 As Renriren.Controls.Label
    Friend WithEvents lblADC5 As Renriren.Controls.Label
    Friend WithEvents lblADC4 As Renriren.Controls.Label
    Friend WithEvents lblADC3 As Renriren.Controls.Label
    Friend WithEvents lblADC2 As Renriren.Controls.Label
    Friend WithEvents lblADC1 As Renriren.Controls.Label
    Friend WithEvents chkGas8 As Renriren.Controls.CheckBox
    Friend WithEvents chkGas7 As Renriren.Controls.CheckBox
    Friend WithEvents chkGas6 As Renriren.Controls.CheckBox
    Friend WithEvents chkGas5 As Renriren.Controls.CheckBox
    Friend WithEvents chkGas4 As Renriren.Controls.CheckBox
    Friend WithEvents chkGas3 As Renriren.Controls.CheckBox
    Friend WithEvents colChan2chkGas2 As Renriren.Controls.CheckBox
    Friend WithEvents chrtGas As Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents lblName1 As Renriren.Controls.Label
    Friend WithEvents lblName2 As Renriren.Controls.Label
    Friend WithEvents lblName3 As Renriren.Controls.Label
    Friend WithEvents lblName4 As Renriren.Controls.Label
    Friend WithEvents lblName5 As Renriren.Controls.Label
    Friend WithEvents lblName6 As Renriren.Controls.Label
    Friend WithEvents lblName7 As Renriren.Controls.Label
    Friend WithEvents lblName8 As Renriren.Controls.Label
    Friend WithEvents lblShowADC As Renriren.Controls.Label
    Friend WithEvents cdevBump As CalDevice
    Friend WithEvents cdevCal As CalDevice
    Friend WithEvents cdevZero As CalDevice
    Friend WithEvents colChan1 As Renriren.Controls.ColourBox
    Friend WithEvents colChan2 As Renriren.Controls.ColourBox
    Friend WithEvents colChan3 As Renriren.Controls.ColourBox
    Friend WithEvents colChan4 As Renriren.Controls.ColourBox
    Friend WithEvents colChan5 As Renriren.Controls.ColourBox
    Friend WithEvents colChan6 As Renriren.Controls.ColourBox
    Friend WithEvents colChan7 As Renriren.Controls.ColourBox
    Friend WithEvents colChan8 As Renriren.Controls.ColourBox
    Friend WithEvents chkGas2 As Renriren.Controls.CheckBox
    Friend WithEvents chkGas1 As Renriren.Controls.CheckBox
End Class
