' Reads and clears the two logs of a TetraBase device, the event log and the gas data log. Each
' job runs on its own BackgroundWorker, and the decoded results go to the shared pgLogging page.
' For events, bgwRead reports items one by one, and AddListViewItem turns each into a grouped,
' coloured row plus chart markers. For gas data, each section reported by bgwDataRead is built
' into a LogSection by a short-lived worker under LogReadMutex, then listed in lvwReports and
' passed to Logging. Each DoWork locks device feedback to RX_Logs and the matching
' RunWorkerCompleted releases it; each Read button toggles a flag, so the same button both starts
' and cancels.
Imports System.ComponentModel
Imports System.Threading
Imports Renriren.Controls
Imports Renriren.Device

Public Class pgLogTetra
    Inherits Page

    ''' <summary>
    ''' Shared log page that receives columns, groups, rows, data events and sections; every handler
    ''' dereferences it, so it must be assigned before any read or clear starts.
    ''' </summary>
    Public Logging As pgLogging
    ''' <summary>
    ''' Serialises AddDataSection, because ProgressChanged may start several processing workers that
    ''' run at the same time against Logging and Device.
    ''' </summary>
    Private LogReadMutex As New Mutex
    ''' <summary>
    ''' Group that new event rows join; set to Nothing at the start of each event read so the first
    ''' item opens a fresh group.
    ''' </summary>
    Private CurrentGroup As ListViewExGroup = Nothing
    ''' <summary>
    ''' True while an event read runs; flipped by the Read button and reset in
    ''' bgwRead_RunWorkerCompleted.
    ''' </summary>
    Private ReadingEvent As Boolean = False
    Private ReadingGas As Boolean = False

    Private MaxDataLogCount As Integer = 47320
    Private MaxEventLogCount As Integer = 3640
    ''' <summary>
    ''' Event rows added since the last RefreshLog, so the log view is refreshed in batches rather
    ''' than per row.
    ''' </summary>
    Private Count As Integer = 0

    Public Sub New()

        'Always call the instance intialiser.
        InitializeComponent()

        Me.lblEventStatus.Text = LoadStr("Idle")
        Me.lblDataStatus.Text = LoadStr("Idle")
        'Initialise the strings.
        Clear()
        InitStrings()

    End Sub


#Region "Events"

    Private Sub btnEvtRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEvtRead.Click

        ' A click while a read is running flips the flag to False and takes the cancel branch
        ' below.
        Me.ReadingEvent = Not Me.ReadingEvent
        Me.prgData.Value = 0

        Me.lvwReports.Visible = False
        If Me.ReadingEvent Then

            ' True puts Logging in event mode; the gas read passes False.
            Logging.SetMode(True)
            Me.Logging.Clear()
            Me.CurrentGroup = Nothing
            ' Column order must match the AddSubItem order in AddListViewItem: time, event name,
            ' channel, data, then the optional raw column.
            Logging.AddColumn(LoadStr("Time"), 125)
            Logging.AddColumn(LoadStr("ID"), 125)
            Logging.AddColumn(LoadStr("Channel"), 125)
            Logging.AddColumn(LoadStr("Data"), 125)

            ' AddListViewItem tests the same EVT_Raw licence type, so the number of columns always
            ' matches the number of sub-items.
            If AppLicenseManager.Type = Renriren.Controls.LicenseManager.LicenseType.EVT_Raw Then
                Logging.AddColumn("Raw", 100)
            End If

            Me.bgwRead.WorkerReportsProgress = True
            Me.bgwRead.WorkerSupportsCancellation = True
            ' RunWorkerAsync throws if the worker is still busy, for example after a cancel that
            ' has not yet completed, so a busy worker is left running.
            If Not Me.bgwRead.IsBusy Then Me.bgwRead.RunWorkerAsync()
            Me.lblEventStatus.Text = LoadStr("Starting")
        Else
            Me.prgEvents.Mode = ProgressBar.ProgressBarMode.Progress
            Me.lblEventStatus.Text = LoadStr("Cancelling")
            ' CancelAsync only requests a stop; the UI is reset later in
            ' bgwRead_RunWorkerCompleted.
            Me.bgwRead.CancelAsync()
        End If

        'Enable or disable the form.
        SetUILock(Me.ReadingEvent)

        'Change the read button text.
        btnEvtRead.Text = LoadStr(If(Me.ReadingEvent, "Cancel", "Read"))

        'Enable or disable the clear button.
        btnEvtClear.Enabled = Not Me.ReadingEvent

        'Enable or disable the grpGasData.
        grpGasData.Enabled = Not Me.ReadingEvent
    End Sub

    Private Sub btnEvtClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEvtClear.Click

        'Display the confirm dialog.
        If (CrowconMessageBox(LoadStr("ConfirmClearLogs"), "Confirm", MessageBoxButtons.YesNo, Nothing, False, "")) <> DialogResult.No Then
            Me.Logging.Clear()
            Me.lvwReports.Visible = False

            Me.prgEvents.Mode = ProgressBar.ProgressBarMode.Busy
            Me.lblEventStatus.Text = LoadStr("Busy")
            ' The page stays disabled until bgwClear_RunWorkerCompleted enables it again.
            Me.Enabled = False

            'Enable or disable the form.
            SetUILock(True)
            ' The log type reaches ClearLog through e.Argument; DEVICE clears the event log, while
            ' the gas clear passes DATA.
            Me.bgwClear.RunWorkerAsync(LOG_TYPE.DEVICE)
        End If
    End Sub


