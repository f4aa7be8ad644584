' Shows live gas readings and raw readings for up to eight channels on two time charts that
' scroll, and hosts the zero, calibrate and bump-test wizards on tool tabs. Init builds a
' ToolContainer for each feature the device supports, then runs the base Init, then styles the
' charts, sets up each channel row and initialises the three CalDevice panels.
' Worker_RunWorkerCompleted adds one point per channel on each poll, tmrScroll_Tick moves the
' shared X window, and ResizeAxisExtents fits each Y axis to the points inside that window.
' Channel numbers are 1-based for labels, checkboxes and colour boxes, and 0-based for chart
' series.
Imports Renriren.Device
Imports Renriren.Controls
Imports System.Windows.Forms.DataVisualization.Charting

Public Class pgCalibrate
    Inherits Renriren.Controls.pgCalibrate

    ''' <summary>
    ''' Stays True from construction until the end of Init. While it is True, nudSecs_ValueChanged
    ''' ignores changes, so loading the stored history into the spinner does not write it back.
    ''' </summary>
    Private Property bInit As Boolean = True

    ''' <summary>
    ''' Bounds of the visible X window, as OLE Automation dates in days, set by tmrScroll_Tick.
    ''' ResizeAxisExtents counts only points inside this window. Both are zero until the first tick,
    ''' so no real point falls inside the window before then.
    ''' </summary>
    Private Property xMin As Double
    Private Property xMax As Double

    Protected PumpContainer As Renriren.Controls.ToolContainer

    ''' <summary>
    ''' Eight slots. The default indexer below is 1-based, so GasLevel(1) reads _GasLevel(0); an
    ''' index outside 1..8 throws IndexOutOfRangeException.
    ''' </summary>
    Private _GasLevel As Single() = New Single(7) {}
    Default Public Property GasLevel(idx As Integer) As Single
        Get
            Return _GasLevel(idx - 1)
        End Get
        Set(value As Single)
            _GasLevel(idx - 1) = value
        End Set
    End Property

    ''' <summary>
    ''' Upper limit for the gas chart's Y maximum, taken from the channel ranges in InitGraphs.
    ''' </summary>
    Private MaxGas As Single = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Maps 1 to the gas chart and 2 to the raw chart, so loops can run 1 To 2 over both. Any other
    ''' index gives Nothing.
    ''' </summary>
    Private ReadOnly Property Chart(ByVal idx As Integer) As DataVisualization.Charting.Chart
        Get
            Select Case idx
                Case 1
                    Return chrtGas
                Case 2
                    Return chrtADC
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

