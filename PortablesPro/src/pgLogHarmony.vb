' Reads a gas detector's event log and data log on background workers, clears either log on the
' device, and passes the results to the shared Logging page. Event items arrive one at a time
' through bgwRead progress reports and are turned by AddListViewItem into grouped, coloured rows.
' Data sections arrive the same way through bgwDataRead. Each section is handed to its own
' short-lived worker that converts it into chart series under LogReadMutex, and the UI thread then
' lists it in lvwReports. Each read button toggles between start and cancel. The completion
' handlers restore the idle UI and release the comms Busy feedback taken in DoWork.
Imports Renriren.Device
Imports Renriren.Device.Harmony.LoggingData
Imports Renriren.Controls
Imports Renriren.Device.Harmony
Imports Harmony = Renriren.Device.Harmony
Imports Renriren.Controls.pgLogging
Imports System.ComponentModel
Imports System.Threading
Public Class pgLogHarmony
    ''' <summary>
    ''' Every handler dereferences this page, so it must be assigned before any button is used;
    ''' event rows and data sections are both pushed into it.
    ''' </summary>
    Public Logging As pgLogging ' Set during Devices Page Build

#Region " Private Members and Threading Stuff "


    ' Thread Syncronisation Mutex
    Private LogReadMutex As New Mutex

    ' Current List Group
    Dim CurrentGroup As ListViewExGroup = Nothing

#End Region

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Both status labels start idle, and Clear builds the report list columns before
        ' InitStrings runs.
        lblEventStatus.Text = LoadStr("Idle")
        lblDataStatus.Text = LoadStr("Idle")
        Clear()
        InitStrings()
    End Sub