#End Region

#Region "BGW Events"

    Private Sub bgwRead_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwRead.DoWork

        Dim dev As TetraBase = Device
        ' Set before the read and released in RunWorkerCompleted, which BackgroundWorker raises
        ' after success, error or cancellation.
        dev.MBComms.LockFeedback(TxRxState.RX_Logs)
        ' The worker is passed in so PerformRead can report progress and item data through it.
        e.Result = dev.Logging.PerformRead(LOG_TYPE.DEVICE, Me.bgwRead)

    End Sub

    Private Sub bgwRead_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwRead.ProgressChanged

        'Update the bar.
        prgEvents.Value = e.ProgressPercentage

        ' Reports without UserState only move the bar; reports with one carry a single event item.
        If e.UserState IsNot Nothing Then
            AddListViewItem(e.UserState, Device.Type)

            Count += 1
            ' Example: with 25 items, refreshes happen after the 10th and 20th; the last 5 appear
            ' through the RefreshLog in RunWorkerCompleted.
            If Count >= 10 Then
                Logging.RefreshLog()
                Count = 0
            End If

        End If

    End Sub

    ''' <summary>
    ''' Turns one device event into a list row and, for markers and alarm transitions, into a chart
    ''' data event. Runs on the UI thread from ProgressChanged.
    ''' </summary>
    Public Sub AddListViewItem(logItem As TetraBase.LoggingData.TetraEventLogItem, type As DeviceType)
        Dim eventName As String = ""
        Dim channel As String = ""
        Dim data As String = ""
        Dim colour As Color = LogColours.Corrupt

        'Start a new group for the first item, at power on and when the clock is set.
        If CurrentGroup Is Nothing Then
            CurrentGroup = Logging.AddGroup(logItem.Time)
        ElseIf logItem.EventID = TetraEventType.PowerOn Or logItem.EventID = TetraEventType.ClockSet Then
            CurrentGroup = Logging.AddGroup(logItem.Time)
        End If

        channel = LoadEStr(logItem.Channel)
        eventName = LoadEStr(logItem.EventID)

        'Decode the event data.
        Select Case logItem.EventID
            Case TetraEventType.UserMarker
                ' User markers become Marker data events on the item's channel, for use by the
                ' data chart.
                Dim markerEvent As New pgLogging.DataEvent(CInt(logItem.Channel), logItem.Time, pnlDataLog.DataEventType.Marker)
                Logging.DataEvents.Add(markerEvent)
            ' Alarm-on events add an EventStart, and the matching off events below add an
            ' EventEnd, to Logging.DataEvents.
            Case TetraEventType.Alarm1On, TetraEventType.Alarm2On, TetraEventType.StelAlarmOn, TetraEventType.TwaAlarmOn
                Dim startEvent As New pgLogging.DataEvent(CInt(logItem.Channel), logItem.Time, pnlDataLog.DataEventType.EventStart)
                Logging.DataEvents.Add(startEvent)
            Case TetraEventType.OverRangeOff, TetraEventType.Alarm1Off, TetraEventType.Alarm2Off, TetraEventType.StelAlarmOff, TetraEventType.TwaAlarmOff, TetraEventType.Alarm3Off, TetraEventType.Alarm4Off
                ' F2 rounds to two decimals, for example 12.345 shows as "12.35".
                data = logItem.FloatData.ToString("F2")
                Dim endEvent As New pgLogging.DataEvent(CInt(logItem.Channel), logItem.Time, pnlDataLog.DataEventType.EventEnd)
                Logging.DataEvents.Add(endEvent)
            Case TetraEventType.FaultOn, TetraEventType.FaultOff, TetraEventType.FaultAcknowledged
                ' For fault events, EventByte holds the fault id.
                Dim faultId As TetraFaultId = CType(logItem.EventByte, TetraFaultId)
                data = LoadEStr(faultId)

                'Take the channel from the fault.
                Select Case faultId
                    Case TetraFaultId.SensorMissingCh1, TetraFaultId.SensorRangeCh1, TetraFaultId.CalExpiredCh1, TetraFaultId.SensorDriftCh1, TetraFaultId.ZeroFailCh1, TetraFaultId.SpanFailCh1
                        channel = LoadEStr(TetraBase.LoggingData.TetraEventLogItem.CHANNEL_TYPE.CH1)
                    Case TetraFaultId.SensorMissingCh2, TetraFaultId.SensorRangeCh2, TetraFaultId.CalExpiredCh2, TetraFaultId.SensorDriftCh2, TetraFaultId.ZeroFailCh2, TetraFaultId.SpanFailCh2
                        channel = LoadEStr(TetraBase.LoggingData.TetraEventLogItem.CHANNEL_TYPE.CH2)
                    Case TetraFaultId.SensorMissingCh3, TetraFaultId.SensorRangeCh3, TetraFaultId.CalExpiredCh3, TetraFaultId.SensorDriftCh3, TetraFaultId.ZeroFailCh3, TetraFaultId.SpanFailCh3
                        channel = LoadEStr(TetraBase.LoggingData.TetraEventLogItem.CHANNEL_TYPE.CH3)
                    Case TetraFaultId.SensorMissingCh4, TetraFaultId.SensorRangeCh4, TetraFaultId.CalExpiredCh4, TetraFaultId.SensorDriftCh4, TetraFaultId.ZeroFailCh4, TetraFaultId.SpanFailCh4
                        channel = LoadEStr(TetraBase.LoggingData.TetraEventLogItem.CHANNEL_TYPE.CH4)
                End Select
            Case TetraEventType.SpanFactor, TetraEventType.ZeroOffset
                data = logItem.FloatData.ToString("F5")
            Case TetraEventType.Diagnostic
                If logItem.EventByte = 0 Then
                    ' IntData divided by 1365, to one decimal; for example 5460 gives "4.0".
                    ' EventByte values other than 0 and 1 leave data empty.
                    data = "Battery level: " & (logItem.IntData / 1365).ToString("F1") & LoadStr("UNITVOLTS")
                ElseIf logItem.EventByte = 1 Then
                    data = "Temperature: " & logItem.IntData.ToString() & LoadStr("CELSIUS")
                End If
            ' IntData codes are reversed from ZeroConfirmation below: here 2 means confirmed,
            ' there 0 does. Other values leave data empty.
            Case TetraEventType.ZeroResult
                If logItem.IntData = 1 Then
                    data = LoadStr("ZERO_NOT_CONFIRMED")
                ElseIf logItem.IntData = 2 Then
                    data = LoadStr("ZERO_CONFIRMED")
                End If
            Case TetraEventType.ZeroConfirmation
                If logItem.IntData = 0 Then
                    data = LoadStr("ZERO_CONFIRMED")
                ElseIf logItem.IntData = 1 Then
                    data = LoadStr("ZERO_NOT_CONFIRMED")
                End If
            Case TetraEventType.PowerOff
                ' IntData is read as seconds; for example 3725 shows as "01:02:05".
                data = LoadStr("TIME") & ": " & TimeSpan.FromSeconds(logItem.IntData).ToString()
        End Select

        'Choose the item colour.
        Select Case logItem.EventID
            Case TetraEventType.PowerOn, TetraEventType.PowerOff
                colour = LogColours.PowerOn
            Case TetraEventType.Alarm1On, TetraEventType.Alarm1Off, TetraEventType.Alarm2On, TetraEventType.Alarm2Off, TetraEventType.StelAlarmOn, TetraEventType.StelAlarmOff, TetraEventType.TwaAlarmOn
                colour = LogColours.Alarm
            Case TetraEventType.FaultOn, TetraEventType.WarningOn, TetraEventType.InhibitOn, TetraEventType.OverRangeOn
                colour = LogColours.StatusSet
            Case TetraEventType.FaultAcknowledged, TetraEventType.FaultOff, TetraEventType.WarningOff, TetraEventType.OverRangeOff, TetraEventType.InhibitOff, TetraEventType.UserMarker
                colour = LogColours.StatusClear
            Case TetraEventType.AssertFail
                colour = LogColours.Assert
            Case TetraEventType.LogCorrupt
                colour = LogColours.Corrupt
            ' Any event id not listed above, including service events, gets the Service colour.
            Case Else
                colour = LogColours.Service
        End Select

        ' The row goes into CurrentGroup, which the group step at the top has just set.
        Dim item As New ListViewExItem(Logging.GetListView(), CurrentGroup, Nothing)
        item.AddSubItem(logItem.Time.ToString("dd/MMM/yyyy HH:mm:ss"))
        item.AddSubItem(eventName)
        item.AddSubItem(channel)
        item.AddSubItem(data)

        If AppLicenseManager.Type = Renriren.Controls.LicenseManager.LicenseType.EVT_Raw Then
            item.AddSubItem(logItem.Raw)
        End If

        item.Color = colour
        ' Category, TimeStamp and AddEventType register the row's event name and time with
        ' Logging, together with the row itself.
        item.Category = eventName
        item.TimeStamp = logItem.Time
        Logging.AddEventType(eventName)
        Logging.AddListViewItem(item)
    End Sub

    Private Sub bgwRead_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRead.RunWorkerCompleted

        'Unlock the feedback.
        Device.MBComms.LockFeedback(TxRxState.None)
        ' Reset here, not in the click handler, because the flag is already False after a cancel
        ' click but stays True after a normal finish.
        Me.ReadingEvent = False

        'Change the Read button text.
        Me.lblEventStatus.Text = LoadStr("Idle")
        Me.lblDataStatus.Text = LoadStr("Idle")
        Me.btnEvtRead.Text = LoadStr(If(Me.ReadingEvent, "Cancel", "Read"))

        Me.prgEvents.Mode = ProgressBar.ProgressBarMode.Progress
        ' The bar is filled whether the read finished or was cancelled.
        prgEvents.Value = prgEvents.Max

        SetUILock(Me.ReadingEvent)

        'Enable or disable the clear button.
        btnEvtClear.Enabled = True

        'Enable or disable the grpGasData.
        grpGasData.Enabled = True

        ' Shows any rows left over from the batches of ten, then tells Logging that event loading
        ' has finished.
        Logging.RefreshLog()
        Logging.EventsComplete()
    End Sub

    ''' <summary>
    ''' Resets the section list to empty Start and End columns and hides it; runs at construction
    ''' and at the start of each gas read.
    ''' </summary>
    Private Sub Clear()
        Me.lvwReports.Items.Clear()
        Me.lvwReports.Columns.Clear()
        'Add the report name column.
        Me.lvwReports.AddColumn(LoadStr("Start"), 100)
        Me.lvwReports.AddColumn(LoadStr("End"), 100)
        Me.lvwReports.Visible = False

        Me.lvwReports.Items.Clear()
        lvwReports.Populate()
    End Sub

    ''' <summary>
    ''' One row per gas section; Tag keeps the section so that a selection can hand it back to
    ''' Logging.
    ''' </summary>
    Sub AddSection(sect As pgLogging.LogSection)
        Dim item As New ListViewExItem(Me.lvwReports, Nothing, Nothing)
        item.Text = sect.StartTime.ToString("dd/MMM/yyyy HH:mm:ss")
        item.AddSubItem(sect.StartTime.ToString("dd/MMM/yyyy HH:mm:ss"))
        item.AddSubItem(sect.EndTime.ToString("dd/MMM/yyyy HH:mm:ss"))
        item.Tag = sect
        Me.lvwReports.AddItem(item)
        Me.lvwReports.Populate()
    End Sub

