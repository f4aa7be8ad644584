' Drives a service wizard page that either zeroes the selected sensor channels on request or, in
' calibration mode, waits for gas on each one and calibrates it automatically. A timer starts a
' background poll of the device. When the poll finishes, the UI thread refreshes the four
' channels' readings, unlocks the zero button once warm-up completes and, in calibration mode,
' steps each channel's CalHelper state machine. Zeroing runs all selected sensors in one
' background worker and stores a zero ADC and an ADC threshold per sensor. Calibration later
' compares live raw readings against that stored threshold. Each calibration runs on its own
' worker, serialised by a mutex, and the page offers Continue once every selected channel is
' complete.
Imports Renriren.Device
Imports Renriren.Device.Harmony
Imports Renriren.Controls
Imports PortablesPro.AppGlobalsModule

Public Class swpPerformZeroCalDials
    Inherits ServiceWizardPage
    ''' <summary>
    ''' Tracks one channel's progress in calibration mode. PendingTimeout stays at -1 until some
    ''' channel sees gas, then counts down once per poll. Timeout is loaded from the channel's
    ''' BumpStabTime and counts down once per poll while waiting for stability. StabCount holds the
    ''' number of consecutive stable polls.
    ''' </summary>
    Private Class CalHelper
        ''' <summary>
        ''' States normally advance in the listed order, but a pending timeout jumps straight from
        ''' WaitingForGas to Complete.
        ''' </summary>
        Public Enum State
            WaitingForGas = 0
            WaitingForStable
            Performing
            Complete
        End Enum
        Public CalState As State = State.WaitingForGas
        Public PendingTimeout As Integer = -1
        Public Timeout As Integer = 0
        Public StabCount As Integer = 0
    End Class
    Public Enum ZeroCalMode
        Zero
        Cal
    End Enum
    ''' <summary>
    ''' Held by each calibration worker for its whole device exchange, so channels that become ready
    ''' on the same poll calibrate one after another instead of interleaving commands.
    ''' </summary>
    Dim CalMutex As New Threading.Mutex
    ''' <summary>
    ''' Must be set by the wizard before Init runs; Init, the update completion and the button
    ''' handler all branch on it.
    ''' </summary>
    Public Mode As ZeroCalMode = ZeroCalMode.Zero
    ''' <summary>
    ''' True until the first completed poll that finds all channels warmed; the zero button stays
    ''' disabled while it is set.
    ''' </summary>
    Dim Warmup As Boolean = True
    ''' <summary>
    ''' Makes the first click with unstable readings only show a warning; once it is cleared, later
    ''' clicks zero regardless of stability.
    ''' </summary>
    Dim StableFirst As Boolean = True
    ''' <summary>
    ''' Set when a zero pass ends with every selected sensor good, after which the button moves to
    ''' the next page.
    ''' </summary>
    Dim SuccessContinue As Boolean = False
    ''' <summary>
    ''' Maps a 1-based channel number to its control and gives Nothing outside 1 to 4, so callers
    ''' add one to their 0-based array indexes.
    ''' </summary>
    Private ReadOnly Property CalChannel(ByVal idx As Integer) As CalProcessItem
        Get
            Select Case idx
                Case 1
                    Return calChannel1
                Case 2
                    Return calChannel2
                Case 3
                    Return calChannel3
                Case 4
                    Return calChannel4
            End Select
            Return Nothing
        End Get
    End Property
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
            End Select
            Return Nothing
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
            End Select
            Return Nothing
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
            End Select
            Return Nothing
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
            End Select
            Return Nothing
        End Get
    End Property
    Public Sub New(wzd As ServiceWizard)
        MyBase.New(wzd)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Initailise the zero page
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        SizeInit()
        lblStable.Visible = False
        ' In Zero mode the button is shown at once; in Cal mode it stays hidden until
        ' ChannelComplete reveals it as Continue.
        If Mode = ZeroCalMode.Zero Then
            lblInfo.Text = "The selected sensor(s) must first be zeroed.  Ensure the device is in clean air, and when click 'Zero' when ready."
            lblStable.Text = "Readings do not appear to be stable." & Environment.NewLine & "Click 'Zero' again to proceed anyway."
            btnZero.Visible = True
        Else
            lblInfo.Text = "The selected sensor(s) will next be calibrated.  Apply gas to the device and the calibration process will begin automatically."
            btnZero.Visible = False
            ' Only channels selected for calibration get a CalHelper and a data container; the
            ' others stay Nothing, which CalibrateChannel and ChannelComplete use to skip them.
            For i As Integer = 0 To 3
                If Wizard.Data.SensorCals(i) IsNot Nothing Then
                    CalDetails(i) = New CalHelper
                    CalDetails(i).Timeout = CType(ActiveDevice.Channels(i), HarmonyChannel).BumpStabTime
                    Wizard.Data.DataContainers(i) = New CalDataContainer
                    Wizard.Data.DataContainers(i).AlarmOne = ActiveDevice.Channels(i).Alarm1Level
                    Wizard.Data.DataContainers(i).AlarmTwo = ActiveDevice.Channels(i).Alarm2Level
                    Wizard.Data.DataContainers(i).CalLevel = Wizard.Data.SensorCals(i).Level
                    Wizard.Data.DataContainers(i).GasName = ActiveDevice.Channels(i).Name
                    Wizard.Data.DataContainers(i).GasUnit = LoadStr("Unit" & CType(ActiveDevice.Channels(i), HarmonyChannel).DisplayUnits.ToString)
                    Wizard.Data.DataContainers(i).Range = ActiveDevice.Channels(i).Range
                    Wizard.Data.DataContainers(i).IsCrossCal = False
                    Wizard.Data.DataContainers(i).CrossCalGas = ""
                    Wizard.Data.DataContainers(i).CrossCalLevel = 0
                    ' For this device type, the cross-cal level zeroed above is replaced with the
                    ' channel's correction factor.
                    If ActiveDevice.Type = DeviceType.T4 Then
                        Wizard.Data.DataContainers(i).CrossCalLevel = CType(ActiveDevice, T4).HarmonyChannel(i).PIDCorrectionFactor
                    End If
                End If
            Next
        End If
        lblGas.ForeColor = Color.RoyalBlue
        lblADC.ForeColor = Color.ForestGreen
        ' Channels with a fitted sensor show their labels, but only channels selected in
        ' SensorCals get active colours and a visible progress item.
        For i As Integer = 0 To 3
            Dim inuse As Boolean = CType(ActiveDevice.Channels(i), HarmonyChannel).SensorID <> SensorType.None
            Dim caled As Boolean = Me.Wizard.Data.SensorCals(i) IsNot Nothing
            Me.lblChanHdr(i + 1).Visible = inuse
            Me.lblGasReading(i + 1).Visible = inuse
            Me.lblADCReading(i + 1).Visible = inuse
            Me.lblChanState(i + 1).Visible = inuse
            Me.CalChannel(i + 1).Visible = caled
            Me.CalChannel(i + 1).Init()
            Me.lblChanHdr(i + 1).Text = (i + 1).ToString & ": " & ActiveDevice.Channels(i).Name
            Me.lblChanHdr(i + 1).ForeColor = If(caled, ActiveColourTheme.ForeGround, ActiveColourTheme.Disabled)
            Me.lblGasReading(i + 1).ForeColor = If(caled, Color.RoyalBlue, ActiveColourTheme.Disabled)
            Me.lblADCReading(i + 1).ForeColor = If(caled, Color.ForestGreen, ActiveColourTheme.Disabled)
            Me.lblChanState(i + 1).ForeColor = If(caled, ActiveColourTheme.ForeGround, ActiveColourTheme.Disabled)
        Next
        ' Polling starts here, and the button reads "Warming Up..." and stays disabled until a
        ' completed poll sees all channels warmed.
        tmrUpdate.Start()
        btnZero.Text = "Warming Up..."
        btnZero.Enabled = False
    End Sub
    Public Overrides Sub Deinit()
        tmrUpdate.Stop()
        For i As Integer = 1 To 4
            CalChannel(i).Deinit()
        Next
    End Sub
    Private Sub SizeInit()
        ' Small items are used whenever lowRes holds, which already covers widths below 1150;
        ' Normal applies only at 1350 wide and 800 tall or more.
        Dim lowRes As Boolean = (MainForm.Height < 800) Or (MainForm.Width < 1350)
        Dim itemsize As Integer = If(MainForm.Width < 1150, CalProcessItem.ItemSize.Small, If(lowRes, CalProcessItem.ItemSize.Small, CalProcessItem.ItemSize.Normal))

        tlpZero.Size = If(lowRes, New Size(1057, 340), New Size(1057, 450))
        pnlDevice.Location = If(lowRes, New Point(77, 0), New Point(49, 13))
        pnlDevice.Size = If(lowRes, New Size(123, 183), New Size(175, 266))
        tlpReadings.Location = If(lowRes, New Point(0, 186), New Point(0, 294))
        tlpReadings.Size = If(lowRes, New Size(264, 104), New Size(264, 143))
        For i As Integer = 1 To 4
            CalChannel(i).SetSize(itemsize)
        Next
    End Sub
    ''' <summary>
    ''' Starts a poll only when the previous one has finished, so slow device reads skip ticks
    ''' instead of queueing. A missing device stops the timer.
    ''' </summary>
    Private Sub tmrUpdate_Tick(sender As Object, e As EventArgs) Handles tmrUpdate.Tick
        If ActiveDevice Is Nothing Then
            Deinit()
            Exit Sub
        End If
        If bgwUpdate.IsBusy = False Then
            bgwUpdate.RunWorkerAsync()
        End If
    End Sub
    Private Sub bgwUpdate_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwUpdate.DoWork
        If ActiveDevice Is Nothing Then
            Deinit()
            Exit Sub
        End If
        ' Runs on the worker thread: it sets loop control to 1 and reads the main output,
        ' refreshing the Operational values that the completion handler then displays.
        ActiveDevice.SetProcessState(FeatureType.LoopControl, 1)
        ActiveDevice.GetMainOutput()
    End Sub
    Private Sub bgwUpdate_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwUpdate.RunWorkerCompleted
        If ActiveDevice Is Nothing Then
            Exit Sub
        End If
        ' Operational values are indexed 1 to 4, matching the control properties.
        For i = 1 To 4
            Me.CalChannel(i).UpdateDetails()
            lblGasReading(i).Text = ActiveDevice.Operational.Value(i).ToString("F")
            lblADCReading(i).Text = ActiveDevice.Operational.RawGas(i).ToString
        Next

        ' Warm-up is checked only for the device type in this Select; for any other type the
        ' button keeps its "Warming Up..." state.
        Select Case ActiveDevice.Type
            Case DeviceType.T4
                If Warmup And CType(ActiveDevice, Renriren.Device.Harmony).HarmonyOperational.AllChannelsWarmed Then
                    btnZero.Text = "Zero"
                    btnZero.Enabled = True
                    Warmup = False
                End If
        End Select
        ' Calibration advances once per completed poll, so every count in CalibrateChannel is
        ' measured in polls.
        If Mode = ZeroCalMode.Cal Then
            CalibrateProgress()
        End If
    End Sub
    Private CalDetails(3) As CalHelper
    Private Sub CalibrateProgress()
        For i As Integer = 0 To 3
            CalibrateChannel(i)
        Next
    End Sub
    Private Sub CalibrateChannel(ByVal idx As Integer)
        Dim lblState As Crowcon.Controls.Label = lblChanState(idx + 1)
        Dim calDet As Object = CalDetails(idx)
        Dim cal As Object = Wizard.Data.SensorCals(idx)
        If calDet Is Nothing OrElse cal Is Nothing Then
            Exit Sub
        End If
        Select Case calDet.CalState
            Case CalHelper.State.WaitingForGas
                lblState.Text = "Pending"
                ' Gas counts as applied when the raw ADC passes the threshold on the side away
                ' from the zero ADC. With ZeroADC 1000 and threshold 983, a reading of 970
                ' qualifies; with threshold 500 and ZeroADC 400, a reading must exceed 500.
                If ((cal.ADCThreshold < cal.ZeroADC And ActiveDevice.Operational.RawGas(idx + 1) < cal.ADCThreshold) _
                        Or (cal.ADCThreshold > cal.ZeroADC And ActiveDevice.Operational.RawGas(idx + 1) > cal.ADCThreshold)) Then
                    calDet.CalState = CalHelper.State.WaitingForStable
                    ' Re-entering at once runs the first stability check on this same poll.
                    CalibrateChannel(idx)
                    ' Once any channel sees gas, every channel gets 30 polls; only channels still
                    ' in WaitingForGas read the value.
                    For Each c As CalHelper In CalDetails
                        If c IsNot Nothing Then
                            c.PendingTimeout = 30
                        End If
                    Next
                Else
                    ' Before any gas is seen PendingTimeout is -1, so it neither counts down nor
                    ' expires. After it is set to 30, it reaches 0 on the 30th poll without gas.
                    If calDet.PendingTimeout > 0 Then
                        calDet.PendingTimeout -= 1
                    End If
                    If calDet.PendingTimeout = 0 Then
                        calDet.CalState = CalHelper.State.Complete
                        Dim res As CAL_RESULT = CAL_RESULT.StabilityTimeout
                        cal.CalResult = res
                        Wizard.Data.DataContainers(idx).Result = res
                        Dim str As String = LoadEStr(res)
                        Dim clr As Color = ActiveColourTheme.ErrorText
                        lblChanState(idx + 1).Text = str
                        lblChanState(idx + 1).ForeColor = clr
                        ChannelComplete(idx)
                    End If
                End If
            Case CalHelper.State.WaitingForStable
                Dim Ready As Boolean = False
                If CalChannel(idx + 1).IsStable Then
                    calDet.StabCount += 1
                Else
                    calDet.StabCount = 0
                End If
                ' A ZERO-type cal is ready after exactly 10 consecutive stable polls, and any
                ' unstable poll resets the count. Otherwise the cal starts when Timeout reaches 0:
                ' with BumpStabTime 5, polls at 5, 4, 3, 2 and 1 show "Stabilising" and the sixth
                ' poll starts calibration.
                If calDet.StabCount = 10 And cal.Type = ServiceWizard.CalType.ZERO Then
                    Ready = True
                Else
                    Select Case calDet.Timeout
                        Case Is > 0
                            lblState.Text = "Stabilising"
                        Case 0
                            Ready = True
                        Case Is < 0
                    End Select
                End If
                calDet.Timeout -= 1
                If Ready Then
                    calDet.CalState = CalHelper.State.Performing
                    lblState.Text = "Calibrating"
                    ' Each ready channel gets a new worker carrying its 0-based index; moving to
                    ' Performing first keeps later polls from starting a second worker.
                    Dim bgw As New ComponentModel.BackgroundWorker
                    AddHandler bgw.DoWork, AddressOf bgwCal_DoWork
                    AddHandler bgw.RunWorkerCompleted, AddressOf bgwCal_RunWorkerCompleted
                    bgw.RunWorkerAsync(idx)
                End If
            Case CalHelper.State.Performing
                'Do nothing, handled elsewhere
            Case CalHelper.State.Complete
                'Do nothing
        End Select
    End Sub
    Private Sub btnZero_Click(sender As Object, e As EventArgs) Handles btnZero.Click
        ' In calibration mode the button is visible only after every channel finishes, when it
        ' reads Continue.
        If Mode = ZeroCalMode.Cal Then
            Me.OnNextPage()
            Exit Sub
        End If
        If SuccessContinue Then
            Me.OnNextPage()
            Exit Sub
        End If
        ' A first click while any of the four items is unstable shows the warning and returns;
        ' later clicks skip this check.
        If (calChannel1.IsStable And calChannel2.IsStable And calChannel3.IsStable And calChannel4.IsStable) = False _
            And StableFirst Then
            lblStable.Visible = True
            StableFirst = False
            Exit Sub
        End If

        For i As Integer = 0 To 3
            lblChanState(i + 1).Text = If(Wizard.Data.SensorCals(i) IsNot Nothing, "Pending", lblChanState(i + 1).Text)
        Next
        ' The button is disabled here and re-enabled on completion, so a second pass cannot be
        ' requested while one is running.
        If bgwZero.IsBusy = False Then
            btnZero.Enabled = False
            bgwZero.RunWorkerAsync()
        End If
    End Sub
    Private Sub bgwZero_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwZero.DoWork
        e.Result = False
        ' Progress reports carry the 1-based sensor index as the progress value and either -1 or
        ' the zero result as the state, which the handler uses to pick and style the label.
        For Each se As ServiceWizard.CalSensorDetails In Wizard.Data.SensorCals

            If se IsNot Nothing Then
                bgwZero.ReportProgress(se.Index, -1)
                Dim Proc As FeatureType = If(se.Type = ServiceWizard.CalType.ZERO, FeatureType.ZERO, FeatureType.GAS)
                ' If the device refuses to start, the pass stops with Result still False, so no
                ' later sensor is zeroed and completion treats the whole pass as failed.
                If ActiveDevice.SetProcessState(Proc, CInt(CalibrationState.INITIALISE), se.Index) = False Then
                    Exit Sub
                End If
                Do
                    ' Polls every 500 ms until the device leaves InProgress; the final outcome
                    ' stays in ZeroResult.
                    se.ZeroResult = ActiveDevice.GetProcessState(Proc, se.Index)
                    Threading.Thread.Sleep(500)
                Loop While se.ZeroResult = CAL_RESULT.InProgress
                'Read the characterisation so points can be derived.
                With CType(ActiveDevice.Channels(se.Index - 1), HarmonyChannel).Characterisation
                    Dim ch As HarmonyChannel = ActiveDevice.Channels(se.Index - 1)
                    .ReadCalibrationData()
                    ' The zero ADC is the latest raw reading held in Operational, which the update
                    ' poll keeps refreshing.
                    se.ZeroADC = ActiveDevice.Operational.RawGas(se.Index)
                    Dim ovgain As Single = ch.Alarm1Level
                    ' For Alarm1Type 0, alarm 19.5 gives 20.9 - 1.4 * 0.25 = 20.55, and with
                    ' ZeroADC 1000 this scales to about 983 counts, just below the zero ADC.
                    If ch.Alarm1Type = 0 Then
                        'Take 25% of the span between the alarm 1 level and 20.9
                        ovgain = 20.9 - (20.9 - ovgain) * 0.25
                        ovgain = ovgain * (se.ZeroADC / 20.9)
                    Else
                        'Take 25% of the span based on the alarm 1 level
                        ovgain = ovgain * 0.25
                        'calculate adc using the gain
                        Dim gain As Single = If(se.Type = ServiceWizard.CalType.SPAN, .IdealGain, .UserGain)
                        ' Gain is IdealGain for SPAN and UserGain otherwise. Alarm 20 gives 5, and
                        ' with gain 0.05 and ZeroLevel 400 the threshold is 5 / 0.05 + 400 = 500.
                        ovgain = ovgain / gain
                        ovgain = ovgain + .ZeroLevel
                    End If
                    se.ADCThreshold = ovgain
                End With
                bgwZero.ReportProgress(se.Index, se.ZeroResult)
            End If
        Next
        e.Result = True
    End Sub
    Private Sub bgwZero_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwZero.ProgressChanged
        ' A state of -1 marks the start of a sensor; any other state is its final zero result.
        If CInt(e.UserState) = -1 Then
            lblChanState(e.ProgressPercentage).Text = "Zeroing"
            lblChanState(e.ProgressPercentage).ForeColor = ActiveColourTheme.ForeGround
        Else
            Dim res As CAL_RESULT = e.UserState
            ' Success and NoZeroRequired both count as good, matching the test in
            ' RunWorkerCompleted.
            Dim GoodResult As Boolean = res = CAL_RESULT.Success Or res = CAL_RESULT.NoZeroRequired
            Dim str As String = LoadEStr(res)
            Dim clr As Color = If(GoodResult, Color.ForestGreen, ActiveColourTheme.ErrorText)
            lblChanState(e.ProgressPercentage).Text = str
            lblChanState(e.ProgressPercentage).ForeColor = clr
        End If
    End Sub
    Private Sub bgwZero_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwZero.RunWorkerCompleted
        Dim allchan As Boolean = True
        ' Continue is offered only if the worker got through every sensor and each selected one
        ' ended in Success or NoZeroRequired. Otherwise the button is re-enabled so the user can
        ' try again.
        If e.Result Then
            For Each se As ServiceWizard.CalSensorDetails In Wizard.Data.SensorCals
                If se IsNot Nothing AndAlso (se.ZeroResult <> CAL_RESULT.Success And se.ZeroResult <> CAL_RESULT.NoZeroRequired) Then
                    allchan = False
                End If
            Next
        Else
            allchan = False
        End If
        SuccessContinue = allchan
        If SuccessContinue Then
            btnZero.Text = "Continue"
        End If
        ' The outcome is logged to the wizard whether the pass succeeded or not.
        MyBase.AddWizardEvent(SuccessContinue, "Zero")
        btnZero.Enabled = True
    End Sub
    Private Sub bgwCal_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        ' Waits for any other channel's calibration before using the device; both exits below
        ' release the mutex on this same thread.
        CalMutex.WaitOne()
        Dim se As Object = Wizard.Data.SensorCals(e.Argument)
        ' Returning the sensor details lets the completion handler find the channel's 1-based
        ' Index.
        e.Result = se
        ' -1 marks the result as unset; if the start request fails, that value is stored as the
        ' container result.
        se.CalResult = -1

        Dim Proc As FeatureType = If(se.Type = ServiceWizard.CalType.ZERO, FeatureType.ZERO_CAL, FeatureType.GAS_CAL)

        ' The reading taken just before calibration becomes PreCal. PostCal becomes the target
        ' level on success and stays at PreCal otherwise.
        Wizard.Data.DataContainers(e.Argument).PreCal = ActiveDevice.Operational.Value(e.Argument + 1)
        ' The target level is sent before the start request, and both are addressed to the 1-based
        ' channel.
        ActiveDevice.SetProcessValue(Proc, Wizard.Data.SensorCals(e.Argument).Level, CUShort(e.Argument + 1))
        If ActiveDevice.SetProcessState(Proc, CalibrationState.INITIALISE, e.Argument + 1) = False Then
            Wizard.Data.DataContainers(e.Argument).PostCal = Wizard.Data.DataContainers(e.Argument).PreCal
            Wizard.Data.DataContainers(e.Argument).Result = se.CalResult
            CalMutex.ReleaseMutex()
            Exit Sub
        End If
        Do
            se.CalResult = ActiveDevice.GetProcessState(Proc, se.Index)
            Threading.Thread.Sleep(500)
        Loop While se.CalResult = CAL_RESULT.InProgress
        If se.CalResult = CAL_RESULT.Success Then
            Wizard.Data.DataContainers(e.Argument).PostCal = Wizard.Data.DataContainers(e.Argument).CalLevel
        Else
            Wizard.Data.DataContainers(e.Argument).PostCal = Wizard.Data.DataContainers(e.Argument).PreCal
        End If
        Wizard.Data.DataContainers(e.Argument).Result = se.CalResult
        CalMutex.ReleaseMutex()
    End Sub
    Private Sub bgwCal_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        ' The sensor's 1-based Index selects the label, and ChannelComplete receives it converted
        ' back to 0-based.
        Dim cal As ServiceWizard.CalSensorDetails = e.Result
        Dim res As CAL_RESULT = cal.CalResult
        Dim str As String = LoadEStr(res)
        Dim clr As Color = If(cal.CalResult = CAL_RESULT.Success, Color.ForestGreen, ActiveColourTheme.ErrorText)
        lblChanState(cal.Index).Text = str
        lblChanState(cal.Index).ForeColor = clr
        ChannelComplete(cal.Index - 1)
    End Sub
    ''' <summary>
    ''' Marks one channel done. Once every channel with a CalHelper is Complete, it shows Continue
    ''' and logs the calibration event.
    ''' </summary>
    Private Sub ChannelComplete(ByVal idx As Integer)
        CalDetails(idx).CalState = CalHelper.State.Complete
        Dim complete As Boolean = True
        Dim success As Boolean = True
        For i As Integer = 0 To 3
            If CalDetails(i) IsNot Nothing Then
                If CalDetails(i).CalState <> CalHelper.State.Complete Then
                    complete = False
                    Exit For
                End If
                ' A nonzero Result in any container counts as failure, including StabilityTimeout
                ' from the pending countdown.
                If Wizard.Data.DataContainers(i).Result Then
                    success = False
                End If
            End If
        Next
        If complete Then
            btnZero.Text = "Continue"
            btnZero.Visible = True
            Me.AddWizardEvent(success, "Calibrate")
        End If
    End Sub
    ''' <summary>
    ''' Re-applies the size-dependent layout on every resize.
    ''' </summary>
    Private Sub swpPerformZeroCal_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        SizeInit()
    End Sub
End Class