#Region " Event Log "

    ''' <summary>
    ''' Toggled by btnEvtRead: True while an event read is running, so the same button starts a read
    ''' and, clicked again, cancels it.
    ''' </summary>
    Private ReadingEvent As Boolean = False

    ' Start Log Read
    Private Sub btnEvtRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEvtRead.Click
        ' Set Read Flag
        ReadingEvent = Not ReadingEvent

        prgData.Value = 0
        ' The report list only holds data log sections, so it is hidden while events are read.
        lvwReports.Visible = False

        If ReadingEvent = True Then
            ' UI
            prgEvents.Mode = ProgressBar.ProgressBarMode.Marquee
            ' Start Logs
            Logging.SetMode(True)
            ' Logging is put in event mode and emptied before the columns are added, so a repeated
            ' read does not duplicate columns or rows.
            Logging.Clear()
            CurrentGroup = Nothing
            Logging.AddColumn(LoadStr("Time"), 125)
            Logging.AddColumn(LoadStr("ID"), 125)
            Logging.AddColumn(LoadStr("Channel"), 125)
            Logging.AddColumn(LoadStr("Data"), 125)
            ' With a maintenance licence an extra Raw column is added; AddListViewItem adds the
            ' matching raw sub-item under the same test, keeping columns and sub-items aligned.
            If AppLicenseManager.Type = Crowcon.Controls.LicenseManager.LicenseType.Maintenance Then
                Logging.AddColumn("Raw", 100)
            End If
            bgwRead.WorkerReportsProgress = True
            bgwRead.WorkerSupportsCancellation = True
            ' The IsBusy check keeps RunWorkerAsync from being called on a worker that is still
            ' running, which BackgroundWorker rejects with an exception.
            If bgwRead.IsBusy <> True Then
                bgwRead.RunWorkerAsync()
            End If
            ' Set Status
            lblEventStatus.Text = LoadStr("Starting")
        Else
            ' User Cancelled: Update in progress
            prgEvents.Mode = ProgressBar.ProgressBarMode.Percentage
            lblEventStatus.Text = LoadStr("Cancelling")
            ' Cancellation is only requested here; the UI is fully reset in
            ' bgwRead_RunWorkerCompleted once the worker stops.
            bgwRead.CancelAsync()
        End If
        ' Locking the UI and disabling the data group keeps a data read or clear from starting
        ' while the event read runs.
        SetUILock(ReadingEvent)
        ' Change Button appearance
        btnEvtRead.Text = LoadStr(If(ReadingEvent, "Cancel", "Read"))
        ' Disable Clear
        btnEvtClear.Enabled = Not ReadingEvent
        grpGasData.Enabled = Not ReadingEvent
    End Sub

    ' Clear Data logs on Device
    Private Sub btnEvtClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEvtClear.Click
        ' Clear Alarm logs
        If CrowconMessageBox(LoadStr("ConfirmClearLogs"), "Confirm", MessageBoxButtons.YesNo, Nothing, False, "") <> DialogResult.No Then
            ' Clear lis
            Logging.Clear()
            lvwReports.Visible = False
            ' Some UI niceness
            prgEvents.Mode = ProgressBar.ProgressBarMode.Marquee
            lblEventStatus.Text = LoadStr("Busy")
            ' The whole page stays disabled until bgwClear_RunWorkerCompleted re-enables it, so no
            ' second clear or read can start while bgwClear is busy.
            Me.Enabled = False
            SetUILock(True)

            ' Clear logs in background otherwise we lock up the UI (Into loops) whilst waiting for reply from device
            bgwClear.RunWorkerAsync(LOG_TYPE.Events)
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. It marks the comms link busy and then reads the event log, passing
    ''' bgwRead, whose progress reports bgwRead_ProgressChanged turns into rows; the Busy state is
    ''' released in bgwRead_RunWorkerCompleted.
    ''' </summary>
    Private Sub bgwRead_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwRead.DoWork
        Dim H As Harmony = CType(Device, Harmony)
        H.MBComms.LockFeedback(TxRxState.Busy)
        e.Result = H.Logging.PerformRead(LOG_TYPE.Events, bgwRead, True)
    End Sub

    ' Single item added to list (early release)
    Private Sub bgwRead_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwRead.ProgressChanged
        ' Runs on the UI thread, and reports without a UserState add nothing. Count is shared with
        ' the data region and the list is refreshed once every 10 items. With 25 items, refreshes
        ' happen after items 10 and 20, and the last 5 appear on the final RefreshLog in
        ' bgwRead_RunWorkerCompleted.
        If e.UserState IsNot Nothing Then
            ' Early release
            AddListViewItem(e.UserState, Device.Type)
            Count += 1
            If Count >= 10 Then
                Logging.RefreshLog()
                Count = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns one event item into a list row. It picks the row's group and its category, channel and
    ''' data text, records data events for calibrations, alarms and doses, and colours the row by
    ''' event type.
    ''' </summary>
    Public Sub AddListViewItem(ByVal logItem As LoggingData.HarmonyEventLogItem, ByVal type As DeviceType)
        Dim Warn As String = ""
        Dim Channel As String = ""
        Dim Data As String = ""
        ' Event IDs not matched by the colour selection below keep this Corrupt colour.
        Dim Colour As Color = LogColours.Corrupt

        ' Add to listview (Create if required)
        ' Add group first (New Time) (Maybe!)
        If CurrentGroup Is Nothing Then
            ' A new group, titled by the item time, starts with the first item and on every
            ' PowerOn or WarmupEvent; any other event joins the current group.
            CurrentGroup = Logging.AddGroup(logItem.Time)
        Else
            ' Check new session
            Select Case logItem.EventID
                ' New(ish) sessions
                Case EVENT_TYPE.PowerOn, EVENT_TYPE.WarmupEvent
                    CurrentGroup = Logging.AddGroup(logItem.Time)
                    ' Not a new session, just carry on adding to last group
            End Select
        End If

        ' Get Channel name or "SYSTEM"
        Channel = LoadEStr(logItem.Channel)

        ' Get Fault/Alarm Category
        Warn = LoadEStr(logItem.EventID)


        ' Add Event Data data
        Select Case logItem.EventID
            ' Calibration, alarm and dose items are also added to Logging.DataEvents with their
            ' channel and time, each as a data event of the matching kind; TWA, STEL, full-minute
            ' average and Bump all count as Dose.
            Case EVENT_TYPE.Calibration
                Dim dataEvent As New pgLogging.DataEvent(logItem.Channel, logItem.Time, pnlDataLog.DataEventType.Calibration)
                Logging.DataEvents.Add(dataEvent)
                ' Alarm Set
            Case EVENT_TYPE.Low, EVENT_TYPE.High, EVENT_TYPE.High2, EVENT_TYPE.FullMinuteHigh
                Dim dataEvent As New pgLogging.DataEvent(logItem.Channel, logItem.Time, pnlDataLog.DataEventType.Alarm)
                Logging.DataEvents.Add(dataEvent)
            Case EVENT_TYPE.TWA, EVENT_TYPE.STEL, EVENT_TYPE.FullMinuteAverage
                ' Dose values use fixed-point format plus the channel's unit text. Device.Unit is
                ' indexed at Channel + 1, so channel 0 reads unit 1, and no unit is added when
                ' there is no device.
                Data = logItem.FloatData.ToString("F") & If(Device Is Nothing, "", " " & LoadEStr(Device.Unit(logItem.Channel + 1)))
                Dim dataEvent As New pgLogging.DataEvent(logItem.Channel, logItem.Time, pnlDataLog.DataEventType.Dose)
                Logging.DataEvents.Add(dataEvent)
            Case EVENT_TYPE.Bump
                Data = logItem.FloatData.ToString("F")
                Dim dataEvent As New pgLogging.DataEvent(logItem.Channel, logItem.Time, pnlDataLog.DataEventType.Dose)
                Logging.DataEvents.Add(dataEvent)
            Case EVENT_TYPE.LearnedTemperature
                Data = logItem.StringData
            Case EVENT_TYPE.Fault, EVENT_TYPE.FaultClear, EVENT_TYPE.Status
                ' For fault and status events IntData holds a FAULT_ID; on ECT devices
                ' InvalidTemperatureLearn uses its own string instead of the enum text.
                Dim Param As FAULT_ID = CType(logItem.IntData, FAULT_ID)
                If (Device.Type = Crowcon.Device.DeviceType.ECT And Param = FAULT_ID.InvalidTemperatureLearn) Then
                    Data = LoadStr("INVALIDTEMPERATURELEARN")
                Else
                    Data = LoadEStr(Param)
                End If
                ' Some complex stuff to decide what faults to add to events
                Select Case Param
                    ' Faults that name a channel replace the Channel column with that channel's
                    ' name, so CalFailCH3 shows the CH3 text; any other fault ID keeps the channel
                    ' from the item.
                    Case FAULT_ID.BumpFailCH1, FAULT_ID.CalFailCH1, FAULT_ID.FullMinAvgCH1, FAULT_ID.LatchedCH1,
                        FAULT_ID.EncodersDisabledCH1, FAULT_ID.BumpInProgCH1, FAULT_ID.CalInProgCH1
                        Channel = LoadEStr(LoggingData.HarmonyEventLogItem.CHANNEL_TYPE.CH1)
                    Case FAULT_ID.BumpFailCH2, FAULT_ID.CalFailCH2, FAULT_ID.FullMinAvgCH2, FAULT_ID.LatchedCH2,
                        FAULT_ID.EncodersDisabledCH2, FAULT_ID.BumpInProgCH2, FAULT_ID.CalInProgCH2
                        Channel = LoadEStr(LoggingData.HarmonyEventLogItem.CHANNEL_TYPE.CH2)
                    Case FAULT_ID.BumpFailCH3, FAULT_ID.CalFailCH3, FAULT_ID.FullMinAvgCH3, FAULT_ID.LatchedCH3,
                        FAULT_ID.EncodersDisabledCH3, FAULT_ID.BumpInProgCH3, FAULT_ID.CalInProgCH3
                        Channel = LoadEStr(LoggingData.HarmonyEventLogItem.CHANNEL_TYPE.CH3)
                    Case FAULT_ID.BumpFailCH4, FAULT_ID.CalFailCH4, FAULT_ID.FullMinAvgCH4, FAULT_ID.LatchedCH4,
                        FAULT_ID.EncodersDisabledCH4, FAULT_ID.BumpInProgCH4, FAULT_ID.CalInProgCH4
                        Channel = LoadEStr(LoggingData.HarmonyEventLogItem.CHANNEL_TYPE.CH4)
                    Case FAULT_ID.BumpFailCH5, FAULT_ID.CalFailCH5, FAULT_ID.FullMinAvgCH5, FAULT_ID.LatchedCH5,
                        FAULT_ID.EncodersDisabledCH5
                        Channel = LoadEStr(LoggingData.HarmonyEventLogItem.CHANNEL_TYPE.CH5)
                End Select
            Case EVENT_TYPE.PelliconEvent
                ' These events carry a sub-code in IntData, cast to the matching enum so LoadEStr
                ' shows its text.
                Data = LoadEStr(CType(logItem.IntData, PELL_EVENT))
            Case EVENT_TYPE.AutozeroEvent
                Data = LoadEStr(CType(logItem.IntData, AUTOZERO_EVENT))
            Case EVENT_TYPE.BumpEvent
                Data = LoadEStr(CType(logItem.IntData, BUMP_EVENT))
            Case EVENT_TYPE.BumpCalEvent
                Data = LoadEStr(CType(logItem.IntData, BUMPCAL_EVENT))
            Case EVENT_TYPE.ChargerEvent
                Data = LoadEStr(CType(logItem.IntData, CHARGER_EVENT))
            Case EVENT_TYPE.ResumeShiftEvent
                Data = LoadEStr(CType(logItem.IntData, RESUMESHIFT_EVENT))
            Case EVENT_TYPE.ShutdownEvent
                Data = LoadEStr(CType(logItem.IntData, SHUTDOWN_TYPE))
        End Select

        ' Add Data (Dependant on Cat)
        Select Case logItem.EventID
            ' Colour depends on the event type alone; PowerOn and ShutdownEvent share the power-on
            ' colour.
            Case EVENT_TYPE.PowerOn, EVENT_TYPE.ShutdownEvent
                Colour = LogColours.PowerOn
            Case EVENT_TYPE.Powerdown, EVENT_TYPE.CooldownEvent, EVENT_TYPE.WarmupEvent,
                EVENT_TYPE.IrUnlock, EVENT_TYPE.EncodersDisabled, EVENT_TYPE.Latched,
                EVENT_TYPE.PelliconEvent, EVENT_TYPE.ExcessFlow, EVENT_TYPE.AutozeroEvent,
                EVENT_TYPE.CalibrationEvent, EVENT_TYPE.BumpEvent, EVENT_TYPE.BumpCalEvent,
                EVENT_TYPE.ZeroEvent, EVENT_TYPE.SpanEvent, EVENT_TYPE.FullMinuteAverage,
                EVENT_TYPE.ChargerEvent, EVENT_TYPE.DockingEvent, EVENT_TYPE.LearnedTemperature,
                EVENT_TYPE.SettingsEvent, EVENT_TYPE.ShiftEvent, EVENT_TYPE.ResumeShiftEvent,
                EVENT_TYPE.Bump
                Colour = LogColours.Service
            Case EVENT_TYPE.Low, EVENT_TYPE.TWA, EVENT_TYPE.High, EVENT_TYPE.STEL,
                EVENT_TYPE.High2, EVENT_TYPE.HighPercentVol, EVENT_TYPE.FullMinuteHigh
                Colour = LogColours.Alarm
            Case EVENT_TYPE.Fault, EVENT_TYPE.PumpFault, EVENT_TYPE.LEL2_Set
                ' Alarm Set
                Colour = LogColours.StatusSet
            Case EVENT_TYPE.FaultClear, EVENT_TYPE.Status, EVENT_TYPE.ConfigChange, EVENT_TYPE.PumpFaultClear, EVENT_TYPE.Calibration
                Colour = LogColours.StatusClear
        End Select
        ' Add to listview
        Dim itm As New ListViewExItem(Logging.GetListView, CurrentGroup, Nothing)
        ' Sub-items follow the column order set in btnEvtRead_Click: time, category, channel, data
        ' and, under the maintenance licence, raw. The time shows day, abbreviated month name,
        ' four-digit year and 24-hour time.
        itm.AddSubItem(logItem.Time.ToString("dd/MMM/yyyy HH:mm:ss"))
        itm.AddSubItem(Warn)
        itm.AddSubItem(Channel)
        itm.AddSubItem(Data)
        If AppLicenseManager.Type = Crowcon.Controls.LicenseManager.LicenseType.Maintenance Then
            itm.AddSubItem(logItem.Raw)
        End If
        itm.Color = Colour
        ' Category and TimeStamp are stored on the row, and the category text is registered with
        ' Logging as an event type.
        itm.Category = Warn
        itm.TimeStamp = logItem.Time
        Logging.AddEventType(Warn)
        Logging.AddListViewItem(itm)
    End Sub

    ' Reading Complete
    Private Sub bgwRead_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRead.RunWorkerCompleted
        ' Releases the Busy feedback set in bgwRead_DoWork, whether the read finished or was
        ' cancelled, and returns the event controls to idle.
        Device.MBComms.LockFeedback(TxRxState.Idle)
        ReadingEvent = False
        lblEventStatus.Text = LoadStr("Idle")
        lblDataStatus.Text = LoadStr("Idle")
        btnEvtRead.Text = LoadStr(If(ReadingEvent, "Cancel", "Read"))
        prgEvents.Mode = ProgressBar.ProgressBarMode.Percentage
        prgEvents.Value = prgEvents.Max
        SetUILock(ReadingEvent)
        btnEvtClear.Enabled = True
        grpGasData.Enabled = True

        ' The final refresh shows any rows added since the last ten-item refresh, then Logging is
        ' told the event read has finished.
        Logging.RefreshLog()
        Logging.EventsComplete()
    End Sub