#End Region

#Region "Gas Data"

    Private Sub lvwReports_SelectedItemChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvwReports.SelectedItemChanged
        If Me.lvwReports.SelectedItem IsNot Nothing Then
            ' Tag holds the LogSection stored by AddSection.
            Dim sect As pgLogging.LogSection = Me.lvwReports.SelectedItem.Tag
            Logging.SetSection(sect, True)
        End If
    End Sub

    Private Sub btnGasRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGasRead.Click

        Me.ReadingGas = Not Me.ReadingGas
        Me.prgData.Value = 0
        ' The bar starts in Busy mode; the first progress report switches it to Progress.
        Me.prgData.Max = 100

        'Change the Read button text.
        If Me.ReadingGas Then

            ' Empties the section list so that sections from an earlier read do not remain.
            Me.Clear()

            Me.prgData.Mode = ProgressBar.ProgressBarMode.Busy
            Me.Logging.SetMode(False)
            bgwDataRead.WorkerReportsProgress = True
            bgwDataRead.WorkerSupportsCancellation = True
            If Not bgwDataRead.IsBusy Then bgwDataRead.RunWorkerAsync()
            Me.lblDataStatus.Text = LoadStr("Starting")
        Else
            Me.prgData.Mode = ProgressBar.ProgressBarMode.Progress
            bgwDataRead.CancelAsync()
            Me.lblDataStatus.Text = LoadStr("Cancelling")
        End If

        'Enable or disable the form.
        SetUILock(Me.ReadingGas)
        ' The section list is shown on both start and cancel.
        Me.lvwReports.Visible = True
        btnGasRead.Text = LoadStr(If(Me.ReadingGas, "Cancel", "Read"))

        'Enable or disable the clear button.
        btnGasClear.Enabled = Not Me.ReadingGas

        'Enable or disable the grpEvents.
        grpEvents.Enabled = Not Me.ReadingGas
    End Sub

    Private Sub btnGasClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGasClear.Click

        'Display the confirm dialog.
        If (CrowconMessageBox(LoadStr("ConfirmClearLogs"), "Confirm", MessageBoxButtons.YesNo, Nothing, False, "")) <> DialogResult.No Then
            Me.Logging.Clear()
            ' Returns Logging to event mode after it is cleared.
            Me.Logging.SetMode(True)
            Me.lvwReports.Visible = False
            Me.prgData.Mode = ProgressBar.ProgressBarMode.Busy
            Me.lblDataStatus.Text = LoadStr("Busy")
            Me.Enabled = False

            'Enable or disable the form.
            SetUILock(True)
            Me.bgwClear.RunWorkerAsync(LOG_TYPE.DATA)
        End If
    End Sub

    Private Sub bgwDataRead_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwDataRead.DoWork
        Dim dev As TetraBase = Device

        Device.MBComms.LockFeedback(TxRxState.RX_Logs)
        dev.Logging.PerformRead(LOG_TYPE.DATA, Me.bgwDataRead)
        ' The whole TetraLog is returned, not PerformRead's value; the completion handler scans
        ' its sections for items.
        e.Result = dev.Logging.DataLogs
    End Sub

    Private Sub bgwDataRead_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwDataRead.ProgressChanged

        Me.prgData.Mode = ProgressBar.ProgressBarMode.Progress

        'Update the bar.
        Me.prgData.Value = e.ProgressPercentage
        Me.lblDataStatus.Text = LoadStr("Reading")

        If e.UserState IsNot Nothing Then
            ' Each reported section is built on a new worker so the UI thread is not held; its
            ' completion handler runs back on the UI thread.
            Dim proc As BackgroundWorker = New BackgroundWorker
            AddHandler proc.DoWork, AddressOf bgwDataProcess_DoWork
            AddHandler proc.RunWorkerCompleted, AddressOf bgwDataProcess_RunWorkerCompleted

            proc.RunWorkerAsync(e.UserState)
        End If
    End Sub
    ''' <summary>
    ''' Builds a LogSection from a device section: one series per channel index of each subsection,
    ''' with points spaced by the subsection interval. Returns Nothing when no usable series
    ''' remains.
    ''' </summary>
    Public Function AddDataSection(tetraSection As TetraBase.LoggingData.TetraLogSection, type As DeviceType, serial As String, events As Boolean) As pgLogging.LogSection

        'Make a new section based on the gassection.
        Dim newSect As New pgLogging.LogSection
        newSect.Type = type
        newSect.Serial = serial

        For Each subsect As TetraBase.LoggingData.TetraLogSubSection In tetraSection.SubSections
            Console.WriteLine(subsect.Interval.ToString)
            For i As Integer = 0 To subsect.Name.Count - 1
                ' Time restarts at the section start for each channel, so all channels of a
                ' subsection share the same timestamps.
                Dim time As Date = tetraSection.Time
                Dim N As String = subsect.Name(i)
                Dim U As String = subsect.Unit(i)

                'Get the series from the new section.
                Dim ser As pgLogging.GasSeries = newSect.GetSeries(N, U, i)

                'Set the series colour.
                ser.Colour = AppSettings.ChartGasColour(i + 1)

                For Each datalog As TetraBase.LoggingData.TetraDataLogItem In subsect.Items
                    Dim value = datalog.Value(i)
                    ' Zero readings are skipped but time still advances; with a 30 s interval and
                    ' values 1.2, 0, 1.5, points land at start and start+60 s.
                    If value <> 0 Then
                        ser.AddPoint(time, value)
                    End If
                    time = time.AddSeconds(subsect.Interval)
                Next

                'Remove invalid sets.
                If Not ser.IsValid Then
                    ' The key is the plain concatenation, for example "O2", "%" and 0 give "O2%0".
                    newSect.Series.Remove(ser.Name & ser.Unit & ser.Index.ToString)
                End If
            Next
        Next

        'If there aren't any series then drop the section.
        If newSect.Series.Count = 0 Then
            Return Nothing
        End If

        ' Only the first series is checked for points before the section is kept.
        If newSect.Series.First.Value.Points.Count = 0 Then
            Return Nothing
        End If

        newSect.CalculateTimes()
        ' Passing Logging lets the section take in event data from the event log.
        If events Then newSect.RetrieveEvents(Logging)

        Return newSect

    End Function
    Private Sub bgwDataRead_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwDataRead.RunWorkerCompleted

        'Release the feedback.
        Device.MBComms.LockFeedback(TxRxState.None)

        ' The result is used only when the read raised no error.
        Dim log As TetraBase.LoggingData.TetraLog = If(e.Error Is Nothing, e.Result, Nothing)

        'Test for no logs.
        Dim anyLogs As Boolean = e.Error IsNot Nothing
        If log IsNot Nothing Then
            For Each sect As TetraBase.LoggingData.TetraLogSection In log.Sections
                If sect.ItemCount > 0 Then
                    anyLogs = True
                    Exit For
                End If
            Next
        End If

        Me.prgData.Mode = ProgressBar.ProgressBarMode.Progress
        Me.prgData.Value = Me.prgData.Max
        Me.ReadingGas = False
        Me.lblEventStatus.Text = LoadStr("Idle")
        Me.lblDataStatus.Text = LoadStr("Idle")
        Me.btnGasRead.Text = LoadStr(If(Me.ReadingGas, "Cancel", "Read"))

        'Enable or disable the form.
        SetUILock(Me.ReadingGas)
        Me.btnGasClear.Enabled = True
        grpEvents.Enabled = True

        'Indicate to the user when the device holds no logs.
        If Not anyLogs Then
            CrowconMessageBox(MainForm, LoadStr("NoLogsOnDevice"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
        End If

        'Then refresh the database display.
        Logging.RefreshDatabaseList()

    End Sub

    Private Sub bgwDataProcess_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' The Finally releases the mutex even if AddDataSection throws; the exception then reaches
        ' RunWorkerCompleted as e.Error.
        LogReadMutex.WaitOne()
        Try
            e.Result = AddDataSection(e.Argument, Device.Type, Device.Serial, True)
        Finally
            LogReadMutex.ReleaseMutex()
        End Try
    End Sub

    Private Sub bgwDataProcess_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)

        ' Sections that failed, or that AddDataSection dropped as Nothing, are ignored.
        If e.Error Is Nothing AndAlso e.Result IsNot Nothing Then
            Dim result As pgLogging.LogSection = e.Result
            AddSection(result)
            Logging.AddDataSection(CType(result, pgLogging.LogSection))

        End If

    End Sub

#End Region

#Region "Gas And Event"

    Private Sub bgwClear_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwClear.DoWork
        ' e.Argument is the LOG_TYPE from the clicked clear button.
        CType(Device, TetraBase).Logging.ClearLog(e.Argument)
    End Sub

    Private Sub bgwClear_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwClear.RunWorkerCompleted

        Me.lblDataStatus.Text = LoadStr("Idle")
        Me.prgData.Mode = ProgressBar.ProgressBarMode.Progress

        Me.lblEventStatus.Text = LoadStr("Idle")
        Me.prgEvents.Mode = ProgressBar.ProgressBarMode.Progress

        ' Runs even if ClearLog threw, so the page is always enabled again after a clear.
        Me.Enabled = True

        'Enable or disable the form.
        SetUILock(False)
    End Sub

#End Region

End Class
