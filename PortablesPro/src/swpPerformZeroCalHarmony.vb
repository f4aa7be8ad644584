' Drives a service-wizard page that zeroes, gas-calibrates or high-range-calibrates the sensors of
' a Harmony device, with the job chosen by Mode before Init runs. Init builds per-channel helpers,
' result containers and labels. tmrUpdate then runs bgwUpdate, whose completion handler plots
' readings, feeds stability detectors, enables the action button after warm-up and, in Cal mode,
' steps each channel's CalHelper state machine. Button clicks and that state machine start
' background workers that send commands to the device and poll its process state, and their
' ProgressChanged and RunWorkerCompleted handlers update labels on the UI thread. Channel numbers
' are 1-based for labels and for SensorCals' Index but 0-based for arrays, and a separately zeroed
' CO2 channel is handled only after the main zero succeeds.
Imports Renriren.Controls
Imports Renriren.Device

Public Class swpPerformZeroCalHarmony
    Inherits Crowcon.Controls.ServiceWizardPage

    ''' <summary>
    ''' Each per-channel calibration worker holds this while it sends calibration commands and reads
    ''' characterisation back, so concurrent channel calibrations reach the device one at a time.
    ''' </summary>
    Private CalMutex As New Threading.Mutex
    Private SidebarItem As Crowcon.Controls.DeviceControl
    ''' <summary>
    ''' Divisor for the fourth channel's reading on RaeHarmony2 devices, read from the device by
    ''' bgwFactor; other device types get 1.
    ''' </summary>
    Private StoredFactor As Single
    Dim HighRangeChannel As Integer
    ''' <summary>
    ''' Last process state polled by bgwHighRange_DoWork; its completion handler reads it to choose
    ''' the failure text.
    ''' </summary>
    Dim HighRangeResult As Integer
    ''' <summary>
    ''' 1-based number of the channel zeroed separately by bgwZeroCO2, or -1 when every channel is
    ''' zeroed in the main pass.
    ''' </summary>
    Dim CO2Channel As Integer

    ''' <summary>
    ''' Set before Init; btnZeroCO2_Click later switches it to ZeroCO2.
    ''' </summary>
    Public Mode As ZeroCalMode = ZeroCalMode.Zero
    ''' <summary>
    ''' When set, CO2 and IRMFour channels qualify for the separate CO2 zero whatever their cal
    ''' type, and bgwZero uses the SetCO2Zero feature for such bays.
    ''' </summary>
    Public ForceCO2TrueZero As Boolean = False
    ''' <summary>
    ''' Warmup starts True and is cleared the first time the zero button is enabled; WarmCount
    ''' counts completed updates up to 5.
    ''' </summary>
    Dim Warmup As Boolean = True
    Dim WarmCount As Integer = 0
    Dim StableFirst As Boolean = True
    ''' <summary>
    ''' Set by a successful zero, CO2 zero or high-range run; once True, btnZero acts as a Next
    ''' button.
    ''' </summary>
    Dim SuccessContinue As Boolean = False

    ''' <summary>
    ''' Indexed by 0-based channel. Init gives CalDetails an entry for each channel calibrated now,
    ''' and ProcDetails one for each channel that is both visible and enabled.
    ''' </summary>
    Private CalDetails(4) As CalHelper
    Private ProcDetails(4) As ProcHelper

    ''' <summary>
    ''' Time window, as OLE automation dates, kept by tmrScroll_Tick; ResizeAxisExtents only looks
    ''' at points inside it.
    ''' </summary>
    Private Property xMin As Double
    Private Property xMax As Double

    ''' <summary>
    ''' Largest channel range, found in InitGraphs; it caps the Y axis and limits plotted readings
    ''' to MaxGas + 10.
    ''' </summary>
    Private MaxGas As Single

    ''' <summary>
    ''' Series idx + 8 is the flat trace drawn for 0-based channel idx while it calibrates, beside
    ''' live series idx.
    ''' </summary>
    Private ReadOnly Property CalibratingSeries(idx As Integer) As Windows.Forms.DataVisualization.Charting.Series
        Get
            Return chrtGas.Series(idx + 8)
        End Get
    End Property

    ''' <summary>
    ''' Maps 1-based channel numbers 1 to 5 onto the header labels, and any other number gives
    ''' Nothing. The next three properties do the same for the state, reading and ADC labels.
    ''' </summary>
    Private ReadOnly Property lblChanHdr(idx As Integer) As Crowcon.Controls.Label
        Get
            Select Case idx
                Case 1
                    Return lblChan1
                Case 2
                    Return lblChan2
                Case 3
                    Return lblChan3
                Case 4
                    Return lblChan4
                Case 5
                    Return lblChan5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property lblChanState(idx As Integer) As Crowcon.Controls.Label
        Get
            Select Case idx
                Case 1
                    Return lblState1
                Case 2
                    Return lblState2
                Case 3
                    Return lblState3
                Case 4
                    Return lblState4
                Case 5
                    Return lblState5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property lblGasReading(idx As Integer) As Crowcon.Controls.Label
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
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property lblADCReading(idx As Integer) As Crowcon.Controls.Label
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
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Only four sensor indicators exist, so bay index 5 or any other value gives Nothing.
    ''' </summary>
    Private ReadOnly Property prcSensor(idx As Integer) As Crowcon.Controls.Processing
        Get
            Select Case idx
                Case 1
                    Return prcSensor1
                Case 2
                    Return prcSensor2
                Case 3
                    Return prcSensor3
                Case 4
                    Return prcSensor4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Public Sub New(ByVal wzd As Crowcon.Controls.ServiceWizard)
        MyBase.New(wzd)

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Prepares the page for the current Mode. Per-mode setup fills helpers driven by SensorCals,
    ''' then a shared pass sets label visibility, colours and ProcHelpers before the timers and
    ''' workers start.
    ''' </summary>
    Public Overrides Sub Init()
        Dim isHighRangeCal As Boolean = Mode = ZeroCalMode.HighRangeCal

        Dim setCO2Zero As Boolean = False
        Dim igpDevice As Harmony = CType(ActiveDevice, Harmony)

        MyBase.Init()

        lblStable.Visible = False

        ' Reset so that warm-up is counted again each time the page opens.
        WarmCount = 0

        InitImage()

        ' Hides both segments of every indicator; ProcHelper later reveals only the segment of a
        ' channel being worked on.
        For i = 1 To 4 Step 1
            prcSensor(i).DontDraw(1) = True
            prcSensor(i).DontDraw(2) = True
            prcSensor(i).Dual = False
        Next

        Select Case Mode
            Case ZeroCalMode.Zero
                lblInfo.Text = LoadStr("SensorsMustBeZeroed")
                lblStable.Text = LoadStr("ZeroStableWarning")
                btnZero.Visible = True
                ' sensorcount counts channels that have a bay and zero details, to tell whether
                ' the CO2 channel is the only one.
                Dim sensorcount As Integer = 0
                CO2Channel = -1


                For c As Integer = 0 To ActiveDevice.ChannelCount - 1 Step 1
                    Dim channel As HarmonyChannel = igpDevice.HarmonyChannelPhysical(c)
                    If channel.Bay IsNot Nothing Then
                        If Wizard.Data.SensorCals(c) IsNot Nothing Then
                            sensorcount += 1
                        End If
                        ' A CO2 or IRMFour bay doing ideal cal (Type 1), or any such bay when
                        ' ForceCO2TrueZero is set, is kept for the separate CO2 zero. If several
                        ' bays qualify, the last one checked wins.
                        If (channel.HarmonyBay IsNot Nothing AndAlso channel.HarmonyBay.SensorType = Harmony.BAYTYPE.CO2_IR) = True Or channel.HarmonyBay.SensorType = Harmony.BAYTYPE.IRMFour Then
                            If Wizard.Data.SensorCals(c) IsNot Nothing Then
                                If (Wizard.Data.SensorCals(c).Type = 1) Or ForceCO2TrueZero Then
                                    CO2Channel = c + 1
                                    setCO2Zero = True
                                End If
                            End If
                        End If
                    End If
                Next

                ' When that CO2 channel is the only sensor to zero, no separate step is needed.
                ' With CO2Channel at -1, bgwZero zeroes it in the main pass and the CO2 buttons
                ' stay hidden.
                If sensorcount = 1 And setCO2Zero Then
                    CO2Channel = -1
                    setCO2Zero = False
                End If

            Case ZeroCalMode.Cal
                lblInfo.Text = LoadStr("SensorsMustBeCalibrated")
                btnZero.Visible = False
                For c As Integer = 0 To ActiveDevice.ChannelCount - 1 Step 1
                    ' Cleared so that no channel's graph starts frozen.
                    Calibrating(c) = False
                    If Wizard.Data.SensorCals(c) IsNot Nothing Then
                        If Wizard.Data.SensorCals(c).CalNow Then

                            ' Each channel calibrated now gets a fresh state machine and a fresh
                            ' result container.
                            CalDetails(c) = New CalHelper
                            Stability(c) = New Stability
                            Dim channel As HarmonyChannel
                            channel = igpDevice.HarmonyChannelPhysical(c)

                            Dim charac As Harmony.CharacterisationData = channel.Characterisation

                            Dim details As ServiceWizard.CalSensorDetails = Wizard.Data.SensorCals(c)

                            ' Counted down once per update tick while the channel is
                            ' WaitingForStable; calibration starts when it reaches 0.
                            CalDetails(c).Timeout = channel.BumpStabTime

                            ' Seeds the result record. PreCal, PostCal and Result are filled later
                            ' by bgwCal_DoWork or by the no-gas timeout in CalibrateChannel.
                            Wizard.Data.DataContainers(c) = New Crowcon.Controls.CalDataContainer
                            Wizard.Data.DataContainers(c).AlarmOne = channel.Alarm1Level
                            Wizard.Data.DataContainers(c).AlarmTwo = channel.Alarm2Level
                            Wizard.Data.DataContainers(c).CalLevel = Wizard.Data.SensorCals(c).Level
                            Wizard.Data.DataContainers(c).GasName = channel.Name
                            Wizard.Data.DataContainers(c).GasUnit = LoadStr("Unit" & channel.DisplayUnits.ToString)
                            Wizard.Data.DataContainers(c).Range = channel.Range
                            Wizard.Data.DataContainers(c).IsCrossCal = False
                            Wizard.Data.DataContainers(c).CrossCalGas = ""
                            Wizard.Data.DataContainers(c).CrossCalLevel = 0
                            ' On RaeHarmony2, CrossCalLevel carries the channel's PID correction
                            ' factor instead of 0.
                            If ActiveDevice.Type = DeviceType.RaeHarmony2 Then
                                Wizard.Data.DataContainers(c).CrossCalLevel = channel.PIDCorrectionFactor
                            End If

                            ' Works out the raw ADC count that counts as gas arriving, using the
                            ' gain and the ZeroADC recorded by the zero step. For rising alarms it
                            ' takes 15% of the cal level. Example: level 50, ideal gain 2 and
                            ' ZeroADC 1000 give 7.5 / 2 + 1000 = 1003.75 for a non-infrared bay,
                            ' and 7.5 / 2 * 1000 + 1000 = 4750 for an infrared one.
                            Dim final As Single = details.Level
                            ' Falling-edge channels use a quarter of the fall from 20.9. Example:
                            ' level 15 and ZeroADC 2090 give 20.9 - 5.9 * 0.25 = 19.425, then
                            ' 19.425 * 2090 / 20.9 = 1942.5 counts.
                            If channel.Alarm1Type = Harmony.AlarmType.FallingEdge Then
                                final = CSng(20.9 - (20.9 - final) * 0.25)
                                final = CSng(final * (details.ZeroADC / 20.9))
                            Else
                                final = CSng(final * 0.15)
                                Select Case details.Type
                                    Case 1 'ideal cal
                                        Dim idealgain As Single = charac.IdealGain
                                        ' Infrared bays scale the gain result by ZeroADC before
                                        ' adding ZeroADC, while other bays only add it.
                                        Select Case channel.HarmonyBay.SensorType
                                            Case Harmony.BAYTYPE.IR_Industrial, Harmony.BAYTYPE.IR_Commercial, Harmony.BAYTYPE.IRMFour, Harmony.BAYTYPE.CO2_IR
                                                final /= idealgain
                                                final *= details.ZeroADC
                                                final += details.ZeroADC
                                            Case Else
                                                final /= idealgain
                                                final += details.ZeroADC
                                        End Select
                                    Case 0 'user cal
                                        Dim usergain As Single = charac.UserGain

                                        Select Case channel.HarmonyBay.SensorType
                                            Case Harmony.BAYTYPE.IR_Industrial, Harmony.BAYTYPE.IR_Commercial, Harmony.BAYTYPE.CO2_IR, Harmony.BAYTYPE.IRMFour
                                                final /= usergain
                                                final *= details.ZeroADC
                                                final += details.ZeroADC
                                            Case Else
                                                final /= usergain
                                                final += details.ZeroADC
                                        End Select
                                End Select
                            End If
                            ' A zero gain makes final infinite, and the threshold then keeps its
                            ' previous value.
                            If Not Single.IsInfinity(final) Then
                                details.ADCThreshold = final
                            End If
                        End If
                    End If
                Next
            Case ZeroCalMode.HighRangeCal
                lblInfo.Text = LoadStr("IRHighRangeCalMustBePerformed")
                btnZero.Text = LoadStr("Calibrate")
                ' Starts arming the high-range cal on the device; its completion handler enables
                ' btnZero only if the device reports the ready state.
                bgwHighRangeInit.RunWorkerAsync()
                For c As Integer = 0 To ActiveDevice.ChannelCount - 1 Step 1
                    Calibrating(c) = False
                Next
        End Select

        ' High-range layout: only channels whose bay sensor type is 10 and that are flagged CalNow
        ' are coloured and given a ProcHelper, which always uses a single segment.
        If isHighRangeCal Then
            For c As Integer = 0 To ActiveDevice.ChannelCount - 1 Step 1
                Dim channel As HarmonyChannel = igpDevice.HarmonyChannelPhysical(c)
                ' Each If evaluates its middle argument only while isVisible is still True, so
                ' these steps never dereference a missing channel or bay.
                Dim isVisible As Boolean = channel IsNot Nothing AndAlso channel.SensorID <> 0
                isVisible = If(isVisible,
                    channel.Bay IsNot Nothing, False)
                isVisible = If(isVisible,
                    channel.HarmonyBay.SensorType <> Harmony.BAYTYPE.NONE, False)
                ' Flam for standard and infrared only
                Dim isEnabled As Boolean =  (Wizard.Data.SensorCals(c) IsNot Nothing) AndAlso
                                            Wizard.Data.SensorCals(c).CalNow AndAlso
                                            channel.HarmonyBay.SensorType = 10
                lblChanHdr(c + 1).Visible = isVisible
                lblGasReading(c + 1).Visible = isVisible
                lblADCReading(c + 1).Visible = isVisible
                lblChanState(c + 1).Visible = isVisible
                lblChanHdr(c + 1).Text = c + 1 & ": " & If(channel?.Name, "")
                lblChanHdr(c + 1).ForeColor = If(isEnabled, AppSettings.ChartGasColour(c), ActiveColourTheme.Disabled)
                lblGasReading(c + 1).ForeColor = If(isEnabled, AppSettings.ChartGasColour(c), ActiveColourTheme.Disabled)
                lblADCReading(c + 1).ForeColor = If(isEnabled, AppSettings.ChartGasColour(c), ActiveColourTheme.Disabled)
                lblChanState(c + 1).ForeColor = If(isEnabled, ActiveColourTheme.ForeGround, ActiveColourTheme.Disabled)
                ' ResizeAxisExtents skips transparent series, so disabled channels don't stretch
                ' the Y axis.
                chrtGas.Series(c + 8).Color = If(isEnabled, AppSettings.ChartGasColour(c), Color.Transparent)
                chrtGas.Series(c).Color = If(isEnabled, AppSettings.ChartGasColour(c), Color.Transparent)
                If (isVisible And isEnabled) Then
                    ProcDetails(c) = New ProcHelper
                    Dim Bay As HarmonyBay = CType(channel.Bay, HarmonyBay)
                    ProcDetails(c).Proc = prcSensor(Bay.Index)
                    ProcDetails(c).Dual = False
                    ProcDetails(c).SetProcDontDraw(True)
                End If
            Next
        Else
            ' Zero and Cal layout, where isEnabled marks channels whose details are flagged
            ' CalNow.
            For c As Integer = 0 To ActiveDevice.ChannelCount - 1 Step 1
                Dim channel As HarmonyChannel = igpDevice.HarmonyChannelPhysical(c)
                Dim isVisible As Boolean = channel IsNot Nothing AndAlso channel.SensorID <> 0
                isVisible = If(isVisible,
                    channel.Bay IsNot Nothing, False)
                isVisible = If(isVisible,
                    channel.HarmonyBay.SensorType <> Harmony.BAYTYPE.NONE, False)
                Dim isEnabled As Boolean = (Wizard.Data.SensorCals(c) IsNot Nothing) AndAlso
                                            Wizard.Data.SensorCals(c).CalNow
                lblChanHdr(c + 1).Visible = isVisible
                lblGasReading(c + 1).Visible = isVisible
                lblADCReading(c + 1).Visible = isVisible
                lblChanState(c + 1).Visible = isVisible
                If isVisible Then
                    ' FlamMethane bays are headed FLAM instead of showing the channel name.
                    If channel.HarmonyBay.SensorType = Harmony.BAYTYPE.FlamMethane Then
                        lblChanHdr(c + 1).Text = "FLAM"
                    Else
                        lblChanHdr(c + 1).Text = channel.Name
                    End If
                End If
                lblChanHdr(c + 1).ForeColor = If(isEnabled, AppSettings.ChartGasColour(c), ActiveColourTheme.Disabled)
                lblGasReading(c + 1).ForeColor = If(isEnabled, AppSettings.ChartGasColour(c), ActiveColourTheme.Disabled)
                lblADCReading(c + 1).ForeColor = If(isEnabled, AppSettings.ChartGasColour(c), ActiveColourTheme.Disabled)
                lblChanState(c + 1).ForeColor = If(isEnabled, ActiveColourTheme.ForeGround, ActiveColourTheme.Disabled)
                chrtGas.Series(c + 8).Color = If(isEnabled, AppSettings.ChartGasColour(c), Color.Transparent)
                chrtGas.Series(c).Color = If(isEnabled, AppSettings.ChartGasColour(c), Color.Transparent)
                ' Channels that are shown but have no cal details at all get a container of -9999
                ' values and Result -1, marking them as not calibrated in this session.
                If (isVisible And Not isEnabled) AndAlso (Wizard.Data.SensorCals(c) Is Nothing) Then
                    Wizard.Data.DataContainers(c) = New Crowcon.Controls.CalDataContainer
                    Wizard.Data.DataContainers(c).AlarmOne = channel.Alarm1Level
                    Wizard.Data.DataContainers(c).AlarmTwo = channel.Alarm2Level
                    Wizard.Data.DataContainers(c).CalLevel = -9999
                    Wizard.Data.DataContainers(c).GasName = channel.Name
                    Wizard.Data.DataContainers(c).GasUnit = LoadStr("Unit" & channel.DisplayUnits.ToString)
                    Wizard.Data.DataContainers(c).Range = channel.Range
                    Wizard.Data.DataContainers(c).IsCrossCal = False
                    Wizard.Data.DataContainers(c).CrossCalGas = ""

                    Wizard.Data.DataContainers(c).CrossCalLevel = 0
                    Wizard.Data.DataContainers(c).PreCal = -9999
                    Wizard.Data.DataContainers(c).PostCal = -9999
                    Wizard.Data.DataContainers(c).CalDue = Crowcon.Device.AppGlobals.CalcDate(channel.CalDueDate)
                    Wizard.Data.DataContainers(c).Result = -1
                    If ActiveDevice.Type = DeviceType.RaeHarmony2 Then
                        Wizard.Data.DataContainers(c).CrossCalLevel = channel.PIDCorrectionFactor
                    End If
                End If

                If (isVisible And isEnabled) Then
                    ProcDetails(c) = New ProcHelper
                    Dim Bay As HarmonyBay = CType(channel.Bay, HarmonyBay)
                    ProcDetails(c).Proc = prcSensor(Bay.Index)
                    ' A channel that is its bay's B channel drives the indicator's second segment;
                    ' ProcHelper.Dual pushes this onto the control.
                    ProcDetails(c).Dual = (channel.Index = Bay.ChannelBID)
                    ProcDetails(c).SetProcDontDraw(True)
                End If
            Next
        End If



        ' The CO2 buttons appear only when a separate CO2 zero is pending, and they stay disabled
        ' until the main zero succeeds.
        btnZeroCO2.Enabled = False
        btnNext.Enabled = False
        btnZeroCO2.Visible = setCO2Zero
        btnNext.Visible = setCO2Zero
        ' A value of 0 makes the next update send the pellistor-saver command straight away.
        PellSaverCounter = 0

        'Graphs
        InitGraphs()

        tmrUpdate.Start()

        tmrScroll.Start()

        ' Mute acts on the sidebar's active device control when there is one, and otherwise on a
        ' new control for this device.
        SidebarItem = Crowcon.Controls.AppGlobals.Sidebar.ActiveControl

        If SidebarItem Is Nothing Then
            SidebarItem = New Crowcon.Controls.DeviceControl(ActiveDevice)
        End If

        UpdateMute()

        ' The action button stays locked until bgwUpdate_RunWorkerCompleted sees warm-up finish.
        ' bgwFactor(True) also reads StoredFactor from the device.
        btnZero.Text = LoadStr("WarmingUp")
        btnZero.Enabled = False
        bgwFactor.RunWorkerAsync(True)
    End Sub

    ''' <summary>
    ''' Picks the device artwork, with an alternate image for one licensed company type, and places
    ''' the four sensor indicators over its bays. Other device types keep the designer layout.
    ''' </summary>
    Private Sub InitImage()
        Select Case ActiveDevice.Type
            Case DeviceType.GasPro
                If LicenseManager.Company = Crowcon.Controls.LicenseManager.CompanyType.Cynorel Then
                    pnlDevice.BackgroundImage = My.Resources.gaspro_bays4_cynorel
                Else
                    pnlDevice.BackgroundImage = My.Resources.gaspro_bays4
                End If

                prcSensor1.Location = New Point(83, 80)
                prcSensor2.Location = New Point(83, 116)
                prcSensor3.Location = New Point(122, 116)
                prcSensor4.Location = New Point(122, 80)

            Case DeviceType.RaeHarmony2
                If LicenseManager.Company = Crowcon.Controls.LicenseManager.CompanyType.Cynorel Then
                    pnlDevice.BackgroundImage = My.Resources.T4_bays_borderless_cynorel
                Else
                    pnlDevice.BackgroundImage = My.Resources.T4_bays_borderless
                End If

                prcSensor1.Location = New Point(85, 24)
                prcSensor2.Location = New Point(122, 24)
                prcSensor3.Location = New Point(85, 57)
                prcSensor4.Location = New Point(122, 57)
        End Select
    End Sub


    ''' <summary>
    ''' Applies theme colours to the chart, finds MaxGas and seeds every series before the first
    ''' axis fit.
    ''' </summary>
    Private Sub InitGraphs()
        Dim foreGround As Color = ActiveColourTheme.ForeGround
        Dim border As Color = ActiveColourTheme.Border
        Dim back As Color = If(ActiveColourTheme.IsDark, Color.Black, Color.White)

        chrtGas.Series(0).LabelForeColor = foreGround
        chrtGas.ChartAreas(0).BackColor = back
        For Each ax In chrtGas.ChartAreas(0).Axes
            ax.LineColor = foreGround
            ax.TitleForeColor = foreGround
            ax.LabelStyle.ForeColor = foreGround
            ax.MajorGrid.LineColor = border
            ax.MinorGrid.LineColor = Color.FromArgb(100, border)
            ax.MajorTickMark.LineColor = border
        Next

        MaxGas = 0
        ' Range is indexed here from 1 to ChannelCount.
        For i As Integer = 1 To ActiveDevice.ChannelCount Step 1
            If ActiveDevice.Range(i) > MaxGas Then
                MaxGas = ActiveDevice.Range(i)
            End If
        Next

        ' The forced fit gives the default axis before any reading arrives.
        AddEmptyPoints()
        ResizeAxisExtents(True)
    End Sub

    ''' <summary>
    ''' Fits the Y axes to the visible points in the current time window. It starts from -5..10,
    ''' caps max at MaxGas and min at -10, then rounds max up to the next multiple of 10 and min
    ''' down past a multiple of 5. The axes change only when a point was found or force is set.
    ''' </summary>
    Private Sub ResizeAxisExtents(Optional force As Boolean = False)
        Dim isReset As Boolean = False
        Dim min As Double = -5
        Dim max As Double = 10
        For Each series In chrtGas.Series
            If series.Color = Color.Transparent Then Continue For
            Dim pts = series.Points
            For Each point In pts
                If point.XValue >= xMin AndAlso point.XValue <= xMax AndAlso
                Not point.IsEmpty Then
                    isReset = True
                    If point.YValues(0) > max Then max = point.YValues(0)
                    If point.YValues(0) < min Then min = point.YValues(0)
                End If
            Next
        Next

        If min = &HFFFF Then min = 0
        If max = 0 Then max = 0
        If max > MaxGas Then max = MaxGas
        If min < -10 Then min = -10
        ' VB Mod keeps the dividend's sign. Example: a max of 37 gives 37 + 3 = 40, while a max of
        ' 40 gives 40 + 10 = 50, so there is always headroom.
        Dim diff As Double = max Mod 10

        max += (10 - diff)

        ' Example: a min of -7 gives -7 Mod 5 = -2 and then -7 - 3 = -10. The default -5 gives -5
        ' - 5 = -10, and a min of -10 gives -15.
        Dim min1 = min Mod 5
        min -= (5 + min1)

        If isReset Or force Then
            ' Exceptions from the chart are written to the console instead of escaping.
            Try
                chrtGas.ChartAreas(0).AxisY.Maximum = max
                chrtGas.ChartAreas(0).AxisY.Minimum = min
                chrtGas.ChartAreas(0).AxisY2.Maximum = max
                chrtGas.ChartAreas(0).AxisY2.Minimum = min
            Catch e As Exception
                Console.WriteLine(e.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Puts one empty point, stamped now, into each of series 0 to 16, so Points.Last() in
    ''' bgwUpdate and CalibrateChannel always has a point to read.
    ''' </summary>
    Private Sub AddEmptyPoints()
        For i As Integer = 0 To 16 Step 1
            Dim pt = New DataVisualization.Charting.DataPoint()
            pt.IsEmpty = True
            pt.SetValueXY(Now.ToOADate, 0)
            chrtGas.Series(i).Points.Add(pt)
        Next
    End Sub

    ''' <summary>
    ''' Stops polling and, if the worker is idle, runs bgwFactor with False, which writes to the
    ''' device without reading StoredFactor.
    ''' </summary>
    Public Overrides Sub Deinit()
        tmrUpdate.Stop()
        tmrScroll.Stop()
        If Not bgwFactor.IsBusy Then
            bgwFactor.RunWorkerAsync(False)
        End If

    End Sub

    ''' <summary>
    ''' Each tick starts one device poll, and ticks that arrive while the previous poll is still
    ''' busy are dropped.
    ''' </summary>
    Private Sub tmrUpdate_Tick(sender As Object, e As EventArgs) Handles tmrUpdate.Tick
        If ActiveDevice Is Nothing Then
            Deinit()
            Exit Sub

        End If

        If Not bgwUpdate.IsBusy Then
            bgwUpdate.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' First stays False for the rest of the page's life after the first completed update.
    ''' PreviousReading holds each channel's smoothed raw value, Stability holds its change
    ''' detector, and Calibrating freezes a channel's live trace.
    ''' </summary>
    Private First As Boolean = True
    Private PreviousReading() As Single = New Single(4) {}
    Private Stability(4) As Stability
    Private Calibrating(4) As Boolean

    ''' <summary>
    ''' Counts update cycles so that the pellistor-saver command is re-sent periodically.
    ''' </summary>
    Private PellSaverCounter As Integer = 0

    ''' <summary>
    ''' Runs on a worker thread and refreshes the device's main output, so the completion handler
    ''' can read the Operational values.
    ''' </summary>
    Private Sub bgwUpdate_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwUpdate.DoWork
        If ActiveDevice Is Nothing Then
            Deinit()
            Exit Sub
        End If


        ' The command is sent when the counter is 0. The counter then runs from 1 to 61 and
        ' resets, so the command goes out once every 61 cycles.
        If PellSaverCounter = 0 Then
            ActiveDevice.SetProcessState(FeatureType.SetPellistorSaverMode, 1, 0)
        End If

        PellSaverCounter += 1

        If PellSaverCounter > 60 Then
            PellSaverCounter = 0
        End If

        ActiveDevice.GetMainOutput()

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after each poll. It plots each channel, feeds the stability detectors,
    ''' handles warm-up and, in Cal mode, advances calibration.
    ''' </summary>
    Private Sub bgwUpdate_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwUpdate.RunWorkerCompleted

        If ActiveDevice Is Nothing Then
            Return
        End If

        Dim dvc As Harmony = CType(ActiveDevice, Harmony)
        Dim tm As Double = Now.ToOADate

        For c As Integer = 1 To ActiveDevice.ChannelCount Step 1
            Dim chan As HarmonyChannel = dvc.HarmonyChannelPhysical(c - 1)
            If chan IsNot Nothing Then

                Dim idx As Integer = chan.Index
                ' While a channel calibrates, its calibrating series repeats its last value and
                ' the live series gets an empty point. The trace therefore shows a flat segment
                ' instead of readings.
                If Calibrating(c - 1) Then
                    If CalibratingSeries(c - 1).Points.Count = 0 Then
                        CalibratingSeries(c - 1).Points.AddXY(tm, chrtGas.Series(c - 1).Points.Last().YValues.First)
                    Else
                        CalibratingSeries(c - 1).Points.AddXY(tm, CalibratingSeries(c - 1).Points.Last().YValues.First)
                    End If
                    Dim pt = New DataVisualization.Charting.DataPoint()
                    pt.IsEmpty = True
                    pt.SetValueXY(Now.ToOADate, 0)
                    chrtGas.Series(c - 1).Points.Add(pt)
                Else
                    Dim reading = ActiveDevice.Operational.Value(idx)

                    If ActiveDevice.Type = DeviceType.RaeHarmony2 And c = 4 Then 'fudge since flam returns display value

                        ' When StoredFactor is 0, the reading is left undivided.
                        If StoredFactor <> 0 Then
                            reading /= StoredFactor
                        End If

                    End If

                    Dim rangeName As Object = ""

                    Dim Gp As GasPro = TryCast(ActiveDevice, GasPro)
                    ' GasPro devices whose channel has a nonzero LEL crossover show the dual-range
                    ' unit name; all others show the channel's own unit.
                    If Gp IsNot Nothing AndAlso chan IsNot Nothing AndAlso chan.Characterisation.IRLinearisation.LELCrossoverThreshold <> 0 Then

                        rangeName = LoadStr(Gp.HarmonyOperational.DualRangeUnits)

                    Else
                        rangeName = LoadStr(ActiveDevice.Unit(idx))
                    End If

                    lblGasReading(c).Text = (reading.ToString("F") & " ") + rangeName
                    lblADCReading(c).Text = ActiveDevice.Operational.RawGas(idx).ToString
                    ' Readings outside -10..MaxGas+10 are clamped before plotting and the line
                    ' turns dotted. For example, with MaxGas 100 a reading of 250 plots at 110.
                    If reading > MaxGas + 10 Then
                        reading = MaxGas + 10
                        chrtGas.Series(c - 1).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
                    ElseIf reading < -10 Then
                        reading = -10
                        chrtGas.Series(c - 1).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
                    Else
                        chrtGas.Series(c - 1).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
                    End If

                    chrtGas.Series(c - 1).Points.AddXY(tm, reading)

                    Dim currentraw = ActiveDevice.Operational.RawGas(idx)
                    Dim newreading As Single
                    Dim diff As Single
                    ' On the first update, each channel is seeded with its raw value and a fresh
                    ' Stability, with ±100 limits for infrared bays and ±20 otherwise. This
                    ' replaces any Stability made in Init.
                    If First Then
                        PreviousReading(c - 1) = currentraw
                        Dim bay = chan.HarmonyBay
                        If bay IsNot Nothing Then
                            Select Case bay.SensorType
                                Case Harmony.BAYTYPE.IR_Industrial, Harmony.BAYTYPE.IR_Commercial, Harmony.BAYTYPE.CO2_IR, Harmony.BAYTYPE.IRMFour
                                    Stability(c - 1) = New Stability With {.ThresholdPercent = 10, .MinValue = -100, .MaxValue = 100}
                                Case Else
                                    Stability(c - 1) = New Stability With {.ThresholdPercent = 10, .MinValue = -20, .MaxValue = 20}
                            End Select
                        Else
                            Stability(c - 1) = New Stability With {.ThresholdPercent = 10, .MinValue = -20, .MaxValue = 20}
                        End If
                    End If

                    ' Exponential smoothing of raw counts: a previous value of 1000 and a raw
                    ' value of 1010 give 1003, so Stability sees a change of 3.
                    newreading = PreviousReading(c - 1) * 0.7 + currentraw * 0.3
                    diff = newreading - PreviousReading(c - 1)

                    Stability(c - 1).Value = diff
                    PreviousReading(c - 1) = newreading
                End If
            End If
        Next

        First = False

        Select Case ActiveDevice.Type
            Case DeviceType.GasPro, DeviceType.RaeHarmony2
                ' The check runs before WarmCount rises, so the button is enabled on the sixth
                ' completed update at the earliest, and only once all channels report warmed.
                If Warmup And CType(ActiveDevice, Harmony).HarmonyOperational.AllChannelsWarmed And WarmCount >= 5 Then
                    btnZero.Text = LoadStr(If(Mode = ZeroCalMode.HighRangeCal, "Calibrate", "Zero"))
                    btnZero.Enabled = True
                    Warmup = False
                End If
                If WarmCount < 5 Then
                    WarmCount += 1
                End If
        End Select

        ResizeAxisExtents()

        ' The cal state machine advances once per completed update, so its counters are measured
        ' in update ticks.
        If Mode = ZeroCalMode.Cal Then
            CalibrateProgress()
        End If

    End Sub

    ''' <summary>
    ''' Steps every channel's state machine; CalibrateChannel ignores channels that have no helper
    ''' or no details.
    ''' </summary>
    Private Sub CalibrateProgress()
        For c As Integer = 0 To ActiveDevice.ChannelCount - 1 Step 1
            CalibrateChannel(c)
        Next
    End Sub

    ''' <summary>
    ''' State machine for one 0-based channel. It waits for gas, then waits out the stabilisation
    ''' count-down, then performs the cal through a worker, then completes.
    ''' </summary>
    Private Sub CalibrateChannel(idx As Integer)
        Dim lbl As Crowcon.Controls.Label = lblChanState(idx + 1)
        ' calDet is a late-bound Object, so its members are resolved at run time.
        Dim calDet As Object = CalDetails(idx)
        Dim details As ServiceWizard.CalSensorDetails = Wizard.Data.SensorCals(idx)
        If calDet IsNot Nothing AndAlso details IsNot Nothing Then
            If details.CalNow Then
                Select Case calDet.CalState
                    Case CalHelper.State.WaitingForGas
                        lbl.Text = LoadStr("Pending")

                        ' Gas on this channel moves it on at once, and the recursive call handles
                        ' the new state in the same tick. Every helper then gets 30 more ticks to
                        ' see gas.
                        If IsGasPresent(idx, details) Then
                            calDet.CalState = CalHelper.State.WaitingForStable
                            CalibrateChannel(idx)
                            For Each v In CalDetails
                                If v IsNot Nothing Then
                                    v.PendingTimeout = 30
                                End If
                            Next
                        Else
                            ' PendingTimeout starts at -1 and is decremented only while positive,
                            ' so no channel can time out until some channel has seen gas. After
                            ' that, a channel without gas ends after 30 ticks with a no-gas
                            ' result.
                            If calDet.PendingTimeout > 0 Then
                                calDet.PendingTimeout -= 1
                            End If
                            If calDet.PendingTimeout = 0 Then
                                calDet.CalState = CalHelper.State.Complete
                                Dim res As Harmony.CAL_RESULT = Harmony.CAL_RESULT.CAL_RESULT_NO_GAS_PRESENT
                                details.CalResult = res
                                Wizard.Data.DataContainers(idx).Result = res
                                Wizard.Data.DataContainers(idx).PreCal = -9999
                                Wizard.Data.DataContainers(idx).PostCal = -9999
                                Dim reason As String = LoadEStr(res)
                                Dim col As Color = ActiveColourTheme.ErrorText
                                lblChanState(idx + 1).Text = reason
                                lblChanState(idx + 1).ForeColor = col
                                ProcDetails(idx).SetProcDontDraw(False)
                                ProcDetails(idx).SetProcColour(ActiveColourTheme.ErrorText)
                                ChannelComplete(idx)
                            End If
                        End If

                    Case CalHelper.State.WaitingForStable
                        ' UI messages are pumped on both sides of locking the home button.
                        Application.DoEvents()
                        LockHomeButton(True)
                        Application.DoEvents()
                        Dim stable As Boolean = False
                        ' A user cal whose StabCount is 10 skips the wait.
                        If calDet.StabCount = 10 And details.Type = 0 Then
                            stable = True
                        Else
                            ' Otherwise Timeout counts ticks. Starting at 3, it shows Stabilising
                            ' at 3, 2 and 1 and starts the cal on the fourth tick, when it reads
                            ' 0. Below 0 nothing happens.
                            Select Case calDet.Timeout
                                Case Is > 0
                                    lbl.Text = LoadStr("Stabilising") & " "
                                    ProcDetails(idx).SetProcDontDraw(False)

                                Case 0
                                    stable = True
                                Case Is < 0
                                    'Fail
                            End Select
                        End If
                        calDet.Timeout -= 1

                        If stable Then
                            calDet.CalState = CalHelper.State.Performing


                            lbl.Text = LoadStr("Calibrating")


                            ' Each channel gets its own BackgroundWorker, so several channels may
                            ' calibrate at once; CalMutex serialises their device commands.
                            Dim cal As New System.ComponentModel.BackgroundWorker
                            AddHandler cal.DoWork, AddressOf bgwCal_DoWork
                            AddHandler cal.RunWorkerCompleted, AddressOf bgwCal_RunWorkerCompleted
                            cal.RunWorkerAsync(idx)

                            ' Freezing the live trace and adding the first calibrating point at
                            ' its last value makes the flat segment start where the reading left
                            ' off.
                            Calibrating(idx) = True
                            Dim newval = chrtGas.Series(idx).Points.Last.YValues.First
                            CalibratingSeries(idx).Points.AddXY(Now.ToOADate, newval)

                        End If
                    Case CalHelper.State.Performing

                    Case CalHelper.State.Complete
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gas counts as present when the raw reading moves away from ZeroADC by more than the distance
    ''' between ZeroADC and the ADCThreshold set in Init. Example: ZeroADC 1000 and threshold
    ''' 1003.75 give 3.75, so a raw 1005 is gas and 1003 is not. The test works on either side of
    ''' zero.
    ''' </summary>
    Private Function IsGasPresent(idx As Integer, details As ServiceWizard.CalSensorDetails) As Boolean
        Dim igpDevice As Harmony = CType(ActiveDevice, Harmony)
        Dim channel As HarmonyChannel
        ' RaeHarmony2 uses the physical channel mapping, while other devices index Channels
        ' directly.
        If ActiveDevice.Type = DeviceType.RaeHarmony2 Then
            channel = igpDevice.HarmonyChannelPhysical(idx)
        Else
            channel = CType(CType(ActiveDevice, Portable).Channels(idx), HarmonyChannel)
        End If
        Dim reading As Short = ActiveDevice.Operational.RawGas(channel.Index)
        Dim threshold As Object = Math.Abs(details.ZeroADC - details.ADCThreshold)
        Return Math.Abs(reading - details.ZeroADC) > threshold
    End Function

    ''' <summary>
    ''' btnZero has several roles: it acts as Next in Cal mode or after success, starts the cal in
    ''' HighRangeCal, and otherwise starts the zero.
    ''' </summary>
    Private Sub btnZero_Click(sender As Object, e As EventArgs) Handles btnZero.Click
        lblStable.Visible = False
        If Mode = ZeroCalMode.Cal Then
            LockHomeButton(False)
            ' Gas that is still applied only raises a warning, and the wizard moves on either way.
            If CheckGasApplied() Then
                CrowconMessageBox(LoadStr("GasStillApplied"))
            End If
            OnNextPage()
            Exit Sub
        End If

        If SuccessContinue Then
            LockHomeButton(False)
            If CheckGasApplied() Then
                CrowconMessageBox(LoadStr("GasStillApplied"))
            End If
            OnNextPage()
            Exit Sub
        End If

        If Mode = ZeroCalMode.HighRangeCal Then
            btnZero.Enabled = False
            LockHomeButton(True)
            bgwHighRange.RunWorkerAsync()
            Exit Sub
        End If

        ' Every channel with details, except the separate CO2 channel, is shown as Pending and has
        ' its indicator segment drawn.
        For i As Integer = 0 To ActiveDevice.ChannelCount - 1 Step 1
            If i + 1 <> CO2Channel Then
                If Wizard.Data.SensorCals(i) IsNot Nothing Then
                    lblChanState(i + 1).Text = LoadStr("Pending")
                    ProcDetails(i).SetProcDontDraw(False)
                End If
            End If
        Next

        ' The IsBusy check stops a second click from restarting a zero that is already running.
        If Not bgwZero.IsBusy Then
            btnZero.Enabled = False
            LockHomeButton(True)
            bgwZero.RunWorkerAsync()
        End If
    End Sub


    ''' <summary>
    ''' True only when every channel with cal details has a stable Stability detector.
    ''' </summary>
    Private Function IsStable() As Boolean
        Dim stable As Boolean = True
        For i As Integer = 1 To ActiveDevice.ChannelCount Step 1
            If (Wizard.Data.SensorCals(i - 1) IsNot Nothing AndAlso Not Stability(i - 1).IsStable) Then
                stable = False
            End If
        Next
        Return stable
    End Function

    ''' <summary>
    ''' Zeroes each channel with details, except CO2Channel, one at a time on a worker thread.
    ''' e.Result becomes True only if the loop finishes, because any refused command returns early
    ''' and leaves it False.
    ''' </summary>
    Private Sub bgwZero_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwZero.DoWork
        e.Result = False
        Dim hpDevice As Harmony = CType(ActiveDevice, Harmony)
        For Each details As ServiceWizard.CalSensorDetails In Wizard.Data.SensorCals
            If details IsNot Nothing Then
                Dim channel As HarmonyChannel
                ' RaeHarmony2 devices that aren't clandestine use the physical mapping, and all
                ' others index Channels. details.Index is 1-based.
                If hpDevice.Type = DeviceType.RaeHarmony2 And Not hpDevice.IsClandestine Then
                    channel = hpDevice.HarmonyChannelPhysical(details.Index - 1)
                Else
                    channel = CType(CType(ActiveDevice, Portable).Channels(details.Index - 1), HarmonyChannel)
                End If
                If details.Index <> CO2Channel Then

                    Dim index = details.Index
                    ' On clandestine devices, channel 1 is shown in label 4, so progress reports
                    ' are remapped.
                    If hpDevice.IsClandestine Then
                        index = If(index = 1, 4, index)
                    End If

                    ' The progress value carries the 1-based label number, and a user state of -1
                    ' marks that zeroing has started.
                    bgwZero.ReportProgress(index, -1)

                    Dim feature As FeatureType
                    If details.Type = ServiceWizard.CalType.IdealCal Then
                        feature = FeatureType.SetIdealZero
                    Else
                        feature = FeatureType.SetAutoZero
                    End If

                    ' Bay?.SensorType gives Nothing when there is no bay, and the nullable result
                    ' then counts as False in the If below.
                    Dim forceCO2 As Boolean? = (channel.HarmonyBay?.SensorType = Harmony.BAYTYPE.CO2_IR OrElse
                                                    channel.HarmonyBay?.SensorType = Harmony.BAYTYPE.IRMFour)

                    forceCO2 = If(ForceCO2TrueZero, forceCO2, False)

                    If forceCO2 Then
                        feature = FeatureType.SetCO2Zero
                    End If

                    ' LFA bays need LF02SetZeroPoint to succeed before the zero command is sent.
                    If (channel.HarmonyBay?.SensorType = Harmony.BAYTYPE.LFA) AndAlso
                        Not channel.LF02SetZeroPoint(1) Then
                        Return
                    End If

                    If Not ActiveDevice.SetProcessState(feature, 1, channel.Index) Then
                        Return
                    End If

                    ' Polls every 500 ms while the device reports 1, which the loop takes as still
                    ' in progress; the final value is the zero result.
                    Do

                        details.ZeroResult = ActiveDevice.GetProcessState(feature, channel.Index)
                        Threading.Thread.Sleep(500)

                    Loop While details.ZeroResult = 1
                    ' Characterisation is re-read and the raw count is stored as ZeroADC, which
                    ' Cal mode later uses to set gas thresholds.
                    channel.Characterisation.ReadCalibrationData()

                    details.ZeroADC = ActiveDevice.Operational.RawGas(channel.Index)

                    bgwZero.ReportProgress(index, details.ZeroResult)
                End If
            End If
        Next

        e.Result = True
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. A user state of -1 shows Zeroing; any other value is a result code,
    ''' and 0 and 9 are shown as success.
    ''' </summary>
    Private Sub bgwZero_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwZero.ProgressChanged
        If e.UserState = -1 Then
            lblChanState(e.ProgressPercentage).Text = LoadStr("Zeroing")
            lblChanState(e.ProgressPercentage).ForeColor = ActiveColourTheme.ForeGround
        Else
            Dim calResult As Harmony.CAL_RESULT = e.UserState
            Dim success As Boolean = (calResult = 0 Or calResult = 9)
            Dim reason As String = LoadEStr(calResult)
            Dim col As Color = If(success, Color.ForestGreen, ActiveColourTheme.ErrorText)
            lblChanState(e.ProgressPercentage).Text = reason
            lblChanState(e.ProgressPercentage).ForeColor = col
            ' ProcDetails entries can be Nothing, so the indicator is coloured only where a helper
            ' exists.
            If ProcDetails IsNot Nothing AndAlso
            ProcDetails(e.ProgressPercentage - 1) IsNot Nothing Then
                ProcDetails(e.ProgressPercentage - 1).SetProcColour(col)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The zero passes only if the worker finished with no error and every non-CO2 channel's result
    ''' is 0 or 9.
    ''' </summary>
    Private Sub bgwZero_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwZero.RunWorkerCompleted

        Dim success As Boolean = True
        If e.Error Is Nothing AndAlso e.Result Then
            For Each details As Crowcon.Controls.ServiceWizard.CalSensorDetails In Wizard.Data.SensorCals
                If details IsNot Nothing AndAlso details.Index <> CO2Channel Then
                    If details.ZeroResult <> 0 And details.ZeroResult <> 9 Then
                        success = False
                    End If
                End If
            Next
        Else
            success = False
        End If

        SuccessContinue = success

        ' On success, a pending CO2 zero enables btnZeroCO2, and otherwise btnZero becomes Next.
        ' On failure btnZero is re-enabled so the zero can be retried.
        If SuccessContinue Then
            If CO2Channel >= 0 Then
                btnZeroCO2.Enabled = True
            Else
                btnZero.Text = LoadStr("Next")
                btnZero.Enabled = True
            End If
        Else
            btnZero.Enabled = True
        End If

        AddWizardEvent(SuccessContinue, "Zero")

        LockHomeButton(False)
    End Sub

    ''' <summary>
    ''' Calibrates the 0-based channel passed as the argument. The details object is returned as
    ''' e.Result so the completion handler knows which channel finished.
    ''' </summary>
    Private Sub bgwCal_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        Dim channel As HarmonyChannel = CType(ActiveDevice, Harmony).HarmonyChannelPhysical(e.Argument)
        Dim details As Object = Wizard.Data.SensorCals(e.Argument)

        e.Result = details

        'Reset
        details.CalResult = -1

        ' User cal details use the user-calibration feature, and everything else uses ideal
        ' calibration.
        Dim Feature As FeatureType = If(details.Type = ServiceWizard.CalType.UserCal, FeatureType.SetUserCalibration, FeatureType.SetIdealCalibration)

        ' Reading before calibration, divided by StoredFactor for the fourth channel on
        ' RaeHarmony2, as in bgwUpdate.
        Dim preCal As Single = ActiveDevice.Operational(channel.Index)
        If ActiveDevice.Type = DeviceType.RaeHarmony2 And e.Argument = 3 Then
            preCal /= StoredFactor
        End If
        Wizard.Data.DataContainers(e.Argument).PreCal = If(Feature = FeatureType.MaybeSetCardLevel, -9999, preCal)

        ' mutexHeld records whether this thread still owns CalMutex, so the Finally block releases
        ' it exactly once; releasing a mutex that isn't owned throws.
        CalMutex.WaitOne()
        Dim mutexHeld As Boolean = True
        Try

        ' Sends the cal level and starts the cal, then polls every 500 ms while the result is 1.
        ActiveDevice.SetProcessValue(Feature, Wizard.Data.SensorCals(e.Argument).Level, channel.Index)
        If ActiveDevice.SetProcessState(Feature, 1, channel.Index) Then

            Do
                details.CalResult = CType(ActiveDevice.GetProcessState(Feature, channel.Index), Harmony.CAL_RESULT)
                Threading.Thread.Sleep(500)
            Loop While details.CalResult = 1

            If details.CalResult = 0 Then
                Dim chara As Harmony.CharacterisationData = channel.Characterisation
                chara.ReadFromDevice()
                ' The mutex is released before the damping wait, so other channels can start while
                ' this one settles.
                CalMutex.ReleaseMutex()
                mutexHeld = False

                ' Higher damping means a longer wait: damping values 0 to 3 wait 1.5, 3, 6 and 12
                ' seconds, and other values don't wait. The output is then refreshed for the
                ' post-cal reading.
                Select Case chara.Damping
                    Case 0
                        Threading.Thread.Sleep(1500)
                    Case 1
                        Threading.Thread.Sleep(3000)
                    Case 2
                        Threading.Thread.Sleep(6000)
                    Case 3
                        Threading.Thread.Sleep(12000)
                End Select

                ActiveDevice.GetMainOutput()


                Dim postCal As Single = ActiveDevice.Operational(channel.Index)
                If ActiveDevice.Type = DeviceType.RaeHarmony2 And e.Argument = 3 Then
                    postCal /= StoredFactor
                End If
                Wizard.Data.DataContainers(e.Argument).PostCal = postCal
            Else
                ' A failed cal releases the mutex and records -9999 as PostCal.
                CalMutex.ReleaseMutex()
                mutexHeld = False
                Wizard.Data.DataContainers(e.Argument).PostCal = -9999
            End If

            ' Clandestine devices record AlarmTwo as 0.
            If ActiveDevice.IsClandestine Then
                Wizard.Data.DataContainers(e.Argument).AlarmTwo = 0
            End If
            ' If the device refuses to start the cal, none of this runs and CalResult stays -1,
            ' which the completion handler shows as a failure.
            Wizard.Data.DataContainers(e.Argument).Result = details.CalResult
        End If
        Finally
            If mutexHeld Then
                CalMutex.ReleaseMutex()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread. It shows the result for the finished channel, marks it complete and
    ''' unfreezes its trace. index is details.Index (1-based), remapped from 1 to 4 on clandestine
    ''' devices.
    ''' </summary>
    Private Sub bgwCal_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Dim details As ServiceWizard.CalSensorDetails = CType(e.Result, ServiceWizard.CalSensorDetails)
        Dim reason As String = LoadEStr(CType(details.CalResult, Harmony.CAL_RESULT))
        Dim col As Color = If(details.CalResult = 0, Color.ForestGreen, ActiveColourTheme.ErrorText)
        Dim index As Object = details.Index

        If ActiveDevice.IsClandestine Then
            index = If(index = 1, 4, index)
        End If

        If details.CalResult = 0 Then
            ProcDetails(index - 1).SetProcColour(Color.ForestGreen)
        Else
            ProcDetails(index - 1).SetProcColour(ActiveColourTheme.ErrorText)
        End If

        lblChanState(index).Text = reason
        lblChanState(index).ForeColor = col

        ChannelComplete(index - 1)
        Calibrating(index - 1) = False

        ' A closing point on the calibrating series at the live trace's current value ends the
        ' flat segment.
        CalibratingSeries(index - 1).Points.AddXY(Date.Now.ToOADate, chrtGas.Series(index - 1).Points.Last().YValues.First)
    End Sub


    ''' <summary>
    ''' Marks a 0-based channel complete. Once every CalNow channel with a helper is complete,
    ''' btnZero turns into Next and the outcome is logged. A channel counts as failed unless its
    ''' result is 0 or -1.
    ''' </summary>
    Private Sub ChannelComplete(idx As Integer)


        CalDetails(idx).CalState = CalHelper.State.Complete

        Dim alldonebutzero As Boolean = True,
            alldone As Boolean = True

        For i As Integer = 0 To ActiveDevice.ChannelCount - 1 Step 1
            If CalDetails(i) IsNot Nothing Then
                If Wizard.Data.SensorCals(i).CalNow Then
                    If Not CalDetails(i).CalState = CalHelper.State.Complete Then
                        alldonebutzero = False
                        ' Any unfinished channel settles the outcome, so the loop stops early.
                        Exit For
                    Else
                        If Not Wizard.Data.DataContainers(i).Result = 0 And Not Wizard.Data.DataContainers(i).Result = -1 Then
                            alldone = False
                        End If
                    End If
                End If
            End If
        Next

        If alldonebutzero Then
            btnZero.Text = LoadStr("Next")
            btnZero.Visible = True
            btnZero.Enabled = True
            LockHomeButton(False)
            AddWizardEvent(alldone, "Calibrate")
        End If
    End Sub

    ''' <summary>
    ''' Keeps a sliding window from 60 seconds ago to 1 second ahead. The interval is 500 ms when
    ''' transitions are disabled and 50 ms otherwise.
    ''' </summary>
    Private Sub tmrScroll_Tick(sender As Object, e As EventArgs) Handles tmrScroll.Tick
        Dim dte As Date = Now
        dte = dte.AddSeconds(-60)
        xMin = dte.ToOADate
        dte = Now
        dte = dte.AddSeconds(1)
        xMax = dte.ToOADate

        chrtGas.ChartAreas(0).AxisX.Minimum = xMin
        chrtGas.ChartAreas(0).AxisX.Maximum = xMax

        tmrScroll.Interval = If(AppSettings.DisableTransitions, 500, 50)
    End Sub

    ''' <summary>
    ''' Toggles mute on the sidebar control, then refreshes the icon.
    ''' </summary>
    Private Sub btnMute_Click(sender As Object, e As EventArgs) Handles btnMute.Click
        SidebarItem.HandleMute()

        UpdateMute()
    End Sub

    ''' <summary>
    ''' The icon reflects the sidebar control's Muted state and is themed through DarkImage.
    ''' </summary>
    Private Sub UpdateMute()
        btnMute.Image = Crowcon.Controls.AppGlobalsModule.DarkImage(If(SidebarItem.Muted, My.Resources.ic_volume_off_black_18dp, My.Resources.ic_volume_up_black_18dp))
    End Sub

    ''' <summary>
    ''' Runs only for RaeHarmony2. It writes 4 to a holding register and, when the argument is True,
    ''' reads two registers and decodes a float from the result bytes into StoredFactor. Other
    ''' devices get a factor of 1.
    ''' </summary>
    Private Sub bgwFactor_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwFactor.DoWork
        If ActiveDevice IsNot Nothing AndAlso ActiveDevice.Type = DeviceType.RaeHarmony2 Then

            Dim Device As T4 = CType(ActiveDevice, T4)



            Device.Write(198 + 147 + 5, 4, ModbusComms.IntegerType.Holding)

            If CBool(e.Argument) Then

                Device.Read(198 + 147 + 5 + 23, 2)

                StoredFactor = Crowcon.Device.AppGlobals.FloatFromBytes(Device.MBComms.ResultBytes, 0)

            End If

        Else
            StoredFactor = 1
        End If
    End Sub
    ''' <summary>
    ''' Runs the high-range calibration. It sets SetHighRangeCal to 1 and DoHighRangeCal to 2, then
    ''' polls every 100 ms while the state stays 2, for at most 50 polls (about 5 seconds).
    ''' </summary>
    Private Sub bgwHighRange_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwHighRange.DoWork

        Dim cnt As Integer = 0
        e.Result = False
        Dim IgpDevice As GasPro = CType(ActiveDevice, GasPro)

        If IgpDevice.SetProcessState(FeatureType.SetHighRangeCal, 1) AndAlso IgpDevice.SetProcessState(FeatureType.DoHighRangeCal, 2) Then

            Do
                Threading.Thread.Sleep(100)
                HighRangeResult = IgpDevice.GetProcessState(FeatureType.DoHighRangeCal)
                cnt += 1
            Loop While HighRangeResult = 2 And cnt < 50

            ' Only a final state of 0 passes. Codes 0, 3, 4 and 5 get a text. Any other code,
            ' including a 2 left after the poll limit, throws, so the completion handler sees
            ' e.Error and shows Fail.
            e.Result = HighRangeResult = 0

            Dim reason As String = ""
            Select Case HighRangeResult
                Case 0
                    reason = LoadStr("CAL_RESULT_PASS")
                Case 3
                    reason = LoadStr("CAL_RESULT_GAIN_HIGH")
                Case 4
                    reason = LoadStr("CAL_RESULT_GAIN_LOW")
                Case 5
                    reason = LoadStr("CAL_RESULT_INVALID_CHANNEL")
                Case Else
                    Throw New Exception("Unknown high range cal result")
            End Select


            Dim success As Boolean = e.Result
            Dim col As Color = If(success, Color.ForestGreen, ActiveColourTheme.ErrorText)

            ' Finds the label for the channel with a nonzero LEL crossover by matching its name
            ' against the containers' GasName; the 1-based position of the last match is used.
            Dim CH4index As Object = -1

            If IgpDevice IsNot Nothing Then
                For Each dvc In CType(ActiveDevice, Portable).Channels
                    Dim chan = CType(dvc, HarmonyChannel)
                    If chan.Characterisation.IRLinearisation.LELCrossoverThreshold <> 0 Then

                        Dim channelCount As Object = 1
                        For Each v In Wizard?.Data?.DataContainers
                            If v?.GasName = chan.Name Then
                                CH4index = channelCount
                            End If
                            channelCount += 1
                        Next

                    End If
                Next
            End If

            ' Labels are set through Invoke because this code runs on the worker thread.
            If CH4index <> -1 Then
                Invoke(Sub()
                           lblChanState(CH4index).Text = reason
                           lblChanState(CH4index).ForeColor = col
                       End Sub)
            End If


        End If
    End Sub

    ''' <summary>
    ''' Success makes btnZero Next and flags the containers of crossover channels as cross-cal.
    ''' Failure shows the gain-high, gain-low or generic text and offers Retry. btnZero is
    ''' re-enabled either way, so a click reruns the calibration.
    ''' </summary>
    Private Sub bgwHighRange_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwHighRange.RunWorkerCompleted
        SuccessContinue = e.Error Is Nothing AndAlso CBool(e.Result)
        btnZero.Enabled = True
        LockHomeButton(False)

        If SuccessContinue Then
            btnZero.Text = LoadStr("Next")

            Dim gasPro = TryCast(ActiveDevice, GasPro)
            If gasPro IsNot Nothing Then
                For Each dvc In CType(ActiveDevice, Portable).Channels
                    Dim chan = CType(dvc, HarmonyChannel)
                    If chan.Characterisation.IRLinearisation.LELCrossoverThreshold <> 0 Then

                        For Each v In Wizard?.Data?.DataContainers
                            If v?.GasName = chan.Name Then
                                v.IsCrossCal = True
                            End If
                        Next
                    End If
                Next

            End If

        Else
            If HighRangeResult = 3 Then
                lblStable.Text = LoadStr("CAL_RESULT_GAIN_HIGH")
            ElseIf HighRangeResult = 4 Then
                lblStable.Text = LoadStr("CAL_RESULT_GAIN_LOW")
            Else
                lblStable.Text = LoadStr("Fail")
            End If
            lblStable.Visible = True
            btnZero.Text = LoadStr("Retry")
        End If

    End Sub
    ''' <summary>
    ''' Arms the high-range cal: sets DoHighRangeCal to 1 and polls every 100 ms until it reads back
    ''' 1, for at most 20 polls. A count of 20 is treated as a timeout and leaves Result False.
    ''' </summary>
    Private Sub bgwHighRangeInit_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwHighRangeInit.DoWork
        Dim cnt As Integer = 0
        e.Result = False
        Dim IgpDevice As GasPro = CType(ActiveDevice, GasPro)

        If IgpDevice.SetProcessState(FeatureType.DoHighRangeCal, 1) Then

            Do

                Threading.Thread.Sleep(100)
                cnt += 1
            Loop While Not IgpDevice.GetProcessState(FeatureType.DoHighRangeCal) = 1 And cnt < 20

            If cnt <> 20 Then
                e.Result = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' btnZero is enabled only when arming succeeded.
    ''' </summary>
    Private Sub bgwHighRangeInit_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwHighRangeInit.RunWorkerCompleted
        If e.Error Is Nothing AndAlso e.Result Then
            btnZero.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Switching Mode to ZeroCO2 stops CalibrateProgress and the Cal and HighRangeCal branches of
    ''' btnZero_Click from running. Only CO2Channel is marked Pending.
    ''' </summary>
    Private Sub btnZeroCO2_Click(sender As Object, e As EventArgs) Handles btnZeroCO2.Click
        Mode = ZeroCalMode.ZeroCO2
        For i As Integer = 0 To ActiveDevice.ChannelCount - 1 Step 1
            If i + 1 = CO2Channel Then
                lblChanState(i + 1).Text = LoadStr("Pending")
                ProcDetails(i).SetProcDontDraw(False)
            End If
        Next


        If Not bgwZeroCO2.IsBusy Then
            btnZeroCO2.Enabled = False
            LockHomeButton(True)
            bgwZeroCO2.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Next after the CO2 zero; gas that is still applied gives a warning but doesn't stop the
    ''' move.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If CheckGasApplied() Then
            CrowconMessageBox(LoadStr("GasStillApplied"))
        End If
        LockHomeButton(False)
        OnNextPage()
    End Sub

    ''' <summary>
    ''' In Cal mode only, returns True if any CalNow channel still reads gas; other modes always
    ''' give False. Most bays fail when the reading is above 90% of the cal level, so level 50 gives
    ''' 45. IR_Commercial and IRMFour bays fail when the reading is below level + (20.9 - level) /
    ''' 10, so level 2.5 gives 4.34.
    ''' </summary>
    Private Function CheckGasApplied() As Boolean
        Dim result As Boolean = False
        Dim IgpDevice As Harmony = CType(ActiveDevice, Harmony)
        If Mode = ZeroCalMode.Cal Then
            For c As Integer = 0 To ActiveDevice.ChannelCount - 1 Step 1
                If Wizard.Data.SensorCals(c) IsNot Nothing Then
                    If Wizard.Data.SensorCals(c).CalNow Then
                        Dim channel As HarmonyChannel = IgpDevice.HarmonyChannelPhysical(c)

                        Dim reading As Single = ActiveDevice.Operational.Value(channel.Index)
                        Dim level As Single = Wizard.Data.SensorCals(c).Level
                        Dim diff As Single = level * 0.9
                        If channel.HarmonyBay.SensorType = Harmony.BAYTYPE.IR_Commercial Or
                        channel.HarmonyBay.SensorType = Harmony.BAYTYPE.IRMFour Then
                            diff = level + ((20.9 - level) / 10)
                            If reading < diff Then
                                result = True
                            End If
                        Else
                            If reading > diff Then
                                result = True
                            End If
                        End If

                        If result Then
                            Exit For
                        End If
                    End If
                End If
            Next
        End If
        Return result
    End Function

    ''' <summary>
    ''' Zeroes only the channel whose Index equals CO2Channel, using SetCO2Zero with the same
    ''' poll-until-not-1 loop and ZeroADC capture as bgwZero. A refused start returns with Result
    ''' False.
    ''' </summary>
    Private Sub bgwZeroCO2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwZeroCO2.DoWork
        e.Result = False
        Dim IgpDevice As Harmony = CType(ActiveDevice, Harmony)
        For Each details As ServiceWizard.CalSensorDetails In Wizard.Data.SensorCals
            If details IsNot Nothing Then

                ' Always uses the physical channel mapping.
                Dim channel As HarmonyChannel = IgpDevice.HarmonyChannelPhysical(details.Index - 1)

                If details.Index = CO2Channel Then

                    Dim index = details.Index
                    bgwZeroCO2.ReportProgress(index, -1)

                    Dim feature As FeatureType = FeatureType.SetCO2Zero

                    If Not ActiveDevice.SetProcessState(feature, 1, channel.Index) Then
                        Return
                    End If

                    Do

                        details.ZeroResult = ActiveDevice.GetProcessState(feature, channel.Index)
                        Threading.Thread.Sleep(500)

                    Loop While details.ZeroResult = 1
                    channel.Characterisation.ReadCalibrationData()

                    details.ZeroADC = ActiveDevice.Operational.RawGas(channel.Index)

                    bgwZeroCO2.ReportProgress(index, details.ZeroResult)
                End If
            End If
        Next

        e.Result = True
    End Sub

    ''' <summary>
    ''' Uses the same display rules as bgwZero_ProgressChanged.
    ''' </summary>
    Private Sub bgwZeroCO2_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwZeroCO2.ProgressChanged
        If e.UserState = -1 Then
            lblChanState(e.ProgressPercentage).Text = LoadStr("Zeroing")
            lblChanState(e.ProgressPercentage).ForeColor = ActiveColourTheme.ForeGround
        Else
            Dim calResult As Harmony.CAL_RESULT = e.UserState
            Dim success As Boolean = (calResult = 0 Or calResult = 9)
            Dim reason As String = LoadEStr(calResult)
            Dim col As Color = If(success, Color.ForestGreen, ActiveColourTheme.ErrorText)
            lblChanState(e.ProgressPercentage).Text = reason
            lblChanState(e.ProgressPercentage).ForeColor = col
            ProcDetails(e.ProgressPercentage - 1).SetProcColour(col)
        End If
    End Sub

    ''' <summary>
    ''' The CO2 zero passes when the worker finished without error and no matched channel reports a
    ''' result other than 0 or 9. Success enables btnNext, and failure re-enables btnZeroCO2 for a
    ''' retry.
    ''' </summary>
    Private Sub bgwZeroCO2_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwZeroCO2.RunWorkerCompleted
        Dim success As Boolean = True
        Dim Igp As Harmony = CType(ActiveDevice, Harmony)
        If e.Error Is Nothing AndAlso e.Result Then
            For Each details As Crowcon.Controls.ServiceWizard.CalSensorDetails In Wizard.Data.SensorCals
                If details IsNot Nothing Then
                    Dim channel As HarmonyChannel = Igp.HarmonyChannelPhysical(details.Index - 1)
                    If channel.Index = CO2Channel Then
                        If details.ZeroResult <> 0 And details.ZeroResult <> 9 Then
                            success = False
                        End If
                    End If
                End If
            Next
        Else
            success = False
        End If

        SuccessContinue = success

        If SuccessContinue Then

            btnNext.Enabled = True
        Else
            btnZeroCO2.Enabled = True
        End If

        AddWizardEvent(SuccessContinue, "Zero CO2")

        LockHomeButton(False)
    End Sub

    ''' <summary>
    ''' Per-channel calibration state used by CalibrateChannel.
    ''' </summary>
    Private Class CalHelper
        Public Enum State
            WaitingForGas
            WaitingForStable
            Performing
            Complete
        End Enum
        Public CalState As State = State.WaitingForGas
        ''' <summary>
        ''' -1 means no count-down, and it becomes 30 once any channel sees gas. Timeout counts
        ''' stabilisation ticks and is loaded from BumpStabTime.
        ''' </summary>
        Public PendingTimeout As Integer = -1
        Public Timeout As Integer = 0
        Public StabCount As Integer = 0

    End Class

    ''' <summary>
    ''' Binds a channel to its bay's indicator and picks which segment to colour or show: the second
    ''' when Dual is set, the first otherwise.
    ''' </summary>
    Private Class ProcHelper
        Public Proc As Crowcon.Controls.Processing
        Private _Dual As Boolean = False
        Public Property Dual As Boolean
            Get
                Return _Dual
            End Get
            Set(value As Boolean)
                _Dual = value
                ' Setting Dual also switches the control itself into dual mode.
                Proc.Dual = value
            End Set
        End Property
        Public Sub SetProcColour(col As Color)
            If Dual Then
                Proc.GradientColorDualB = col
            Else
                Proc.GradientColorB = col
            End If
        End Sub
        Public Sub SetProcDontDraw(b As Boolean)
            If Dual Then
                Proc.DontDraw(2) = b
            Else
                Proc.DontDraw(1) = b
            End If
        End Sub
    End Class

    ''' <summary>
    ''' ZeroCO2 is entered only from btnZeroCO2_Click.
    ''' </summary>
    Public Enum ZeroCalMode
        Zero
        Cal
        HighRangeCal
        ZeroCO2
    End Enum
End Class