#End Region

#Region " Data Log "

    ''' <summary>
    ''' Toggled by btnGasRead in the same start and cancel way as ReadingEvent.
    ''' </summary>
    Private ReadingGas As Boolean = False
    ''' <summary>
    ''' Used as the data progress bar maximum.
    ''' </summary>
    Private MaxDataLogCount As Integer = 47320
    Private MaxEventLogCount As Integer = 3640
    ''' <summary>
    ''' Counts event rows since the last list refresh; see bgwRead_ProgressChanged.
    ''' </summary>
    Private Count As Integer = 0


    ''' <summary>
    ''' Resets the report list to two columns, Start and End, and hides it; btnGasRead_Click shows
    ''' it again.
    ''' </summary>
    Private Sub Clear()
        lvwReports.Items.Clear()
        lvwReports.Columns.Clear()
        lvwReports.AddColumn(LoadStr("Start"), 100)
        lvwReports.AddColumn(LoadStr("End"), 100)
        lvwReports.Visible = False
        lvwReports.Items.Clear()
        lvwReports.Populate()
    End Sub

    ' Add an item of data
    Public Sub AddSection(ByVal sect As LogSection)
        ' One row per data section: the text and first sub-item both hold the start time, and the
        ' second holds the end time. The section is kept in Tag so selecting the row can display
        ' it.
        Dim itm As New ListViewExItem(lvwReports, Nothing, Nothing)
        itm.Text = sect.StartTime.ToString("dd/MMM/yyyy HH:mm:ss")
        itm.AddSubItem(sect.StartTime.ToString("dd/MMM/yyyy HH:mm:ss"))
        itm.AddSubItem(sect.EndTime.ToString("dd/MMM/yyyy HH:mm:ss"))
        itm.Tag = sect
        lvwReports.AddItem(itm)
        lvwReports.Populate()
    End Sub


    ' Report selected. Set Logging to display this session.
    Private Sub lvwReports_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwReports.SelectedItemChanged
        ' A change can leave no selection, and that case is ignored; otherwise the section stored
        ' by AddSection is handed to Logging for display.
        If lvwReports.SelectedItem IsNot Nothing Then
            Dim ses As LogSection = CType(lvwReports.SelectedItem.Tag, pgLogging.LogSection)
            Logging.SetSection(ses, True)
        End If
    End Sub


    ' Start Log Read
    Private Sub btnGasRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGasRead.Click
        ' Set Read Flag
        ReadingGas = Not ReadingGas
        ' Reset progress
        prgData.Value = 0
        ' Progress is reset against MaxDataLogCount even when cancelling, and the Marquee mode is
        ' replaced by percentage on the first progress report.
        prgData.Max = MaxDataLogCount
        If ReadingGas = True Then
            ' Start Logs
            ' Clear report list
            Clear()
            ' Clear has emptied the report list so sections from an earlier read are not mixed
            ' into this one; Logging is then switched to data mode.
            prgData.Mode = ProgressBar.ProgressBarMode.Marquee
            Logging.SetMode(False)
            bgwDataRead.WorkerReportsProgress = True
            bgwDataRead.WorkerSupportsCancellation = True
            If bgwDataRead.IsBusy <> True Then
                bgwDataRead.RunWorkerAsync()
            End If
            ' Turn UI status
            lblDataStatus.Text = LoadStr("Starting")
        Else
            ' User Cancelled: Update in progress
            prgData.Mode = ProgressBar.ProgressBarMode.Percentage
            bgwDataRead.CancelAsync()
            lblDataStatus.Text = LoadStr("Cancelling")
        End If
        ' Locking the UI and disabling the events group keeps an event read or clear from starting
        ' while data is read.
        SetUILock(ReadingGas)
        lvwReports.Visible = True
        btnGasRead.Text = LoadStr(If(ReadingGas, "Cancel", "Read"))
        ' Disable Clear
        btnGasClear.Enabled = Not ReadingGas
        grpEvents.Enabled = Not ReadingGas
    End Sub

    ' Clear Data logs on Device
    Private Sub btnGasClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGasClear.Click
        ' Clear Datacat
        If CrowconMessageBox(LoadStr("ConfirmClearLogs"), "Confirm", MessageBoxButtons.YesNo, Nothing, False, "") <> DialogResult.No Then
            ' Unlike the event clear, Logging is also switched back to event mode.
            Logging.Clear()
            Logging.SetMode(True)
            lvwReports.Visible = False
            ' Some UI niceness
            prgData.Mode = ProgressBar.ProgressBarMode.Marquee
            lblDataStatus.Text = LoadStr("Busy")
            ' The page stays disabled until bgwClear_RunWorkerCompleted, as with the event clear.
            Me.Enabled = False
            SetUILock(True)

            ' Clear logs in background otherwise we lock up the UI (Into loops) whilst waiting for reply from device
            bgwClear.RunWorkerAsync(LOG_TYPE.Data)
        End If
    End Sub

    ' This is annoying the log reader class is dumb and returns a list of DATA MEASUREMENT.
    ' this must then be converted to a gas series for the chart control & report list.
    Private Sub bgwDataRead_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwDataRead.DoWork
        ' Runs on a worker thread. It marks the link busy, reads the data log through bgwDataRead
        ' and returns the device's DataLogs, which bgwDataRead_RunWorkerCompleted checks for
        ' items; sections are converted as they arrive through progress reports.
        Dim H As Harmony = CType(Device, Harmony)
        Device.MBComms.LockFeedback(TxRxState.Busy)
        H.Logging.PerformRead(LOG_TYPE.Data, bgwDataRead, True)
        e.Result = H.Logging.DataLogs
    End Sub

    ' Single item added to list (early release)
    Private Sub bgwDataRead_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwDataRead.ProgressChanged
        ' Each report updates the percentage. A report carrying a UserState is a log section,
        ' converted on a new worker so the conversion does not hold the UI thread; created here on
        ' the UI thread, that worker raises its completion on the UI thread.
        prgData.Mode = ProgressBar.ProgressBarMode.Percentage
        prgData.Value = e.ProgressPercentage
        lblDataStatus.Text = LoadStr("Reading")
        If e.UserState IsNot Nothing Then
            Dim bgw As New BackgroundWorker
            AddHandler bgw.DoWork, AddressOf bgwDataProcess_DoWork
            AddHandler bgw.RunWorkerCompleted, AddressOf bgwDataProcess_RunWorkerCompleted
            bgw.RunWorkerAsync(e.UserState)
        End If
    End Sub

    ''' <summary>
    ''' Converts one device log section into a LogSection of gas series, one per named channel and
    ''' unit. Each Measurement or Recalibration row adds one point per channel at sectionTime, then
    ''' moves sectionTime on by the subsection Interval; a TimeSeparator row sets sectionTime to its
    ''' own timestamp. With section time T and Interval 10, three measurement rows fall at T, T+10
    ''' and T+20. Returns Nothing when no usable data remains.
    ''' </summary>
    Public Function AddDataSection(ByVal harSection As LoggingData.HarmonyLogSection, ByVal type As DeviceType, ByVal serial As String, ByVal events As Boolean) As LogSection
        Dim newSection As New LogSection
        Dim sectionTime As Date = harSection.Time
        newSection.Type = type
        newSection.Serial = serial
        ' Loop through subsections (DIFFERENT CHANNEL CONFIGURATIONS)
        For Each sub_section In harSection.SubSections
            ' Loop through log entries
            For Each linea As LoggingData.HarmonyDataLogItem In sub_section.Items
                Select Case linea.Type
                    Case HarmonyDataLogItem.LogItemType.Measurement, HarmonyDataLogItem.LogItemType.Recalibration
                        ' Loop through Gas Channels
                        Dim newPoints As New List(Of GasSeries)
                        ' Channels run 1 to 8, but ECT devices stop after 5 and Harmony devices
                        ' after 4; the Name, Unit and Value arrays are zero-based, hence i - 1.
                        For i = 1 To 8
                            ' Specific patches
                            Select Case type
                                ' Check Channel Count DODGY
                                Case DeviceType.ECT
                                    If i > 5 Then Continue For
                                Case DeviceType.Harmony
                                    If i > 4 Then Continue For
                                Case Else
                            End Select
                            Dim name As String = sub_section.Name(i - 1)
                            ' Unit codes 0, 1 and 2 map to ppm, %vol and %LEL, and any other code
                            ' skips the channel, as does a blank name or NON or NONE in any case.
                            Dim unit As String = ""
                            ' Check Unit
                            Select Case sub_section.Unit(i - 1)
                                Case 0
                                    unit = LoadStr("UnitPPM")
                                Case 1
                                    unit = LoadStr("UnitPercentVol")
                                Case 2
                                    unit = LoadStr("UnitPercentLEL")
                                Case Else
                                    Continue For
                            End Select
                            If String.IsNullOrWhiteSpace(name) OrElse (name.ToUpper = "NON" Or name.ToUpper = "NONE") Then Continue For
                            ' GetSeries supplies the series for this name, unit and channel index,
                            ' and the series colour follows the channel number.
                            Dim point As pgLogging.GasSeries = newSection.GetSeries(name, unit, i)
                            newPoints.Add(point)
                            Dim val As Single = linea.Value(i - 1)
                            point.Colour = AppSettings.ChartGasColour(i)
                            point.AddPoint(sectionTime, val)
                        Next

                        ' Add empty points 0 on series if this section contains no data for an existing series
                        For Each series In newSection.Series.Values
                            ' Series seen earlier but absent from this row get an empty point at
                            ' the same time, so every series keeps one entry per row; if a later
                            ' subsection drops a channel, that channel's series gains empty points
                            ' there.
                            If Not newPoints.Contains(series) Then series.AddEmptyPoint(sectionTime)
                        Next
                        ' Add time interval
                        sectionTime = sectionTime.AddSeconds(sub_section.Interval)
                        ' Add a time jump
                    Case HarmonyDataLogItem.LogItemType.TimeSeparator
                        sectionTime = linea.TimeStamp
                End Select
            Next
        Next
        ' Loop through series ensuring they are valid (Remove any that have become invalid)
        Dim removeList As New List(Of GasSeries)
        ' Series with equal Name and Unit are compared in pairs, and the invalid one of each pair
        ' is marked; when both are invalid only one is marked, because a marked series is skipped
        ' afterwards. Removal waits for the list because the Series collection can't change while
        ' it is enumerated.
        For Each series As GasSeries In newSection.Series.Values
            For Each other As GasSeries In newSection.Series.Values
                If series IsNot other AndAlso
                    Not (removeList.Contains(series) Or removeList.Contains(other)) AndAlso
                    series.Name = other.Name AndAlso series.Unit = other.Unit Then
                    If Not other.IsValid Then
                        removeList.Add(other)
                    ElseIf Not series.IsValid Then
                        removeList.Add(series)
                    End If
                End If
            Next
        Next
        ' Loop through removeList and removeseries
        For Each toRemove In removeList
            Dim remSeries As GasSeries = toRemove
            ' The key is found by reference, so the exact series instance is removed.
            Dim key As String = newSection.Series.Where(Function(x) x.Value Is remSeries).First.Key
            newSection.Series.Remove(key)
        Next

        ' Ensure we have something to add (multiple sessions might combine into no data after tidy up)
        If newSection.Series.Count = 0 Then
            ' Only the first series is checked for points; a section with no series or an empty
            ' first series is dropped.
            Return Nothing
        ElseIf newSection.Series.First.Value.Points.Count = 0 Then
            Return Nothing
        End If
        ' Ahead of displaying activity summary calc start/end times
        ' And retrieve events
        newSection.CalculateTimes()
        ' Retrieve Events
        If events Then
            ' Events are retrieved only when the caller asks; bgwDataProcess_DoWork always passes
            ' True.
            newSection.RetrieveEvents(Logging)
        End If

        ' CalculateTimes has already set StartTime and EndTime, which AddSection reads for the
        ' report row.
        Return newSection
    End Function

    ' Reading Complete
    Private Sub bgwDataRead_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwDataRead.RunWorkerCompleted
        Device.MBComms.LockFeedback(TxRxState.Idle)
        ' A failed read gives no log. hasData starts True on error, so the no-logs message appears
        ' only after a successful read in which no section holds items.
        Dim log As HarmonyLog = If(e.Error Is Nothing, CType(e.Result, HarmonyLog), Nothing)
        Dim hasData As Boolean = e.Error IsNot Nothing
        If log IsNot Nothing Then
            For Each sect In log.Sections
                If sect.ItemCount > 0 Then
                    hasData = True
                    Exit For
                End If
            Next
        End If
        ' Resets the data controls to idle and re-enables the events group, whether the read
        ' finished or was cancelled.
        prgData.Mode = ProgressBar.ProgressBarMode.Percentage
        prgData.Value = prgData.Max
        ReadingGas = False
        lblEventStatus.Text = LoadStr("Idle")
        lblDataStatus.Text = LoadStr("Idle")
        btnGasRead.Text = LoadStr(If(ReadingGas, "Cancel", "Read"))
        SetUILock(ReadingGas)
        btnGasClear.Enabled = True
        grpEvents.Enabled = True

        If Not hasData Then
            CrowconMessageBox(MainForm, LoadStr("NoLogsOnDevice"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
        End If

        Logging.RefreshDatabaseList()
    End Sub

    Private Sub bgwDataProcess_DoWork(sender As Object, e As DoWorkEventArgs)
        ' Waits on LogReadMutex so sections are converted one at a time; Finally releases it even
        ' if the conversion throws, and that error then reaches e.Error.
        LogReadMutex.WaitOne()
        Try
            e.Result = AddDataSection(e.Argument, Device.Type, Device.Serial, True)
        Finally
            LogReadMutex.ReleaseMutex()
        End Try
    End Sub

    Private Sub bgwDataProcess_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs)
        ' Runs on the UI thread. Sections that failed or converted to Nothing are skipped, and the
        ' rest go into both the report list and Logging.
        If e.Error Is Nothing AndAlso e.Result IsNot Nothing Then
            Dim sect As LogSection = CType(e.Result, LogSection)
            AddSection(sect)
            Logging.AddDataSection(sect)
        End If
    End Sub

#End Region

#Region " Clear "

    Private Sub bgwClear_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwClear.DoWork
        ' The LOG_TYPE passed to RunWorkerAsync picks which log the device clears; both clear
        ' buttons share this worker.
        DirectCast(Device, Harmony).Logging.ClearLog(e.Argument)
    End Sub

    ' Clear Complete
    Private Sub bgwClear_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwClear.RunWorkerCompleted
        ' Resets both status areas because either clear button may have started the worker, then
        ' re-enables the page that was disabled before the clear.
        lblDataStatus.Text = LoadStr("Idle")
        prgData.Mode = ProgressBar.ProgressBarMode.Percentage
        lblEventStatus.Text = LoadStr("Idle")
        prgEvents.Mode = ProgressBar.ProgressBarMode.Percentage
        Me.Enabled = True
        SetUILock(False)
    End Sub

#End Region
End Class
