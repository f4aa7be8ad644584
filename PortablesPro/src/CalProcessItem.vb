' A live chart panel for one device channel. Init reads the channel from ActiveDevice to set the
' header, the Y range and the theme colours, then starts tmrScroll; Deinit stops it. Each
' UpdateDetails call appends a Value point to series 0 and a RawGas point to series 1. It also
' feeds the stability dial the change in a smoothed raw reading. Each timer tick slides the X axis
' to show the last minute, and SetSize moves and resizes the child controls for one of three
' layouts.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class CalProcessItem

#Region " Enums "

    ''' <summary>
    ''' Describes the available sizes of the control
    ''' </summary>
    Public Enum ItemSize
        Tiny
        Small
        Normal
    End Enum

#End Region

#Region " Properties "

    ''' <summary>
    ''' Gets or sets the index of this sensor
    ''' </summary>
    Public Property Index As Integer

    Private Property xMin As Double
    Private Property xMax As Double

    ''' <summary>
    ''' Gets whether the channel reading is stable
    ''' </summary>
    Public ReadOnly Property IsStable As Boolean
        Get
            Return stabChannel.IsStable
        End Get
    End Property

#End Region

#Region " Variables "

    ''' <summary>
    ''' Makes the first UpdateDetails seed PreviousReading with the raw value, so the filter does
    ''' not ramp up from zero.
    ''' </summary>
    Private First As Boolean = True

    Private PreviousReading As Single

#End Region

#Region " Methods "

    Public Sub Init()
        Dim fore As Color = ActiveColourTheme.ForeGround
        Dim border As Color = ActiveColourTheme.Border
        Dim back As Color = If(ActiveColourTheme.IsDark, Color.Black, Color.White)

        ' Index must be set before Init, which reads Channels(Index - 1); UpdateDetails passes
        ' Index unchanged to Operational.
        Dim channel As Crowcon.Device.HarmonyChannel = ActiveDevice.Channels(Index - 1)

        Dim dp As Integer = channel.RequiredDP

        ' The range is formatted with RequiredDP decimals: a range of 100 with dp 1 gives
        ' "0-100.0" before the unit text.
        lblHeader.Text = channel.Name & " 0-" & channel.Range.ToString("N" & dp.ToString) & " " & LoadStr("Unit" & channel.DisplayUnits.ToString)
        stabChannel.ThresholdPercent = 10
        ' The dial is shown only at the Professional license level or higher; SetSize applies the
        ' same check.
        stabChannel.Visible = LicenseManager.Type >= LicenseManager.LicenseType.Professional

        chrtGas.Series(0).LabelForeColor = fore

        chrtGas.ChartAreas(0).BackColor = back

        For Each a As Axis In chrtGas.ChartAreas(0).Axes
            a.LineColor = fore
            a.TitleForeColor = fore
            a.LabelStyle.ForeColor = fore
            a.MajorGrid.LineColor = border
            ' An alpha of 100 out of 255 draws the minor grid as a fainter shade of the border
            ' colour.
            a.MinorGrid.LineColor = Color.FromArgb(100, border)
            a.MajorTickMark.LineColor = border
        Next

        ' The primary Y axis is fixed to 0 through the channel range.
        chrtGas.ChartAreas(0).AxisY.Minimum = 0
        chrtGas.ChartAreas(0).AxisY.Maximum = channel.Range
        chrtGas.ChartAreas(0).AxisY.Title = LoadStr("Unit" & channel.DisplayUnits.ToString)
        chrtGas.ChartAreas(0).AxisY2.Title = "ADC Counts"

        tmrScroll.Start()
    End Sub

    Public Sub Deinit()
        tmrScroll.Stop()
    End Sub

    Public Sub SetSize(iSize As ItemSize)
        Dim showStab As Boolean = LicenseManager.Type >= LicenseManager.LicenseType.Professional

        Select Case iSize
            Case ItemSize.Normal
                Me.Size = NormalSize
                lblStability.Location = StabilityLocationNormal
                stabChannel.Location = DialLocationNormal
                ' When the dial is shown, the chart is narrowed so the dial fits beside it.
                chrtGas.Size = If(showStab, ChartSizeNormalDev, ChartSizeNormal)
                stabChannel.Size = DialSizeNormal
                stabChannel.Visible = showStab
                lblStability.Visible = showStab
            Case ItemSize.Small
                Me.Size = SmallSize
                lblStability.Location = StabilityLocationSmall
                stabChannel.Location = DialLocationSmall
                chrtGas.Size = If(showStab, ChartSizeSmallDev, ChartSizeSmall)
                stabChannel.Size = DialSizeSmall
                stabChannel.Visible = showStab
                lblStability.Visible = showStab
            ' Tiny always hides the dial and its label and leaves the dial size unchanged.
            Case ItemSize.Tiny
                Me.Size = TinySize
                lblStability.Location = StabilityLocationSmall
                stabChannel.Location = DialLocationSmall
                chrtGas.Size = ChartSizeTiny
                stabChannel.Visible = False
                lblStability.Visible = False
        End Select

        lblHeader.Location = HeaderLocation
        lblReading.Location = ReadingLocation
        chrtGas.Location = ChartLocation
    End Sub

    Public Sub UpdateDetails()
        ' X is an OLE Automation date, the same unit tmrScroll_Tick uses for the axis limits.
        Dim xVal As Double = DateTime.Now.ToOADate
        Dim yValBar As Single = ActiveDevice.Operational.Value(Index)
        Dim yValTrend As Integer = ActiveDevice.Operational.RawGas(Index)

        If First Then
            PreviousReading = yValTrend
            First = False
        End If

        'Filter the reading using a 70/30 mix
        Dim filteredReading As Single = CSng((PreviousReading * 0.7) + (CSng(yValTrend) * 0.3))
        ' delta equals 0.3 times (raw minus previous). For example, previous 100 and raw 200 give
        ' filtered 130 and delta 30.
        Dim delta As Single = filteredReading - PreviousReading

        chrtGas.Series(0).Points.AddXY(xVal, yValBar)
        chrtGas.Series(1).Points.AddXY(xVal, yValTrend)

        stabChannel.Value = delta

        ' Storing the filtered value, not the raw one, makes this an exponential moving average
        ' across calls.
        PreviousReading = filteredReading
    End Sub

    Private Sub tmrScroll_Tick(sender As Object, e As EventArgs) Handles tmrScroll.Tick
        ' The window spans from 60 seconds ago to 1 second ahead, so the newest points stay just
        ' inside the right edge.
        xMin = Now.AddSeconds(-60).ToOADate
        xMax = Now.AddSeconds(1).ToOADate

        For i = 1 To 2
            chrtGas.ChartAreas(0).AxisX.Minimum = xMin
            chrtGas.ChartAreas(0).AxisX.Maximum = xMax
        Next

        ' The interval is set after each tick, so the first tick uses the interval the timer was
        ' started with. Later ticks run every 500 ms with transitions disabled, otherwise every 50
        ' ms.
        tmrScroll.Interval = If(AppSettings.DisableTransitions, 500, 50)

    End Sub

#End Region

#Region " Constants "

    Private ReadOnly HeaderLocation As New Point(0, 0)
    Private ReadOnly ReadingLocation As New Point(0, 18)
    Private ReadOnly ChartLocation As New Point(0, 38)
    Private ReadOnly StabilityLocationNormal As New Point(270, 19)
    Private ReadOnly StabilityLocationSmall As New Point(199, 18)
    Private ReadOnly DialLocationNormal As New Point(275, 37)
    Private ReadOnly DialLocationSmall As New Point(203, 40)

    ''' <summary>
    ''' These Point values are assigned as Size values, with X as the width and Y as the height.
    ''' </summary>
    Private ReadOnly NormalSize As New Point(400, 215)
    Private ReadOnly SmallSize As New Point(300, 170)
    Private ReadOnly TinySize As New Point(200, 170)

    Private ReadOnly ChartSizeNormal As New Point(390, 181)
    Private ReadOnly ChartSizeNormalDev As New Point(281, 181)
    Private ReadOnly ChartSizeSmall As New Point(290, 121)
    Private ReadOnly ChartSizeSmallDev As New Point(214, 121)
    Private ReadOnly ChartSizeTiny As New Point(214, 121)

    Private ReadOnly DialSizeNormal As New Point(181, 181)
    Private ReadOnly DialSizeSmall As New Point(121, 121)

#End Region

End Class
