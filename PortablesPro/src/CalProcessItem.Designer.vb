<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalProcessItem
    Inherits System.Windows.Forms.UserControl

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
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.tmrScroll = New System.Windows.Forms.Timer(Me.components)
        Me.lblHeader = New Crowcon.Controls.Label()
        Me.lblReading = New Crowcon.Controls.Label()
        Me.chrtGas = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.lblStability = New Crowcon.Controls.Label()
        Me.stabChannel = New PortablesPro.Stability()
        CType(Me.chrtGas,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'tmrScroll
        '
        Me.tmrScroll.Interval = 50
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = true
        Me.lblHeader.Font = New System.Drawing.Font("Segoe UI", 14!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblHeader.Identifier = Nothing
        Me.lblHeader.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.HideIfUnlicensed
        Me.lblHeader.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Basic
        Me.lblHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.OverrideColor = true
        Me.lblHeader.Prefix = Nothing
        Me.lblHeader.Size = New System.Drawing.Size(69, 19)
        Me.lblHeader.Suffix = Nothing
        Me.lblHeader.TabIndex = 9
        Me.lblHeader.Text = "[Header]"
        '
        'lblReading
        '
        Me.lblReading.Font = New System.Drawing.Font("Segoe UI", 14!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblReading.Identifier = Nothing
        Me.lblReading.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.HideIfUnlicensed
        Me.lblReading.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Basic
        Me.lblReading.Location = New System.Drawing.Point(0, 18)
        Me.lblReading.Name = "lblReading"
        Me.lblReading.OverrideColor = true
        Me.lblReading.Prefix = Nothing
        Me.lblReading.Size = New System.Drawing.Size(61, 19)
        Me.lblReading.Suffix = Nothing
        Me.lblReading.TabIndex = 7
        Me.lblReading.Text = "Reading:"
        '
        'chrtGas
        '
        Me.chrtGas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.chrtGas.BackColor = System.Drawing.Color.Transparent
        ChartArea1.AxisX.IsLabelAutoFit = false
        ChartArea1.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea1.AxisX.LabelStyle.Angle = 90
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea1.AxisX.LabelStyle.Format = "hh:mm"
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea1.AxisX.MinorGrid.Enabled = true
        ChartArea1.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.IsLabelAutoFit = false
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea1.AxisY.MinorGrid.Enabled = true
        ChartArea1.AxisY2.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisY2.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY2.IsLabelAutoFit = false
        ChartArea1.AxisY2.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea1.AxisY2.TitleFont = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea1.BorderColor = System.Drawing.Color.Transparent
        ChartArea1.Name = "carGas"
        Me.chrtGas.ChartAreas.Add(ChartArea1)
        Me.chrtGas.Location = New System.Drawing.Point(0, 38)
        Me.chrtGas.Name = "chrtGas"
        Series1.BorderColor = System.Drawing.Color.Red
        Series1.BorderWidth = 3
        Series1.ChartArea = "carGas"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.RoyalBlue
        Series1.Name = "Series1"
        Series1.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150,Byte),Integer), CType(CType(200,Byte),Integer), CType(CType(200,Byte),Integer), CType(CType(200,Byte),Integer))
        Series1.ShadowOffset = 2
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series2.BorderWidth = 3
        Series2.ChartArea = "carGas"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.ForestGreen
        Series2.Name = "Series2"
        Series2.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150,Byte),Integer), CType(CType(200,Byte),Integer), CType(CType(200,Byte),Integer), CType(CType(200,Byte),Integer))
        Series2.ShadowOffset = 2
        Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series2.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.chrtGas.Series.Add(Series1)
        Me.chrtGas.Series.Add(Series2)
        Me.chrtGas.Size = New System.Drawing.Size(214, 122)
        Me.chrtGas.SuppressExceptions = true
        Me.chrtGas.TabIndex = 8
        '
        'lblStability
        '
        Me.lblStability.Font = New System.Drawing.Font("Segoe UI", 14!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblStability.Identifier = Nothing
        Me.lblStability.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.HideIfUnlicensed
        Me.lblStability.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Basic
        Me.lblStability.Location = New System.Drawing.Point(199, 18)
        Me.lblStability.Name = "lblStability"
        Me.lblStability.OverrideColor = true
        Me.lblStability.Prefix = Nothing
        Me.lblStability.Size = New System.Drawing.Size(60, 19)
        Me.lblStability.Suffix = Nothing
        Me.lblStability.TabIndex = 6
        Me.lblStability.Text = "Stability:"
        '
        'stabChannel
        '
        Me.stabChannel.BackColor = System.Drawing.Color.Transparent
        Me.stabChannel.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.stabChannel.Location = New System.Drawing.Point(203, 40)
        Me.stabChannel.MaxValue = 10!
        Me.stabChannel.MinValue = -10!
        Me.stabChannel.Name = "stabChannel"
        Me.stabChannel.NoOfDivisions = 8
        Me.stabChannel.RecommendedValue = 0!
        Me.stabChannel.Size = New System.Drawing.Size(124, 121)
        Me.stabChannel.TabIndex = 5
        Me.stabChannel.ThresholdPercent = 10!
        Me.stabChannel.Value = 0.5!
        '
        'CalProcessItem
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.stabChannel)
        Me.Controls.Add(Me.lblReading)
        Me.Controls.Add(Me.lblStability)
        Me.Controls.Add(Me.chrtGas)
        Me.Controls.Add(Me.lblHeader)
        Me.DoubleBuffered = true
        Me.Name = "CalProcessItem"
        Me.Size = New System.Drawing.Size(300, 160)
        CType(Me.chrtGas,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

    Friend WithEvents lblReading As Crowcon.Controls.Label
    Friend WithEvents stabChannel As Stability
    Friend WithEvents lblStability As Crowcon.Controls.Label
    Friend WithEvents chrtGas As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents tmrScroll As Timer
    Friend WithEvents lblHeader As Crowcon.Controls.Label
End Class
