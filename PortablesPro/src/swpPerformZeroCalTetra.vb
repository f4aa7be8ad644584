' Runs a service wizard page that zeroes or calibrates the sensor channels of a connected
' multi-channel gas detector, or runs a high-range calibration, while plotting the live readings.
' Mode must be set before Init, which lays out the labels, chart series and per-channel helpers.
' tmrUpdate drives bgwUpdate to refresh readings from the device. On each completed refresh the
' page plots the values, feeds a stability filter and, in Cal mode, advances each channel's
' calibration state machine. Zeroing, CO2 re-zeroing and per-channel calibration run on background
' workers that poll the device until it finishes, then colour the results and turn the main button
' into Next.
Imports Renriren.Controls
Imports Renriren.Device

Public Class swpPerformZeroCalTetra
    Inherits Crowcon.Controls.ServiceWizardPage

    ''' <summary>
    ''' Held by each calibration worker from setting the cal level until the device stops reporting
    ''' Working, so that two channels never drive the device's calibrate command at the same time;
    ''' it is released before the six-second settle wait.
    ''' </summary>
    Private CalMutex As New System.Threading.Mutex()

    Private SidebarItem As Crowcon.Controls.DeviceControl

    ''' <summary>
    ''' Set to 1 by bgwFactor_DoWork whatever argument that worker is given.
    ''' </summary>
    Private StoredFactor As Single
    Private HighRangeChannel As Integer
    Private HighRangeResult As Integer

    Public Enum ZeroCalMode
        Zero
        Cal
        HighRangeCal
        ZeroCO2
    End Enum
    ''' <summary>
    ''' Per-channel calibration state, created in Init only for channels whose cal is due now and
    ''' advanced once per completed update by CalibrateChannel.
    ''' </summary>
    Private Class CalHelper
        Public Enum State
            WaitingForGas
            WaitingForStable
            Performing
            Complete
        End Enum
        ''' <summary>
        ''' Moves from WaitingForGas to WaitingForStable to Performing to Complete; WaitingForGas
        ''' can also jump straight to Complete with an Aborted result.
        ''' </summary>
        Public CalState As State = State.WaitingForGas
        ''' <summary>
        ''' -1 means no countdown; once any channel detects gas, every helper is set to 30, and
        ''' channels still waiting for gas then abort when it reaches 0.
        ''' </summary>
        Public PendingTimeout As Integer = -1
        ''' <summary>
        ''' Loaded from the channel's BumpStabTime and decremented once per update while
        ''' stabilising; the calibration starts on the cycle it reads 0.
        ''' </summary>
        Public Timeout As Integer = 0
        Public StabCount As Integer = 0
    End Class

    ''' <summary>
    ''' Wraps one of the four on-screen sensor indicators so callers can colour or hide it without
    ''' knowing whether it is drawing in single or dual mode.
    ''' </summary>
    Private Class ProcHelper
        Public Proc As Processing
        Private _Dual As Boolean = False
        ''' <summary>
        ''' Proc must be assigned before this is set, because the setter writes straight through to
        ''' Proc.Dual.
        ''' </summary>
        Public Property Dual() As Boolean
            Get
                Return _Dual
            End Get
            Set(ByVal value As Boolean)
                _Dual = value
                Proc.Dual = value
            End Set
        End Property
        ''' <summary>
        ''' In dual mode the second gradient colour is used; otherwise the primary B colour.
        ''' </summary>
        Public Sub SetProcColour(ByVal col As Color)
            If Dual Then
                Proc.GradientColorDualB = col
            Else
                Proc.GradientColorB = col
            End If

        End Sub
        ''' <summary>
        ''' Dual mode uses drawing slot 2, single mode slot 1, matching SetProcColour.
        ''' </summary>
        Public Sub SetProcDontDraw(ByVal b As Boolean)
            If Dual Then
                Proc.DontDraw(2) = b
            Else
                Proc.DontDraw(1) = b
            End If

        End Sub
    End Class

    Private CO2Channel As Integer
    ''' <summary>
    ''' Read by Init, so it must be assigned before Init runs; btnZeroCO2_Click later switches it to
    ''' ZeroCO2.
    ''' </summary>
    Public Mode As ZeroCalMode = ZeroCalMode.Zero
    Public ForceCO2TrueZero As Boolean = False

    Private Warmup As Boolean = True
    Private WarmCount As Integer = 0
    Private StableFirst As Boolean = True
    Private SuccessContinue As Boolean = False

    ''' <summary>
    ''' Indexed by zero-based channel position; entries stay Nothing for channels not calibrated
    ''' now, and code that reads them checks for that first.
    ''' </summary>
    Private CalDetails(4) As CalHelper
    ''' <summary>
    ''' Created in Init only for channels that exist and have a cal due; the zero and cal handlers
    ''' index it by the one-based channel index minus 1.
    ''' </summary>
    Private ProcDetails(4) As ProcHelper

    ''' <summary>
    ''' Set by tmrScroll_Tick to the visible time window and read by ResizeAxisExtents; both are 0
    ''' until the first scroll tick.
    ''' </summary>
    Private Property xMin() As Double
    Private Property xMax() As Double

    ''' <summary>
    ''' These lookups are one-based (1 to 4) and return Nothing outside that range, so callers
    ''' working with a zero-based channel position pass idx + 1.
    ''' </summary>
    Private ReadOnly Property lblChanHdr(ByVal idx As Integer) As Crowcon.Controls.Label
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
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property lblChanState(ByVal idx As Integer) As Crowcon.Controls.Label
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
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property lblGasReading(ByVal idx As Integer) As Crowcon.Controls.Label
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
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property lblADCReading(ByVal idx As Integer) As Crowcon.Controls.Label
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
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property prcSensor(ByVal idx As Integer) As Crowcon.Controls.Processing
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
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Prepares the page for the current Mode: it resets the indicators, builds the per-channel
    ''' calibration data and chart colouring, then starts the timers. The main button stays disabled
    ''' as "WarmingUp" until the first update completes.
    ''' </summary>
    Public Overrides Sub Init()
        ' Only HighRangeCal counts as supporting a true zero, and that mode skips the per-channel
        ' label, series and helper setup below.
        Dim SupportsTrueZero As Boolean = Mode = ZeroCalMode.HighRangeCal
        Dim SupportsReZero As Boolean = False
        Dim dev As TetraBase = ActiveDevice

        MyBase.Init()
        lblStable.Visible = False
        WarmCount = 0
        InitImage()

        ' Every indicator starts hidden in both drawing slots and in single mode; ProcHelper later
        ' unhides the ones in use.
        For idx As Integer = 1 To 3
            prcSensor(idx).DontDraw(1) = True
            prcSensor(idx).DontDraw(2) = True
            prcSensor(idx).Dual = False
        Next

        Select Case Mode
            Case ZeroCalMode.Zero
                Dim zeroCalsDue As Integer = 0
                lblInfo.Text = LoadStr("SensorsMustBeZeroed")
                lblStable.Text = LoadStr("ZeroStableWarning")
                btnZero.Visible = True
                CO2Channel = -1
                ' Counts channels that exist on the device and have a cal entry; CO2Channel stays
                ' -1 here, so bgwZero treats every such channel as a normal zero.
                For idx As Integer = 0 To ActiveDevice.ChannelCount - 1
                    If dev.TetraChannel(idx) IsNot Nothing Then
                        If Wizard.Data.SensorCals(idx) IsNot Nothing Then
                            zeroCalsDue += 1
                        End If
                    End If
                Next

                If zeroCalsDue = 1 And SupportsReZero = True Then
                    CO2Channel = -1
                    SupportsReZero = False
                End If

            ' Cal mode: each channel with CalNow gets a fresh CalHelper, a Stability tracker and a
            ' CalDataContainer filled from the device channel and the requested cal level.
            Case ZeroCalMode.Cal
                lblInfo.Text = LoadStr("SensorsMustBeCalibrated")
                btnZero.Visible = False
                For idx As Integer = 0 To ActiveDevice.ChannelCount - 1
                    Calibrating(idx) = False
                    If Wizard.Data.SensorCals(idx) IsNot Nothing Then
                        If Wizard.Data.SensorCals(idx).CalNow Then
                            CalDetails(idx) = New CalHelper
                            Stability(idx) = New Stability
                            Dim tChan As TetraChannel = dev.TetraChannel(idx)
                            Dim cts As Crowcon.Controls.ServiceWizard.CalSensorDetails = Wizard.Data.SensorCals(idx)
                            ' The stabilisation wait is counted in update cycles, not seconds; for
                            ' example, a BumpStabTime of 3 shows Stabilising at 3, 2 and 1 and
                            ' starts calibrating when the counter reaches 0.
                            CalDetails(idx).Timeout = tChan.BumpStabTime
                            Wizard.Data.DataContainers(idx) = New CalDataContainer
                            Wizard.Data.DataContainers(idx).AlarmOne = tChan.Alarm1Level
                            Wizard.Data.DataContainers(idx).AlarmTwo = tChan.Alarm2Level
                            Wizard.Data.DataContainers(idx).CalLevel = Wizard.Data.SensorCals(idx).Level
                            Wizard.Data.DataContainers(idx).GasName = tChan.Name
                            Wizard.Data.DataContainers(idx).GasUnit = tChan.Units
                            Wizard.Data.DataContainers(idx).Range = tChan.Range
                            Wizard.Data.DataContainers(idx).IsCrossCal = False
                            Wizard.Data.DataContainers(idx).CrossCalGas = ""
                            Wizard.Data.DataContainers(idx).CrossCalLevel = 0
                        End If
                    End If
                Next
            ' Starts bgwHighRangeInit and clears the Calibrating flags; the per-channel block
            ' below is skipped in this mode.
            Case ZeroCalMode.HighRangeCal
                lblInfo.Text = LoadStr("IRHighRangeCalMustBePerformed")
                btnZero.Text = LoadStr("Calibrate")
                bgwHighRangeInit.RunWorkerAsync()
                For idx As Integer = 0 To ActiveDevice.ChannelCount - 1
                    Calibrating(idx) = False
                Next
        End Select

        If Not SupportsTrueZero Then
            For idx As Integer = 0 To ActiveDevice.ChannelCount - 1
                Dim chan As TetraChannel = dev.TetraChannel(idx)
                ' A channel counts as present only if its object exists and both SensorID and
                ' SensorType are nonzero.
                Dim chanExists As Boolean = chan IsNot Nothing AndAlso chan.SensorID <> 0
                If chanExists Then chanExists = chan.SensorType <> 0
                Dim calsDue As Boolean = Wizard.Data.SensorCals(idx) IsNot Nothing AndAlso Wizard.Data.SensorCals(idx).CalNow
                lblChanHdr(idx + 1).Visible = chanExists
                lblGasReading(idx + 1).Visible = chanExists
                lblADCReading(idx + 1).Visible = chanExists
                lblChanState(idx + 1).Visible = chanExists

                If chanExists Then lblChanHdr(idx + 1).Text = chan.Name

                ' Channels with a cal due take their chart colour and all others are drawn in the
                ' disabled colour, so the operator sees at a glance which sensors are involved.
                lblChanHdr(idx + 1).ForeColor = If(calsDue, AppSettings.ChartGasColour(idx), ActiveColourTheme.Disabled)
                lblGasReading(idx + 1).ForeColor = If(calsDue, AppSettings.ChartGasColour(idx), ActiveColourTheme.Disabled)
                lblADCReading(idx + 1).ForeColor = If(calsDue, AppSettings.ChartGasColour(idx), ActiveColourTheme.Disabled)
                lblChanState(idx + 1).ForeColor = If(calsDue, ActiveColourTheme.ForeGround, ActiveColourTheme.Disabled)

                ' Series idx is the live trace and idx + 8 is its calibrating overlay; making both
                ' transparent also removes them from ResizeAxisExtents, which skips transparent
                ' series.
                chrtGas.Series(idx + 8).Color = If(calsDue, AppSettings.ChartGasColour(idx), Color.Transparent)
                chrtGas.Series(idx).Color = If(calsDue, AppSettings.ChartGasColour(idx), Color.Transparent)

                ' Present channels that are not being calibrated still get a container so later
                ' steps have an entry for every sensor; -9999 fills the pre- and post-cal readings
                ' and Result is -1.
                If chanExists And calsDue = False Then
                    Wizard.Data.DataContainers(idx) = New CalDataContainer
                    Wizard.Data.DataContainers(idx).AlarmOne = chan.Alarm1Level
                    Wizard.Data.DataContainers(idx).AlarmTwo = chan.Alarm2Level
                    Wizard.Data.DataContainers(idx).CalLevel = -9999
                    Wizard.Data.DataContainers(idx).GasName = chan.Name
                    Wizard.Data.DataContainers(idx).GasUnit = chan.Units
                    Wizard.Data.DataContainers(idx).Range = chan.Range
                    Wizard.Data.DataContainers(idx).IsCrossCal = False
                    Wizard.Data.DataContainers(idx).CrossCalGas = ""
                    Wizard.Data.DataContainers(idx).CrossCalLevel = 0
                    Wizard.Data.DataContainers(idx).PreCal = -9999
                    Wizard.Data.DataContainers(idx).PostCal = -9999
                    Wizard.Data.DataContainers(idx).CalDue = Crowcon.Device.AppGlobals.CalcDate(chan.CalDueDate)
                    Wizard.Data.DataContainers(idx).Result = -1
                End If


                ' Only present channels with a cal due get a ProcHelper, which binds the indicator
                ' chosen by the channel's own Index and keeps it hidden until that channel's work
                ' begins.
                If chanExists And calsDue = True Then
                    ProcDetails(idx) = New ProcHelper
                    ProcDetails(idx).Proc = prcSensor(chan.Index)
                    ProcDetails(idx).SetProcDontDraw(True)
                End If
            Next
        End If


        ' The CO2 zero and Next buttons start disabled and are shown only when re-zeroing is
        ' supported; their completion handlers enable them later.
        btnZeroCO2.Enabled = False
        btnNext.Enabled = False

        btnZeroCO2.Visible = SupportsReZero
        btnNext.Visible = SupportsReZero

        PellSaverCounter = 0
        InitGraphs()
        tmrUpdate.Start()
        tmrScroll.Start()
        SidebarItem = Crowcon.Controls.AppGlobals.Sidebar.ActiveControl
        If SidebarItem Is Nothing Then SidebarItem = New Crowcon.Controls.DeviceControl(ActiveDevice)
        UpdateMute()
        ' bgwUpdate_RunWorkerCompleted replaces this text with Zero or Calibrate and enables the
        ' button after the first successful refresh.
        btnZero.Text = LoadStr("WarmingUp")
        btnZero.Enabled = False
        ' Runs the factor worker with True here, and Deinit runs it with False.
        bgwFactor.RunWorkerAsync(True)
    End Sub

    ''' <summary>
    ''' Picks the device picture for the detector type and licensed company, and moves the four
    ''' sensor indicators over the matching sensor bays; other device types keep the designer
    ''' layout.
    ''' </summary>
    Private Sub InitImage()
        Select Case ActiveDevice.Type
            Case DeviceType.Tetra4
                If AppGlobalsModule.LicenseManager.Company = Crowcon.Controls.LicenseManager.CompanyType.Cynorel Then
                    pnlDevice.BackgroundImage = My.Resources.T4_bays_borderless_cynorel
                Else
                    pnlDevice.BackgroundImage = My.Resources.T4_bays_borderless
                End If
                prcSensor1.Location = New Point(85, 24)
                prcSensor2.Location = New Point(122, 24)
                prcSensor3.Location = New Point(85, 57)
                prcSensor4.Location = New Point(122, 57)
            Case DeviceType.GasPro
                If AppGlobalsModule.LicenseManager.Company = Crowcon.Controls.LicenseManager.CompanyType.Cynorel Then
                    pnlDevice.BackgroundImage = My.Resources.gaspro_bays4_cynorel
                Else
                    pnlDevice.BackgroundImage = My.Resources.gaspro_bays4
                End If
                prcSensor1.Location = New Point(83, 80)
                prcSensor2.Location = New Point(83, 116)
                prcSensor3.Location = New Point(122, 116)
                prcSensor4.Location = New Point(122, 80)
        End Select
    End Sub

    ''' <summary>
    ''' Applies the colour theme to the chart axes, finds the largest channel range for axis
    ''' clamping, then seeds the series and forces an initial Y-axis scale.
    ''' </summary>
    Private Sub InitGraphs()
        Dim FC As Color = ActiveColourTheme.ForeGround
        Dim BC As Color = ActiveColourTheme.Border
        Dim BC2 As Color = If(ActiveColourTheme.IsDark, Color.Black, Color.White)
        chrtGas.Series(0).LabelForeColor = FC
        chrtGas.ChartAreas(0).BackColor = BC2
        For Each Ax As System.Windows.Forms.DataVisualization.Charting.Axis In chrtGas.ChartAreas(0).Axes
            With Ax
                .LineColor = FC
                .TitleForeColor = FC
                .LabelStyle.ForeColor = FC
                .MajorGrid.LineColor = BC
                .MinorGrid.LineColor = Color.FromArgb(100, BC)
                .MajorTickMark.LineColor = BC
            End With
        Next
        ' MaxGas is the largest Range of channels 1 to ChannelCount, and it caps both the Y axis
        ' and the plotted readings.
        MaxGas = 0
        For i As Integer = 1 To ActiveDevice.ChannelCount
            If ActiveDevice.Range(i) > MaxGas Then MaxGas = ActiveDevice.Range(i)
        Next

        ' Each series must hold at least one point, because the update and calibration code reads
        ' Points.Last, which throws on an empty collection.
        AddEmptyPoints()
        ' Forced because xMin and xMax are still 0 here, so no point falls in the window; with no
        ' data the defaults -5 and 10 become an axis of -10 to 20.
        ResizeAxisExtents(True)
    End Sub

    ''' <summary>
    ''' Fits the Y axis to the visible data. It scans non-empty points inside the xMin to xMax
    ''' window on every non-transparent series, starting from a band of -5 to 10. The band is then
    ''' clamped to MaxGas and -10 and rounded outward, and the axes are only changed if a point was
    ''' found or force is set.
    ''' </summary>
    Private Sub ResizeAxisExtents(Optional ByVal force As Boolean = False)
        Dim NewMaxima As Boolean = False
        Dim newMin As Double = -5
        Dim newMax As Double = 10

        For Each crsSeries As System.Windows.Forms.DataVisualization.Charting.Series In chrtGas.Series
            If crsSeries.Color <> Color.Transparent Then
                For Each crsPoint As System.Windows.Forms.DataVisualization.Charting.DataPoint In crsSeries.Points
                    If crsPoint.XValue >= xMin AndAlso crsPoint.XValue <= xMax AndAlso crsPoint.IsEmpty = False Then
                        NewMaxima = True
                        Dim YVal As Double = crsPoint.YValues(0)
                        If YVal > newMax Then newMax = YVal
                        If YVal < newMin Then newMin = YVal
                    End If
                Next
            End If
        Next

        If newMin = 65535 Then newMin = 0
        If newMax = 0 Then newMax = 0


        'Still need to enforce limits, otherwise our axis will be stuck on upscale
        If newMax > MaxGas Then newMax = MaxGas
        ' The lower bound is clamped to -10 so that readings plotted at -20 fall outside the
        ' visible band.
        If newMin < -10 Then newMin = -10
        'Don't allow step sizes of less than 10
        Dim remainder As Double = newMax Mod 10
        ' Rounds the top up to the next multiple of 10 and always adds headroom: 23 gives 30, and
        ' 30 gives 40. If MaxGas is 100, the top becomes 110, which is where over-range readings
        ' are plotted.
        newMax += (10 - remainder)

        'Don't allow step sizes of less than 5 (or lines will be doubled up)
        Dim remain2 As Double = newMin Mod 5
        ' VB Mod keeps the sign of the dividend, so for a min of -7 the remainder is -2 and the
        ' result is -10; a min of -5 or -10 moves down a full 5, to -10 or -15.
        newMin -= (5 + remain2)

        ' Both Y axes are kept identical; any exception from the chart is only written to the
        ' console.
        If NewMaxima = True Or force Then
            Try
                chrtGas.ChartAreas(0).AxisY.Maximum = newMax
                chrtGas.ChartAreas(0).AxisY.Minimum = newMin
                chrtGas.ChartAreas(0).AxisY2.Maximum = newMax
                chrtGas.ChartAreas(0).AxisY2.Minimum = newMin
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Adds one empty point, stamped now, to each of series 0 to 16, so that Points.Last calls have
    ''' something to read before real data arrives.
    ''' </summary>
    Private Sub AddEmptyPoints()
        Dim newPoint As System.Windows.Forms.DataVisualization.Charting.DataPoint
        For idx As Integer = 0 To 16
            newPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint
            newPoint.IsEmpty = True
            newPoint.SetValueXY(Now.ToOADate(), 0)
            chrtGas.Series(idx).Points.Add(newPoint)
        Next
    End Sub

    ''' <summary>
    ''' Stops both timers so that no further refreshes or scrolling happen after the page is left.
    ''' </summary>
    Public Overrides Sub Deinit()
        tmrUpdate.Stop()
        tmrScroll.Stop()
        ' Guarded because starting a BackgroundWorker that is already busy throws.
        If Not bgwFactor.IsBusy Then bgwFactor.RunWorkerAsync(False)
    End Sub

    ''' <summary>
    ''' Starts a device refresh only when the previous one has finished, so slow device reads skip
    ''' ticks instead of queuing up.
    ''' </summary>
    Private Sub tmrUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick
        If ActiveDevice Is Nothing Then
            Deinit()
            Exit Sub
        End If

        If bgwUpdate.IsBusy = False Then bgwUpdate.RunWorkerAsync()
    End Sub

    Private PellSaverCounter As Integer = 0
    ''' <summary>
    ''' Runs off the UI thread: it refreshes the device's main output, which the completion handler
    ''' then reads from the Operational data.
    ''' </summary>
    Private Sub bgwUpdate_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwUpdate.DoWork
        If ActiveDevice Is Nothing Then
            Deinit()
            Exit Sub
        End If
        ' Sends the AutoPumpDisable state on the first run and then every 61 runs, as the counter
        ' cycles through 0 to 60; Init resets the counter so each visit sends it at once.
        If PellSaverCounter = 0 Then
            ActiveDevice.SetProcessState(FeatureType.AutoPumpDisable, CUShort(1))
        End If
        PellSaverCounter += 1
        If PellSaverCounter > 60 Then
            PellSaverCounter = 0
        End If

        ActiveDevice.GetMainOutput()
    End Sub

    ''' <summary>
    ''' True until the first refresh completes, so the first readings seed the filters instead of
    ''' producing a large jump.
    ''' </summary>
    Private First As Boolean = True
    ''' <summary>
    ''' Smoothed raw ADC value per channel, indexed by zero-based channel position.
    ''' </summary>
    Private PreviousReading(4) As Single

    ''' <summary>
    ''' Zero-based per-channel trackers; Init creates them in Cal mode, and the first refresh
    ''' replaces them with trackers set to a 10 percent threshold and a range of -20 to 20.
    ''' </summary>
    Private Stability(4) As Stability
    ''' <summary>
    ''' While a channel's flag is set, its live trace is frozen and its overlay series is extended
    ''' instead.
    ''' </summary>
    Private Calibrating(4) As Boolean

    ''' <summary>
    ''' Runs on the UI thread after each refresh. For each channel it either extends the calibrating
    ''' overlay or updates the labels, the live trace and the stability filter. It then enables the
    ''' main button, rescales the axis and, in Cal mode, advances every channel's calibration.
    ''' </summary>
    Private Sub bgwUpdate_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwUpdate.RunWorkerCompleted
        If ActiveDevice Is Nothing = False Then
            Dim dev As TetraBase = ActiveDevice
            Dim xVal As Double = Now.ToOADate
            For i As Integer = 1 To ActiveDevice.ChannelCount
                Dim tchan As TetraChannel = dev.TetraChannel(i - 1)
                If tchan IsNot Nothing Then
                    Dim sendex As Integer = tchan.Index
                    ' During calibration the overlay repeats its last value, or takes the live
                    ' trace's last value if it is empty. An empty point is pushed to the live
                    ' series so that no real reading is drawn while the device is calibrating.
                    If Calibrating(i - 1) = True Then
                        If Me.CalibratingSeries(i - 1).Points.Count = 0 Then
                            Me.CalibratingSeries(i - 1).Points.AddXY(xVal, chrtGas.Series(i - 1).Points.Last.YValues.First)
                        Else
                            Me.CalibratingSeries(i - 1).Points.AddXY(xVal, CalibratingSeries(i - 1).Points.Last.YValues.First)
                        End If
                        Dim newPoint As New System.Windows.Forms.DataVisualization.Charting.DataPoint
                        newPoint.IsEmpty = True
                        newPoint.SetValueXY(Now.ToOADate(), 0)
                        chrtGas.Series(i - 1).Points.Add(newPoint)
                        'NOT IN CAL/ZERO PROCESS, UPDATE AS NORMAL
                    Else

                        ' Channel readings are looked up by the channel's own Index (sendex), not
                        ' by the loop position, which only picks labels and series.
                        Dim chanValue As Single = ActiveDevice.Operational.Value(sendex)
                        lblGasReading(i).Text = chanValue.ToString("F") & " " & LoadStr(ActiveDevice.Unit(sendex))
                        lblADCReading(i).Text = ActiveDevice.Operational.RawGas(sendex).ToString

                        ' Off-scale values are pinned just outside the axis limits: above MaxGas
                        ' they plot at MaxGas + 10, and below -10 they plot at -20.
                        If chanValue > MaxGas Then chanValue = MaxGas + 10
                        If chanValue < -10 Then chanValue = -20
                        chrtGas.Series(i - 1).Points.AddXY(xVal, chanValue)

                        'get stability for cals
                        Dim currentReading As Integer = ActiveDevice.Operational.RawGas(sendex)
                        ' On the first refresh the previous reading is seeded with the current
                        ' one, so the first change is 0.
                        If First Then
                            PreviousReading(i - 1) = currentReading
                            Stability(i - 1) = New Stability With {.ThresholdPercent = 10, .MinValue = -20, .MaxValue = 20}
                        End If
                        ' This is an exponential filter, so the reported change is 30 percent of
                        ' the step: for a previous value of 1000 and a raw reading of 1100, the
                        ' filtered value is 1030 and the change is 30.
                        Dim filteredReading As Single = CSng((PreviousReading(i - 1) * 0.7) + (currentReading * 0.3))
                        Dim change As Single = filteredReading - PreviousReading(i - 1)
                        Stability(i - 1).Value = change
                        PreviousReading(i - 1) = filteredReading

                    End If
                End If
            Next
            First = False
            ' The first completed refresh ends the warm-up state set in Init.
            btnZero.Text = LoadStr(If(Mode = ZeroCalMode.HighRangeCal, "Calibrate", "Zero"))
            btnZero.Enabled = True

            ResizeAxisExtents()
            ' The calibration state machine advances only here, once per completed refresh, so
            ' every countdown is measured in refresh cycles.
            If Mode = ZeroCalMode.Cal Then CalibrateProgress()
        End If
    End Sub

    ''' <summary>
    ''' Advances every channel's calibration; channels without a CalHelper or cal entry are ignored
    ''' inside CalibrateChannel.
    ''' </summary>
    Private Sub CalibrateProgress()
        For idx As Integer = 0 To ActiveDevice.ChannelCount - 1
            CalibrateChannel(idx)
        Next
    End Sub

    ''' <summary>
    ''' Advances one channel through its calibration states, which are polled once per refresh.
    ''' Waiting for gas ends when the raw reading leaves the zero band, or with an Aborted result
    ''' after the shared countdown. Stabilising counts Timeout down, and then a calibration worker
    ''' starts. Performing and Complete do nothing here, because bgwCal_RunWorkerCompleted and
    ''' ChannelComplete finish the channel.
    ''' </summary>
    Private Sub CalibrateChannel(ByVal idx As Integer)

        Dim lbl As Crowcon.Controls.Label = lblChanState(idx + 1)
        Dim CH As CalHelper = CalDetails(idx)
        Dim CD As Crowcon.Controls.ServiceWizard.CalSensorDetails = Wizard.Data.SensorCals(idx)
        If CH IsNot Nothing AndAlso CD IsNot Nothing Then
            If CD.CalNow = True Then
                Select Case CH.CalState
                    Case CalHelper.State.WaitingForGas
                        lbl.Text = LoadStr("Pending")
                        ' When gas is detected, the state moves on and the method recurses at
                        ' once, so stabilising starts in the same cycle. Every helper's
                        ' PendingTimeout is then set to 30, giving the remaining channels 30 more
                        ' cycles to see gas.
                        If IsGasPresent(idx, CD) = True Then
                            CH.CalState = CalHelper.State.WaitingForStable
                            CalibrateChannel(idx)
                            For Each clH As CalHelper In CalDetails
                                If clH IsNot Nothing Then
                                    clH.PendingTimeout = 30
                                End If
                            Next
                            Exit Sub
                        End If
                        ' While PendingTimeout is -1 nothing counts down, so a channel waits for
                        ' gas without limit until some channel detects it.
                        If CH.PendingTimeout > 0 Then
                            CH.PendingTimeout -= 1
                        End If
                        ' The countdown has expired, so the channel is marked Aborted with -9999
                        ' readings, shown in the error colour, and passed to ChannelComplete so
                        ' the page can still finish.
                        If CH.PendingTimeout = 0 Then
                            CH.CalState = CalHelper.State.Complete
                            Dim resultObj As Object = Crowcon.Device.TetraCalibrationResult.Aborted
                            CD.CalResult = resultObj
                            Wizard.Data.DataContainers(idx).Result = resultObj
                            Wizard.Data.DataContainers(idx).PreCal = -9999
                            Wizard.Data.DataContainers(idx).PostCal = -9999
                            Dim sresult As String = LoadEStr(resultObj)
                            Dim cresult As Color = ActiveColourTheme.ErrorText
                            lblChanState(idx + 1).Text = sresult
                            lblChanState(idx + 1).ForeColor = cresult
                            ProcDetails(idx).SetProcDontDraw(False)
                            ProcDetails(idx).SetProcColour(ActiveColourTheme.ErrorText)
                            ChannelComplete(idx)
                            Exit Sub
                        End If
                    ' The home button stays locked from the start of stabilising until
                    ' ChannelComplete finds every channel done.
                    Case CalHelper.State.WaitingForStable
                        LockHomeButton(True)
                        Dim startCalibrateNow As Boolean = False
                        ' The StabCount test applies only to type 0 cals; otherwise the Timeout
                        ' countdown decides when the calibration starts.
                        If CH.StabCount = 10 And CD.Type = 0 Then
                            startCalibrateNow = True
                        Else
                            Dim timVal As Object = CH.Timeout
                            If timVal > 0 Then
                                lbl.Text = LoadStr("Stabilising")
                                ProcDetails(idx).SetProcDontDraw(False)
                            ElseIf timVal = 0 Then
                                startCalibrateNow = True
                            ElseIf timVal < 0 Then
                            End If
                        End If
                        ' Timeout is decremented on every stabilising cycle, including the one
                        ' that starts the calibration.
                        CH.Timeout -= 1
                        If startCalibrateNow Then
                            'start the cal
                            CH.CalState = CalHelper.State.Performing
                            lbl.Text = LoadStr("Calibrating")
                            ' A separate worker is created for each channel so several channels
                            ' can run at once; CalMutex still lets only one of them drive the
                            ' device command at a time.
                            Dim calbgw As New System.ComponentModel.BackgroundWorker
                            AddHandler calbgw.DoWork, AddressOf Me.bgwCal_DoWork
                            AddHandler calbgw.RunWorkerCompleted, AddressOf Me.bgwCal_RunWorkerCompleted
                            calbgw.RunWorkerAsync(idx)
                            ' Setting the flag freezes the live trace on the next refresh. The
                            ' overlay is seeded with the live trace's last value so that it
                            ' continues from where the trace stopped.
                            Calibrating(idx) = True
                            Dim lastVal As Object = chrtGas.Series(idx).Points.Last.YValues.First
                            CalibratingSeries(idx).Points.AddXY(Now.ToOADate(), lastVal)
                        End If
                    Case CalHelper.State.Performing
                    Case CalHelper.State.Complete
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Treats gas as present when the raw ADC reading leaves a ±5 percent band around the zero ADC
    ''' recorded by bgwZero. For example, a ZeroADC of 2000 gives limits of 1900 and 2100, and with
    ''' a ZeroADC of 0 any nonzero reading counts.
    ''' </summary>
    Private Function IsGasPresent(ByVal idx As Integer, ByVal details As Crowcon.Controls.ServiceWizard.CalSensorDetails) As Boolean
        Dim cIndex As Integer = DirectCast(ActiveDevice, TetraBase).TetraChannel(idx).Index
        Dim nZero As Single = details.ZeroADC
        Dim upThreshold As Double = nZero + (nZero * 0.05)
        Dim downThreshold As Double = nZero - (nZero * 0.05)
        Return ActiveDevice.Operational.RawGas(cIndex) > upThreshold Or ActiveDevice.Operational.RawGas(cIndex) < downThreshold
    End Function

    ''' <summary>
    ''' After a mode's work has succeeded, the same button acts as Next; before that, it starts the
    ''' zero or the high-range calibration.
    ''' </summary>
    Private Sub btnZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZero.Click
        lblStable.Visible = False
        ' In Cal mode the button is only enabled by the first refresh and then shown as Next by
        ' ChannelComplete, so clicking it leaves the page, first warning if gas still seems
        ' applied.
        If Mode = ZeroCalMode.Cal Then
            LockHomeButton(False)
            If CheckGasApplied() Then CrowconMessageBox(LoadStr("GasStillApplied"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            OnNextPage()
            Exit Sub
        End If
        ' Set by a successful zero, which turns the button into Next.
        If SuccessContinue Then
            LockHomeButton(False)
            If CheckGasApplied() Then CrowconMessageBox(LoadStr("GasStillApplied"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            OnNextPage()
            Exit Sub
        End If
        ' Both paths disable the button and lock the home button until their worker's completion
        ' handler releases them.
        Select Case Mode
            Case ZeroCalMode.HighRangeCal
                btnZero.Enabled = False
                LockHomeButton(True)
                bgwHighRange.RunWorkerAsync()
            Case Else
                If bgwZero.IsBusy = False Then
                    btnZero.Enabled = False
                    LockHomeButton(True)
                    bgwZero.RunWorkerAsync()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Returns True only if every channel with a cal entry reports stable. It expects a Stability
    ''' object to exist for each of those channels.
    ''' </summary>
    Private Function IsStable() As Boolean
        Dim allStable As Boolean = True
        For idx As Integer = 1 To ActiveDevice.ChannelCount
            If Wizard.Data.SensorCals(idx - 1) IsNot Nothing Then
                If Stability(idx - 1).IsStable = False Then allStable = False
            End If
        Next
        Return allStable
    End Function

    ''' <summary>
    ''' Zeroes each channel with a cal entry except CO2Channel, one at a time, on a worker thread.
    ''' Progress reports carry the one-based channel index as the percentage and either -1
    ''' (starting) or the device's result code. The zero ADC and gas values it records are used
    ''' later by IsGasPresent.
    ''' </summary>
    Private Sub bgwZero_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwZero.DoWork
        e.Result = False
        Dim dev As TetraBase = ActiveDevice

        For Each item As Crowcon.Controls.ServiceWizard.CalSensorDetails In Wizard.Data.SensorCals
            If item IsNot Nothing Then
                Dim chan As TetraChannel = dev.Channels(item.Index - 1)
                If item.Index <> CO2Channel Then
                    bgwZero.ReportProgress(item.Index, -1)

                    ' Type 0 entries get a plain zero; all other types get a zero-reference
                    ' command.
                    Dim procTp As FeatureType = If(item.Type = 0, FeatureType.Zero, FeatureType.ZeroReference)

                    ' If the device refuses the command, the worker returns with e.Result still
                    ' False, which the completion handler treats as failure.
                    If ActiveDevice.SetProcessState(procTp, CUShort(1), CUShort(chan.Index)) = False Then Return
                    ' Polls every 500 ms while the device reports 1, which this loop treats as
                    ' still running; any other value is taken as the final result.
                    Do
                        item.ZeroResult = ActiveDevice.GetProcessState(procTp, CUShort(chan.Index))
                        System.Threading.Thread.Sleep(500)
                    Loop While item.ZeroResult = 1

                    ' The readings are refreshed right after the zero so that the recorded ZeroADC
                    ' reflects the sensor's new zero.
                    dev.Operational.ReadFromDevice()
                    item.ZeroADC = dev.Operational.RawGas(chan.Index)
                    item.ZeroGas = dev.Operational.Value(chan.Index)
                    bgwZero.ReportProgress(item.Index, item.ZeroResult)
                End If
            End If
        Next
        e.Result = True
    End Sub

    ''' <summary>
    ''' The ProgressPercentage value is a one-based channel index, not a percentage, so it indexes
    ''' the labels directly and is reduced by 1 for ProcDetails.
    ''' </summary>
    Private Sub bgwZero_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwZero.ProgressChanged
        If CType(e.UserState, Integer) = -1 Then
            lblChanState(e.ProgressPercentage).Text = LoadStr("Zeroing")
            lblChanState(e.ProgressPercentage).ForeColor = ActiveColourTheme.ForeGround
        Else
            Dim intRes As Integer = CType(e.UserState, Integer)
            Dim IsGood As Boolean = intRes = 0
            Dim sresult As String = LoadEStr(CType(intRes, TetraCalibrationResult))
            Dim cresult As Color = If(IsGood, Color.ForestGreen, ActiveColourTheme.ErrorText)
            lblChanState(e.ProgressPercentage).Text = sresult
            lblChanState(e.ProgressPercentage).ForeColor = cresult
            ' Result 0 is shown in green and any other code in the error colour, with its text
            ' taken from the TetraCalibrationResult enumeration.
            ProcDetails(e.ProgressPercentage - 1).SetProcColour(cresult)
        End If
    End Sub

    ''' <summary>
    ''' The zero succeeds only if the worker finished without error and every zeroed channel
    ''' returned 0. On success the button becomes Next, or the CO2 zero is enabled if a CO2 channel
    ''' was set aside; on failure the button is re-enabled for a retry.
    ''' </summary>
    Private Sub bgwZero_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwZero.RunWorkerCompleted
        Dim AllGood As Boolean = True
        If e.Error Is Nothing AndAlso CType(e.Result, Boolean) = True Then
            For Each item As Crowcon.Controls.ServiceWizard.CalSensorDetails In Wizard.Data.SensorCals
                If item IsNot Nothing Then
                    If item.Index <> CO2Channel AndAlso item.ZeroResult <> 0 Then AllGood = False
                End If
            Next
        Else
            AllGood = False
        End If
        SuccessContinue = AllGood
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
    ''' Calibrates or bumps one channel, whose zero-based position is passed as the argument. It
    ''' records the pre-cal reading, sets the cal level and starts the command under CalMutex, then
    ''' polls until the device stops reporting Working. After an OK result it waits six seconds and
    ''' reads the post-cal value.
    ''' </summary>
    Private Sub bgwCal_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim dev As TetraBase = ActiveDevice
        Dim centType As FeatureType
        Dim chan As TetraChannel = dev.TetraChannel(e.Argument)
        Dim details As Object = Wizard.Data.SensorCals(e.Argument)

        ' The details object is returned as the result so that the completion handler knows which
        ' channel finished.
        e.Result = details
        details.CalResult = -1
        ' Type 0 entries run a full calibrate; other types run a bump, which records -9999 as the
        ' pre-cal value.
        centType = If(details.Type = 0, FeatureType.Calibrate, FeatureType.Bump)

        Dim res As Single = ActiveDevice.Operational.Value(chan.Index)

        Wizard.Data.DataContainers(e.Argument).PreCal = If(centType = FeatureType.Bump, -9999, res)

        ' Every branch below releases the mutex before the worker ends. Because a Mutex belongs to
        ' the thread that acquired it, the release must happen on this same worker thread.
        CalMutex.WaitOne()
        ActiveDevice.SetProcessValue(centType, Wizard.Data.SensorCals(e.Argument).Level, CUShort(chan.Index))

        If ActiveDevice.SetProcessState(centType, CUShort(1), CUShort(chan.Index)) = True Then
            Do
                details.CalResult = ActiveDevice.GetProcessState(centType, CUShort(chan.Index))
                System.Threading.Thread.Sleep(500)
            Loop While details.CalResult = Crowcon.Device.TetraCalibrationResult.Working

            If details.CalResult = Crowcon.Device.TetraCalibrationResult.OK Then
                CalMutex.ReleaseMutex()
                ' The six-second pause lets the reading settle before the post-cal value is
                ' sampled; the mutex is already released, so other channels can start in the
                ' meantime.
                System.Threading.Thread.Sleep(6000)
                ActiveDevice.GetMainOutput()
                res = ActiveDevice.Operational.Value(chan.Index)

                Wizard.Data.DataContainers(e.Argument).PostCal = res
            Else
                CalMutex.ReleaseMutex()
                Wizard.Data.DataContainers(e.Argument).PostCal = -9999
            End If
            Wizard.Data.DataContainers(e.Argument).Result = details.CalResult
        Else
            ' If the device refuses the command, CalResult stays -1 and the container's Result is
            ' left unchanged.
            CalMutex.ReleaseMutex()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread when a channel's calibration worker ends. details.Index is one-based,
    ''' so it selects the label directly and is reduced by 1 for arrays and series.
    ''' </summary>
    Private Sub bgwCal_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Dim details As Crowcon.Controls.ServiceWizard.CalSensorDetails = CType(e.Result, Crowcon.Controls.ServiceWizard.CalSensorDetails)
        Dim sresult As String = LoadEStr(CType(details.CalResult, TetraCalibrationResult))
        Dim cresult As Color = If(details.CalResult = 0, Color.ForestGreen, ActiveColourTheme.ErrorText)
        If details.CalResult = 0 Then
            ProcDetails(details.Index - 1).SetProcColour(Color.ForestGreen)
        Else
            ProcDetails(details.Index - 1).SetProcColour(ActiveColourTheme.ErrorText)
        End If
        ' The result is coloured green only for code 0, so a cross-cal OK is shown in the error
        ' colour here, although ChannelComplete counts it as a success.
        lblChanState(details.Index).Text = sresult
        lblChanState(details.Index).ForeColor = cresult
        ' ChannelComplete runs before the overlay is closed off, so the page may show Next before
        ' the final overlay point is drawn.
        ChannelComplete(details.Index - 1)
        Calibrating(details.Index - 1) = False
        ' A closing overlay point at the current time, repeating the last value, ends the frozen
        ' segment; the next refresh resumes the live trace.
        CalibratingSeries(details.Index - 1).Points.AddXY(Date.Now.ToOADate(), CalibratingSeries(details.Index - 1).Points.Last.YValues.First)
    End Sub

    ''' <summary>
    ''' Marks one channel Complete and checks whether every channel being calibrated has finished.
    ''' Once all have, it turns the main button into Next, unlocks the home button and logs the
    ''' Calibrate event. The event counts as a success only if every result was 0 or CrossCalOK.
    ''' </summary>
    Private Sub ChannelComplete(ByVal idx As Integer)
        CalDetails(idx).CalState = CalHelper.State.Complete
        Dim AllDone As Boolean = True
        Dim LastSuccess As Boolean = True
        ' The scan stops at the first unfinished channel, and in that case AllDone stays False and
        ' LastSuccess is not used.
        For i As Integer = 0 To ActiveDevice.ChannelCount - 1
            If CalDetails(i) IsNot Nothing Then
                If Wizard.Data.SensorCals(i).CalNow Then
                    If CalDetails(i).CalState <> CalHelper.State.Complete Then
                        AllDone = False
                        Exit For
                    Else
                        If Wizard.Data.DataContainers(i).Result <> 0 And _
                            Wizard.Data.DataContainers(i).Result <> TetraCalibrationResult.CrossCalOK Then
                            LastSuccess = False
                        End If
                    End If
                End If
            End If
        Next
        If AllDone Then
            btnZero.Text = LoadStr("Next")
            btnZero.Visible = True
            btnZero.Enabled = True
            LockHomeButton(False)
            AddWizardEvent(LastSuccess, "Calibrate")
        End If
    End Sub

    ''' <summary>
    ''' Slides the X axis to show the last 60 seconds plus 1 second ahead, and sets the window that
    ''' ResizeAxisExtents scans. When transitions are disabled, the tick slows from 50 ms to 500 ms.
    ''' </summary>
    Private Sub tmrScroll_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrScroll.Tick
        Dim xt As Date = Now.AddSeconds(-60)
        xMin = xt.ToOADate
        xt = Now.AddSeconds(1)
        xMax = xt.ToOADate
        chrtGas.ChartAreas(0).AxisX.Minimum = xMin
        chrtGas.ChartAreas(0).AxisX.Maximum = xMax
        'Check if animations should be disabled
        tmrScroll.Interval = If(AppSettings.DisableTransitions, 500, 50)
    End Sub

    Private MaxGas As Single
    ''' <summary>
    ''' Series 8 to 11 are the calibrating overlays for channels 0 to 3; Init gives each one the
    ''' same colour as its live series.
    ''' </summary>
    Private ReadOnly Property CalibratingSeries(ByVal idx As Integer) As System.Windows.Forms.DataVisualization.Charting.Series
        Get
            Return chrtGas.Series(idx + 8)
        End Get
    End Property

    ''' <summary>
    ''' Muting is handled by the sidebar's device control, so this page only mirrors that control's
    ''' Muted state in its icon.
    ''' </summary>
    Private Sub btnMute_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMute.Click
        SidebarItem.HandleMute()
        UpdateMute()
    End Sub

    Private Sub UpdateMute()
        btnMute.Image = Crowcon.Controls.AppGlobalsModule.DarkImage(If(SidebarItem.Muted, My.Resources.ic_volume_off_black_18dp, My.Resources.ic_volume_up_black_18dp))
    End Sub

    ''' <summary>
    ''' Runs when the page opens and when it is left; in both cases it only resets StoredFactor to
    ''' 1.
    ''' </summary>
    Private Sub bgwFactor_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwFactor.DoWork
        StoredFactor = 1
    End Sub

    ''' <summary>
    ''' Switches the page into ZeroCO2 mode, marks the CO2 channel Pending and shows its indicator,
    ''' then starts the CO2 zero worker. The loop's one-based position is compared with CO2Channel.
    ''' </summary>
    Private Sub btnZeroCO2_Click(sender As Object, e As EventArgs) Handles btnZeroCO2.Click
        Mode = ZeroCalMode.ZeroCO2
        For iDx As Integer = 0 To ActiveDevice.ChannelCount - 1
            If iDx + 1 = CO2Channel Then
                lblChanState(iDx + 1).Text = LoadStr("Pending")
                ProcDetails(iDx).SetProcDontDraw(False)
            End If
        Next
        ' The guard prevents a second start while the worker is running, and the home button stays
        ' locked until its completion handler runs.
        If Not bgwZeroCO2.IsBusy Then
            btnZeroCO2.Enabled = False
            LockHomeButton(True)
            bgwZeroCO2.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Leaves the page once the CO2 zero has succeeded. CheckGasApplied only tests in Cal mode, so
    ''' in ZeroCO2 mode no gas warning is shown.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If CheckGasApplied() Then CrowconMessageBox(LoadStr("GasStillApplied"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
        LockHomeButton(False)
        OnNextPage()
    End Sub
    ''' <summary>
    ''' In Cal mode, reports whether any channel being calibrated still reads as if its gas is
    ''' applied, so the page can warn before leaving. In any other mode it returns False.
    ''' </summary>
    Private Function CheckGasApplied() As Boolean
        Dim applied As Boolean = False
        Dim dev As TetraBase = ActiveDevice
        If Mode = ZeroCalMode.Cal Then
            For idx As Integer = 0 To ActiveDevice.ChannelCount - 1
                If Wizard.Data.SensorCals(idx) IsNot Nothing Then
                    If Wizard.Data.SensorCals(idx).CalNow = True Then
                        Dim chan As TetraChannel = dev.TetraChannel(idx)
                        Dim calDetail As Crowcon.Controls.ServiceWizard.CalSensorDetails = Wizard.Data.SensorCals(idx)
                        Dim crsReading As Single = dev.Operational.Value(chan.Index)
                        Dim calLvl As Single = calDetail.Level
                        ' For most gases, a reading above 90 percent of the cal level counts as
                        ' applied: a cal level of 50 gives a threshold of 45.
                        Dim appliedThreshold As Single = calLvl * 0.9
                        ' Oxygen is tested downward, using a threshold 10 percent of the way from
                        ' the cal level toward 20.9. For example, a cal level of 18 gives 18.29,
                        ' and any reading below that counts as applied.
                        If chan.SensorType = Crowcon.Device.GasType.Sensor_Oxygen Then
                            appliedThreshold = calLvl + ((20.9 - calLvl) / 10)
                            If crsReading < appliedThreshold Then applied = True
                        Else
                            If crsReading > appliedThreshold Then applied = True
                        End If
                        If applied Then Exit For
                    End If
                End If
            Next
        End If
        Return applied
    End Function

    ''' <summary>
    ''' Runs the zero-reference command only on the entry whose one-based Index equals CO2Channel.
    ''' It polls the device every 500 ms while the result is 1, and its progress reports use the
    ''' same index and state scheme as bgwZero.
    ''' </summary>
    Private Sub bgwZeroCO2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwZeroCO2.DoWork
        e.Result = False
        Dim dev As TetraBase = ActiveDevice
        For Each item As Crowcon.Controls.ServiceWizard.CalSensorDetails In Wizard.Data.SensorCals
            If item IsNot Nothing Then
                Dim chan As TetraChannel = dev.TetraChannel(item.Index - 1)
                If item.Index = CO2Channel Then
                    bgwZeroCO2.ReportProgress(item.Index, -1)

                    ' If the device refuses the command, the worker returns with e.Result False,
                    ' so the completion handler re-enables the CO2 zero button.
                    If ActiveDevice.SetProcessState(FeatureType.ZeroReference, CUShort(1), CUShort(chan.Index)) = False Then Return
                    Do
                        item.ZeroResult = ActiveDevice.GetProcessState(FeatureType.ZeroReference, CUShort(chan.Index))
                        System.Threading.Thread.Sleep(500)
                    Loop While item.ZeroResult = 1

                    bgwZeroCO2.ReportProgress(item.Index, item.ZeroResult)
                End If
            End If
        Next
        e.Result = True
    End Sub

    ''' <summary>
    ''' The index and result scheme and the colouring are the same as in bgwZero_ProgressChanged.
    ''' </summary>
    Private Sub bgwZeroCO2_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwZeroCO2.ProgressChanged
        If CType(e.UserState, Integer) = -1 Then
            lblChanState(e.ProgressPercentage).Text = LoadStr("Zeroing")
            lblChanState(e.ProgressPercentage).ForeColor = ActiveColourTheme.ForeGround
        Else
            Dim intRes As Integer = CType(e.UserState, Integer)
            Dim IsGood As Boolean = intRes = 0
            Dim sresult As String = LoadEStr(CType(intRes, TetraCalibrationResult))
            Dim cresult As Color = If(IsGood, Color.ForestGreen, ActiveColourTheme.ErrorText)
            lblChanState(e.ProgressPercentage).Text = sresult
            lblChanState(e.ProgressPercentage).ForeColor = cresult
            ProcDetails(e.ProgressPercentage - 1).SetProcColour(cresult)
        End If
    End Sub

    ''' <summary>
    ''' Succeeds only without error and with a zero result on the CO2 channel. On success Next is
    ''' enabled; otherwise the CO2 zero button is re-enabled for a retry.
    ''' </summary>
    Private Sub bgwZeroCO2_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwZeroCO2.RunWorkerCompleted
        Dim AllGood As Boolean = True
        Dim dev As TetraBase = ActiveDevice
        If e.Error Is Nothing AndAlso CType(e.Result, Boolean) = True Then
            For Each item As Crowcon.Controls.ServiceWizard.CalSensorDetails In Wizard.Data.SensorCals
                If item IsNot Nothing Then
                    ' Here the channel is matched by the device channel's own Index, whereas the
                    ' worker and the click handler match the one-based cal entry index against
                    ' CO2Channel.
                    If dev.TetraChannel(item.Index - 1).Index = CO2Channel AndAlso item.ZeroResult <> 0 Then AllGood = False
                End If
            Next
        Else
            AllGood = False
        End If
        ' SuccessContinue is overwritten here, so a failed CO2 zero clears the success left by the
        ' main zero.
        SuccessContinue = AllGood
        If SuccessContinue Then
            btnNext.Enabled = True
        Else
            btnZeroCO2.Enabled = True
        End If
        AddWizardEvent(SuccessContinue, "Zero CO2")
        LockHomeButton(False)
    End Sub

End Class