#Region "Channel Name/Value Labels"

    ''' <summary>
    ''' Each accessor in this region maps a channel number 1..8 to its designer control and returns
    ''' Nothing outside that range. lblGasP and lblGasLevel return the same labels, as do lblADCP
    ''' and lblADCLevel. The P forms are used to set visibility and the Level forms to set text.
    ''' </summary>
    Private ReadOnly Property lblName(ByVal idx As Integer) As System.Windows.Forms.Label
        Get
            Select Case idx
                Case 1
                    Return lblName1
                Case 2
                    Return lblName2
                Case 3
                    Return lblName3
                Case 4
                    Return lblName4
                Case 5
                    Return lblName5
                Case 6
                    Return lblName6
                Case 7
                    Return lblName7
                Case 8
                    Return lblName8
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property lblGasP(ByVal idx As Integer) As System.Windows.Forms.Label
        Get
            Select Case idx
                Case 1
                    Return lblGas1
                Case 2
                    Return lblGas2
                Case 3
                    Return lblGas3
                Case 4
                    Return lblGas4
                Case 5
                    Return lblGas5
                Case 6
                    Return lblGas6
                Case 7
                    Return lblGas7
                Case 8
                    Return lblGas8
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property lblADCP(ByVal idx As Integer) As System.Windows.Forms.Label
        Get
            Select Case idx
                Case 1
                    Return lblADC1
                Case 2
                    Return lblADC2
                Case 3
                    Return lblADC3
                Case 4
                    Return lblADC4
                Case 5
                    Return lblADC5
                Case 6
                    Return lblADC6
                Case 7
                    Return lblADC7
                Case 8
                    Return lblADC8
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property lblGasLevel(ByVal idx As Integer) As System.Windows.Forms.Label
        Get
            Select Case idx
                Case 1
                    Return lblGas1
                Case 2
                    Return lblGas2
                Case 3
                    Return lblGas3
                Case 4
                    Return lblGas4
                Case 5
                    Return lblGas5
                Case 6
                    Return lblGas6
                Case 7
                    Return lblGas7
                Case 8
                    Return lblGas8
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property lblADCLevel(ByVal idx As Integer) As System.Windows.Forms.Label
        Get
            Select Case idx
                Case 1
                    Return lblADC1
                Case 2
                    Return lblADC2
                Case 3
                    Return lblADC3
                Case 4
                    Return lblADC4
                Case 5
                    Return lblADC5
                Case 6
                    Return lblADC6
                Case 7
                    Return lblADC7
                Case 8
                    Return lblADC8
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property chkGas(ByVal idx As Integer) As Renriren.Controls.CheckBox
        Get
            Select Case idx
                Case 1
                    Return chkGas1
                Case 2
                    Return chkGas2
                Case 3
                    Return chkGas3
                Case 4
                    Return chkGas4
                Case 5
                    Return chkGas5
                Case 6
                    Return chkGas6
                Case 7
                    Return chkGas7
                Case 8
                    Return chkGas8
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property colChan(ByVal idx As Integer) As ColourBox
        Get
            Select Case idx
                Case 1
                    Return colChan1
                Case 2
                    Return colChan2
                Case 3
                    Return colChan3
                Case 4
                    Return colChan4
                Case 5
                    Return colChan5
                Case 6
                    Return colChan6
                Case 7
                    Return colChan7
                Case 8
                    Return colChan8
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The tool containers are created before MyBase.Init runs. All three CalDevice panels are
    ''' initialised whether or not their feature is supported. bInit is cleared only at the end, so
    ''' spinner changes made by InitVariables are ignored.
    ''' </summary>
    Public Overrides Sub Init()

        If Device.SupportsFeature(FeatureType.Zero) Then
            InitZero()
        End If
        If Device.SupportsFeature(FeatureType.Calibrate) Then
            InitCalibrate()
        End If
        If Device.SupportsFeature(FeatureType.BumpTest) Then
            InitBump()
        End If

        bInit = True
        MyBase.Init()

        InitGraphs()
        InitVariables()

        cdevBump.Init(Device)
        cdevZero.Init(Device)
        cdevCal.Init(Device)
        bInit = False
    End Sub

    Public Overrides Sub InitStrings()

        ' Titles.First throws if a chart has no title, so each chart must define at least one in
        ' the designer.
        chrtGas.Titles.First.Text = LoadStr("GasReading")
        chrtADC.Titles.First.Text = LoadStr("RawReading")

        nudSecs.UnitString = LoadStr("UnitSeconds")

        MyBase.InitStrings()
    End Sub

    Public Overrides Sub InitLicensing()
        MyBase.InitLicensing()

        ' Calibrate appears only for the GasPro licence exactly. Zero and bump need Elite or any
        ' higher enum value, plus device support. The non-short-circuit And evaluates both
        ' operands.
        tcTools.SetPageVisible(tpCalibrate, (LicenseManager.Type = Renriren.Controls.LicenseManager.LicenseType.GasPro))
        tcTools.SetPageVisible(tpZero, LicenseManager.Type >= Renriren.Controls.LicenseManager.LicenseType.Elite And Device.SupportsFeature(FeatureType.Zero))
        tcTools.SetPageVisible(tpBump, LicenseManager.Type >= Renriren.Controls.LicenseManager.LicenseType.Elite And Device.SupportsFeature(FeatureType.BumpTest))
    End Sub

    ''' <summary>
    ''' The identifiers 1, 2 and 3 tag the tabs before InitLicensing decides which of them stay
    ''' visible.
    ''' </summary>
    Public Overrides Sub InitTools()
        tpZero.Identifier = 1
        tpCalibrate.Identifier = 2
        tpBump.Identifier = 3

        InitLicensing()

        ' With no tab left, the header fills the page except for 20 pixels. Otherwise it also
        ' leaves room for the tab control plus a 30-pixel margin.
        If tcTools.TabPages.Count = 0 Then
            tcTools.Visible = False
            pnlHeader.Height = Height - 20
        Else
            tcTools.Visible = True
            pnlHeader.Height = Height - 30 - tcTools.Height
        End If

    End Sub

    Private Sub InitZero()

        ' Wizard sequence: start, channel choice, a buttons page for Pro or higher licences,
        ' progress, then complete. The progress page is linked to the complete page so it can move
        ' on to it.
        Dim pages As New List(Of Renriren.Controls.ToolPage)
        pages.Add(New Renriren.Controls.ToolStart("Zero"))
        pages.Add(New ToolPageChannels)

        If LicenseManager.Type >= Renriren.Controls.LicenseManager.LicenseType.Pro Then pages.Add(New ToolPageButtons("Zero"))

        Dim pgProgress As New ToolPageProg("ZeroPerforming")
        pages.Add(pgProgress)

        Dim pgComplete As New ToolPageComplete("Zero")

        pages.Add(pgComplete)
        pgProgress.CompletePage = pgComplete

        ' Both handlers read the container's Tag as the CalDevice, here cdevZero.
        ZeroContainer = New Renriren.Controls.ToolContainer(Me, FeatureType.Zero, tcTools, tpZero, pages, cdevZero)
        AddHandler ZeroContainer.EnterTool, AddressOf EnterCalBumpTool
        AddHandler ZeroContainer.ExitTool, AddressOf ExitCalBumpTool

    End Sub

    Private Sub InitCalibrate()

        ' Calibrate always includes the level and buttons pages, unlike zero and bump.
        Dim pages As New List(Of Renriren.Controls.ToolPage)
        pages.Add(New Renriren.Controls.ToolStart("Cal"))
        pages.Add(New ToolPageChannels)
        pages.Add(New ToolPageLevel)
        pages.Add(New ToolPageButtons("Cal"))

        Dim pgProgress As New ToolPageProg("CalPerforming")
        pages.Add(pgProgress)


        Dim pgComplete As New ToolPageComplete("Cal")
        pages.Add(pgComplete)

        pgProgress.CompletePage = pgComplete

        CaliContainer = New Renriren.Controls.ToolContainer(Me, FeatureType.Calibrate, tcTools, tpCalibrate, pages, cdevCal)
        AddHandler CaliContainer.EnterTool, AddressOf EnterCalBumpTool
        AddHandler CaliContainer.ExitTool, AddressOf ExitCalBumpTool

    End Sub

    Private Sub InitBump()

        Dim pages As New List(Of Renriren.Controls.ToolPage)
        pages.Add(New Renriren.Controls.ToolStart("BumpTest"))
        pages.Add(New ToolPageChannels)
        ' Buttons and level pages are added for a GasPro licence or for any device other than
        ' SmartPort. The interval page is added in every case.
        If LicenseManager.Type = Renriren.Controls.LicenseManager.LicenseType.GasPro Or Not Device.Type = DeviceType.SmartPort Then
            pages.Add(New ToolPageButtons("BumpTest"))
            pages.Add(New ToolPageLevel)
        End If
        pages.Add(New ToolPageInterval)

        Dim pgProgress As New ToolPageProg("BumpPerforming")
        pages.Add(pgProgress)

        Dim pgComplete As New ToolPageComplete("BumpTest")
        pages.Add(pgComplete)

        pgProgress.CompletePage = pgComplete

        BumpContainer = New Renriren.Controls.ToolContainer(Me, FeatureType.BumpTest, tcTools, tpBump, pages, cdevBump)
        AddHandler BumpContainer.EnterTool, AddressOf EnterCalBumpTool
        AddHandler BumpContainer.ExitTool, AddressOf ExitCalBumpTool

    End Sub

    Private Sub InitGraphs()

        ' Minor grid lines below use the border colour at alpha 100, so they appear fainter than
        ' the major grid.
        Dim fore As Color = AppGlobalsModule.ActiveColourTheme.ForeGround
        Dim border As Color = AppGlobalsModule.ActiveColourTheme.Border
        Dim ChartBackColour As Color = If(AppGlobalsModule.ActiveColourTheme.IsDark, Color.Black, Color.White)

        For i As Integer = 1 To 2

            Chart(i).Titles(0).ForeColor = fore
            Chart(i).Series(0).LabelForeColor = fore

            Chart(i).ChartAreas(0).BackColor = ChartBackColour

            For Each a As DataVisualization.Charting.Axis In Chart(i).ChartAreas(0).Axes
                a.LineColor = fore
                a.TitleForeColor = fore
                a.LabelStyle.ForeColor = fore

                a.MajorGrid.LineColor = border
                a.MinorGrid.LineColor = Color.FromArgb(100, border)
                a.MajorTickMark.LineColor = border

            Next
        Next

        ' And size the axis range depending on the connected gases.

        MaxGas = 0

        ' Sets MaxGas to range plus a tenth, rounded by Convert.ToInt32 to even. Ranges 100 then
        ' 50 give 110 at i=1, and 50 is not above 110. A range of 25 gives 25 + 2 = 27, because
        ' 2.5 rounds to 2.
        For i As Integer = 1 To CType(Me.Device, Portable).ChannelCount
            If Device.Range(i) > MaxGas Then
                MaxGas = Device.Range(i) + Convert.ToInt32(Device.Range(i) / 10)
            End If
        Next

        AddEmptyPoints()
        ResizeAxisExtents(True)
    End Sub

    ''' <summary>
    ''' Gives each of the first eight series on both charts one empty point at the current time, so
    ''' both charts must have at least eight series. ResizeAxisExtents skips empty points, and the
    ''' value labels show "-" until the first poll.
    ''' </summary>
    Private Sub AddEmptyPoints()
        Dim dp As DataVisualization.Charting.DataPoint

        For iIDX As Integer = 1 To 2
            For i As Integer = 0 To 7
                dp = New DataVisualization.Charting.DataPoint
                dp.IsEmpty = True
                dp.SetValueXY(Now.ToOADate, 0)
                Chart(iIDX).Series(i).Points.Add(dp)

                lblADCLevel(i + 1).Text = "-"
                lblGasLevel(i + 1).Text = "-"
            Next
        Next
    End Sub

    Private Sub InitVariables()
        chrtGas.Visible = True
        ' Column 2 of tlpCharts holds the raw chart and is collapsed to width 0 when chkADC is
        ' off.
        tlpCharts.ColumnStyles(2).Width = If(chkADC.Checked = True, 50, 0)

        For i As Integer = 1 To 8
            ' Re-checks every channel in use, which also re-shows any series the user had
            ' unticked.
            SetChannelControls(i)
        Next

        nudSecs.Text = AppSettings.ChartHistory
    End Sub

    Private Sub SetChannelControls(ByVal idx As Integer)

        ' Channels count as in use only on the six listed device types, within ChannelCount and
        ' with a sensor ID above 0. On any other type, all eight rows are hidden.
        Dim InUse As Boolean = False

        Select Case Device.Type
            Case DeviceType.SmartPortVII, DeviceType.SmartPort, DeviceType.GasPro, DeviceType.T4
                If idx <= CType(Device, Portable).ChannelCount Then
                    ' Harmony-family devices expose channels as HarmonyChannel, and T3 or Quattro
                    ' devices use TetraChannel below. A sensor ID of 0 leaves the row unused.
                    If CType(CType(Device, Portable).Channels(idx - 1), HarmonyChannel).SensorID > 0 Then InUse = True
                End If
            Case DeviceType.T3, DeviceType.Quattro
                If idx <= CType(Device, Portable).ChannelCount Then
                    If CType(Device, TetraBase).TetraChannel(idx - 1).SensorID > 0 Then InUse = True
                End If
        End Select

        lblName(idx).Visible = InUse
        If InUse Then
            lblName(idx).Text = Device.GasName(idx)
            lblName(idx).ForeColor = AppSettings.ChartGasColour(idx)
            colChan(idx).ForeColor = AppSettings.ChartGasColour(idx)
        End If

        chkGas(idx).Visible = InUse
        lblGasP(idx).Visible = InUse
        lblADCP(idx).Visible = InUse

        ' Setting Checked raises chkGas_CheckedChanged, which applies the same series colour again
        ' from the checkbox's side.
        chkGas(idx).Checked = InUse

        colChan(idx).Visible = InUse

        ' Unused channels get transparent series, so their points are drawn invisibly rather than
        ' removed.
        chrtADC.Series(idx - 1).Color = If(InUse, AppSettings.ChartGasColour(idx), Color.Transparent)
        chrtGas.Series(idx - 1).Color = If(InUse, AppSettings.ChartGasColour(idx), Color.Transparent)


    End Sub

    Private Sub tmrScroll_Tick(sender As Object, e As EventArgs) Handles tmrScroll.Tick
        Dim xAdjust As Date

        ' The window runs from ChartHistory seconds ago to one second ahead. With a history of 60
        ' it spans 61 seconds, and advancing it on every tick makes the charts scroll.
        xAdjust = Now
        xAdjust = xAdjust.AddSeconds(0 - AppSettings.ChartHistory)
        xMin = xAdjust.ToOADate

        xAdjust = Now
        xAdjust = xAdjust.AddSeconds(1)
        xMax = xAdjust.ToOADate


        For iIDX As Integer = 1 To 2
            With Chart(iIDX)
                .ChartAreas(0).AxisX.Minimum = xMin
                .ChartAreas(0).AxisX.Maximum = xMax
            End With
        Next

        ' Ticks every 500 ms when transitions are disabled and every 50 ms otherwise, reapplied on
        ' each tick so a settings change takes effect.
        tmrScroll.Interval = If(AppSettings.DisableTransitions, 500, 50)

    End Sub

    Private Sub Worker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Worker.RunWorkerCompleted


        ' Results are plotted only while this page's device is the active one. Because of that
        ' check, ActiveDevice and Device are the same object in the loop below.
        If Device Is ActiveDevice Then

            If Device Is Nothing Then Throw New NullReferenceException("Cannot update the graph with no device.")
            If Device.Operational Is Nothing Then Throw New NullReferenceException("Cannot update the graph with no operational data.")

            ' OrElse stops e.Result from being read when e.Error is set. On failure the code pumps
            ' messages until bgwAreYouThere is idle, restarts it and plots nothing for this poll.
            If e.Error IsNot Nothing OrElse CBool(e.Result) = False Then
                AppGlobals.OutMsg("Failed retrieving output values.", False)

                Do While bgwAreYouThere.IsBusy
                    Application.DoEvents()
                Loop
                bgwAreYouThere.RunWorkerAsync()

                Return
            End If

            ' All channels share one timestamp per poll, so the points on both charts line up
            ' vertically.
            Dim xVal As Double = Now.ToOADate

            Try

                For i As Integer = 0 To CType(Device, Portable).ChannelCount - 1

                    Dim v As Single = Device.Operational.Value(i + 1)
                    Dim u As String = ""

                    Dim VisuGasLevel As Color = AppGlobalsModule.ActiveColourTheme.ForeGround

                    Dim vUnit As Object = ""

                    Dim pGasPro As GasPro = TryCast(ActiveDevice, GasPro)
                    Dim pHarmonyChannel As HarmonyChannel = TryCast(ActiveDevice.Channels(i), HarmonyChannel)

                    ' A GasPro channel with a non-zero LEL crossover threshold takes its unit from
                    ' the dual-range units. Every other channel uses the device's own unit.
                    If (pGasPro IsNot Nothing) AndAlso (pHarmonyChannel IsNot Nothing) AndAlso Not pHarmonyChannel.Characterisation.IRLinearisation.LELCrossoverThreshold = 0.0 Then
                        vUnit = LoadStr(pGasPro.HarmonyOperational.DualRangeUnits)
                    Else
                        vUnit = LoadStr(Device.Unit(i + 1))
                    End If


                    ' The decimal places come from RequiredDP. With v = 12.345, RequiredDP 1 and
                    ' unit "%LEL" the text is "12.3 %LEL".
                    u = v.ToString("N" & CType(Device, Portable).Channels(i).RequiredDP.ToString) + " " + vUnit


                    chrtGas.Series(i).Points.AddXY(xVal, v)
                    chrtADC.Series(i).Points.AddXY(xVal, Device.Operational.RawGas(i + 1))

                    lblGasLevel(i + 1).Text = u
                    lblGasLevel(i + 1).ForeColor = VisuGasLevel
                    lblADCLevel(i + 1).Text = Device.Operational.RawGas(i + 1).ToString
                Next

            Catch ex As Exception
                ' An exception ends the loop for the remaining channels of this poll, but the axes
                ' are still resized below.
                Console.WriteLine(ex.Message)
            End Try

            ResizeAxisExtents()

        End If

    End Sub

    ''' <summary>
    ''' Pass force as True to apply the bounds even when no valid point lies in the window, as
    ''' InitGraphs does.
    ''' </summary>
    Private Sub ResizeAxisExtents(Optional ByVal force As Boolean = False)
        Dim ymax As Double
        Dim ymin As Double
        Dim changed As Boolean

        For i As Integer = 1 To 2
            changed = False
            Select Case i
                Case 1
                    ' The gas axis starts at -5..10, so it always covers at least that span. The
                    ' raw axis starts inverted at 65535..0, so the first counted point replaces
                    ' both bounds.
                    ymin = -5
                    ymax = 10
                Case 2
                    ymin = UShort.MaxValue
                    ymax = 0
            End Select

            For Each s As DataVisualization.Charting.Series In Chart(i).Series
                For Each p As DataVisualization.Charting.DataPoint In s.Points
                    ' Points of every series are counted, including series made transparent by an
                    ' unticked checkbox.
                    If p.XValue >= xMin Then
                        If p.XValue <= xMax Then
                            ' valid point 
                            If Not p.IsEmpty Then
                                changed = True
                                Dim y As Double = p.YValues(0)
                                If y > ymax Then ymax = y
                                If y < ymin Then ymin = y
                            End If
                        End If
                    End If
                Next
            Next

            ' When the raw chart had no counted point, its minimum falls back to 0.
            If ymin = UShort.MaxValue Then ymin = 0
            If ymax = 0 Then ymax = 0

            Select Case i
                Case 1
                    ' After capping at MaxGas, ymax moves up to the next multiple of 10, adding a
                    ' full 10 when it already is one: 23 gives 30 and 20 gives 30. VB Mod keeps
                    ' the sign of ymin, so -7 gives -7 - (5 - 2) = -10 and -5 gives -10.
                    If ymax > MaxGas Then ymax = MaxGas
                    Dim [rem] As Double = ymax Mod 10
                    ymax += 10 - [rem]

                    [rem] = ymin Mod 5
                    ymin -= (5 + [rem])
                Case 2
                    ' Raw example: a maximum of 1234 gives 1240, and a minimum of 1003 gives 1003
                    ' - 13 = 990, as does 1000.
                    Dim [rem] As Double = ymax Mod 10
                    ymax += 10 - [rem]

                    [rem] = ymin Mod 10
                    ymin -= (10 + [rem])
            End Select

            If changed Or force Then
                Try
                    ' Exceptions from setting the bounds are written to the console and leave the
                    ' axis unchanged.
                    Chart(i).ChartAreas(0).AxisY.Maximum = ymax
                    Chart(i).ChartAreas(0).AxisY.Minimum = ymin
                Catch ex As Exception
                    System.Console.WriteLine(ex.Message)
                End Try
            End If

        Next

    End Sub


    Private Sub chkADC_CheckedChanged(sender As Object, e As EventArgs) Handles chkADC.CheckedChanged

        ' Uses the same width rule as InitVariables, so toggling chkADC shows or hides the raw
        ' chart column at once.
        tlpCharts.ColumnStyles(2).Width = If(chkADC.Checked = True, 50, 0)

    End Sub

    Private Sub nudSecs_ValueChanged(sender As Object, e As EventArgs) Handles nudSecs.ValueChanged

        If AppSettings Is Nothing Then Return
        If bInit Then Exit Sub

        ' Storing the new history and rerunning InitVariables re-ticks every channel in use and
        ' reapplies the series colours.
        AppSettings.ChartHistory = nudSecs.Value

        InitVariables()

    End Sub

    Private Sub chkGas_CheckedChanged(sender As Object, e As EventArgs) Handles chkGas1.CheckedChanged, chkGas2.CheckedChanged, chkGas3.CheckedChanged, _
        chkGas4.CheckedChanged, chkGas5.CheckedChanged, chkGas6.CheckedChanged, chkGas7.CheckedChanged, chkGas8.CheckedChanged

        Dim chk As Renriren.Controls.CheckBox = DirectCast(sender, Renriren.Controls.CheckBox)

        ' The channel number is parsed from the control name, so the checkboxes must stay named
        ' chkGas1 to chkGas8.
        Dim Index As Integer = Integer.Parse(chk.Name.Replace("chkGas", ""))
        Dim bSelected As Boolean = chk.Checked

        ' Unticking only makes both series transparent. Points are still added for that channel
        ' and still count in ResizeAxisExtents.
        chrtADC.Series(Index - 1).Color = If(bSelected = True, AppSettings.ChartGasColour(Index), Color.Transparent)
        chrtGas.Series(Index - 1).Color = If(bSelected = True, AppSettings.ChartGasColour(Index), Color.Transparent)

    End Sub

    Protected Overrides Sub EnterCalBumpTool(ByVal sender As Object, e As EventArgs)
        ' The container's Tag holds the CalDevice for that tool, which is re-initialised with the
        ' current device before it slides in.
        Dim pCalTool As CalDevice = DirectCast(sender, Renriren.Controls.ToolContainer).Tag
        pCalTool.Init(MyBase.Device)
        pCalTool.Slide(True)
    End Sub

    Protected Overrides Sub ExitCalBumpTool(ByVal sender As Object, e As EventArgs)

        Dim pCalTool As CalDevice = DirectCast(sender, Renriren.Controls.ToolContainer).Tag
        pCalTool.Slide(False)

        ' Clearing ChannelDone and setting every channel state to Idle means the next run of any
        ' tool starts with no channel marked done.
        For i As Integer = 1 To 8
            MyBase.ChannelDone(i) = False
            pCalTool.SetChannelState(i, CalDevice.ChannelState.Idle)
        Next

    End Sub

    Private Sub colChan_ColorChanged(sender As Object, e As EventArgs) Handles colChan1.ColorChanged, _
        colChan2.ColorChanged, colChan3.ColorChanged, colChan4.ColorChanged, colChan5.ColorChanged, _
        colChan6.ColorChanged, colChan7.ColorChanged, colChan8.ColorChanged

        ' Relies on implicit conversion of sender. col.Index is used as a 1-based channel number
        ' here and in SetChannelControls.
        Dim col As ColourBox = sender
        AppSettings.ChartGasColour(col.Index) = col.ForeColor
        AppSettings.SaveColours()

        ' Reapplies the new colour to the name label, the colour box and both chart series.
        SetChannelControls(col.Index)
    End Sub

    ''' <summary>
    ''' Chart points arrive through Worker_RunWorkerCompleted and the window moves in
    ''' tmrScroll_Tick. This handler does nothing on tick.
    ''' </summary>
    Private Sub tmrChart_Tick(sender As Object, e As EventArgs) Handles tmrChart.Tick

    End Sub
End Class
