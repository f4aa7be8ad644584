Imports System.Reflection
Imports System.Threading
Imports System.Xml.Linq
Imports Renriren.Controls
Imports Renriren.Device

''' <summary>The event logging page (pgLogging with pgLogTetra / pgLogHarmony) in the program's main window, against simulated instruments.</summary>
Public Class LoggingTests
    Public Sub New()
        IO.Directory.CreateDirectory(TestSupport.DataFolder)   ' stored logs go to the tests' own data folder
    End Sub

    ''' <summary>
    ''' Event Channel values are zero-based: Channel='0' is listed as "Channel 1". A PowerOn inside
    ''' the log starts a new group, so the seven events split into two groups.
    ''' </summary>
    Private Const T3Log As String =
        "<Instrument Family='T3'><Channel Index='1' Gas='CO' Units='ppm'/><Channel Index='2' Gas='H2S' Units='ppm'/>" &
        "<EventLog>" &
        "<Event Time='2026-03-02T08:00:00' Id='PowerOn' Channel='4'/>" &
        "<Event Time='2026-03-02T08:10:00' Id='Alarm1On' Channel='0' Float='35.5'/>" &
        "<Event Time='2026-03-02T08:12:00' Id='Alarm1Off' Channel='0' Float='12.25'/>" &
        "<Event Time='2026-03-02T08:20:00' Id='UserMarker' Channel='1'/>" &
        "<Event Time='2026-03-02T08:30:00' Id='FaultOn' Channel='0' Byte='2'/>" &
        "<Event Time='2026-03-02T09:00:00' Id='PowerOff' Channel='4' Int='3725'/>" &
        "<Event Time='2026-03-03T07:00:00' Id='PowerOn' Channel='4'/>" &
        "</EventLog><DataLog>" &
        "<Session Start='2026-03-02T08:00:00' Interval='60'><Gas Name='CO' Units='ppm'/><Gas Name='H2S' Units='ppm'/>" &
        "<Reading>5 1</Reading><Reading>0 2</Reading><Reading>40 3</Reading></Session>" &
        "<Session Start='2026-03-03T07:00:00' Interval='30'><Gas Name='CO' Units='ppm'/><Gas Name='H2S' Units='ppm'/>" &
        "<Reading>2 4</Reading><Reading>3 5</Reading></Session>" &
        "</DataLog></Instrument>"

    ''' <summary>
    ''' The Gap element restarts the session clock: the reading after it takes the Gap's time
    ''' instead of the next interval.
    ''' </summary>
    Private Const T4Log As String =
        "<Instrument Family='T4'><Channel Index='1' Gas='CO' Units='ppm'/><Channel Index='2' Gas='CH4' Units='%LEL'/>" &
        "<EventLog>" &
        "<Event Time='2026-05-10T10:00:00' Id='PowerOn' Channel='5'/>" &
        "<Event Time='2026-05-10T10:01:00' Id='High' Channel='0'/>" &
        "<Event Time='2026-05-10T10:02:00' Id='TWA' Channel='0' Float='12.5'/>" &
        "<Event Time='2026-05-10T10:03:00' Id='ALARM_ACTIVATION' Channel='1'/>" &
        "<Event Time='2026-05-10T10:04:00' Id='COMMS_LOST' Channel='0' Int='9'/>" &
        "<Event Time='2026-05-10T10:05:00' Id='SettingsEvent' Channel='6'/>" &
        "<Event Time='2026-05-11T09:00:00' Id='WarmupEvent' Channel='5'/>" &
        "</EventLog><DataLog>" &
        "<Session Start='2026-05-10T10:00:00' Interval='60'><Gas Name='CO' Units='ppm'/><Gas Name='CH4' Units='%LEL'/>" &
        "<Reading>0 1.5</Reading><Reading>55 2</Reading><Gap Time='2026-05-10T12:00:00'/><Reading>3 0</Reading></Session>" &
        "<Session Start='2026-05-11T09:00:00' Interval='10'><Gas Name='CO' Units='ppm'/><Gas Name='CH4' Units='%LEL'/>" &
        "<Reading>1 0</Reading><Reading>2 0</Reading></Session>" &
        "</DataLog></Instrument>"

    ''' <summary>
    ''' Shared, so each OpenPage disposes the previous window before opening a new one, and tests
    ''' reach the sidebar through it.
    ''' </summary>
    Private Shared Window As PortablesPro.Main    ' the last main window opened; closed when the next one opens

    ''' <summary>Opens the program's main window, picks the instrument (or none) and opens Event logging from the sidebar.</summary>
    Private Shared Function OpenPage(dev As Portable) As PortablesPro.pgLogging
        ' The test thread is given a Windows Forms synchronization context, so work the page posts
        ' back to the UI during reads and downloads has somewhere to run.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Window?.Dispose()
        Window = ShowMain(False)
        Window.ChooseDevice(dev)
        ' The sidebar button is clicked rather than the page being built directly, so the page is
        ' created the way the main window creates it.
        Window.Controls.OfType(Of SideBar).Single().btnEventLogging.PerformClick()
        ' CType throws if the active page is not a logging page, which makes a wrong sidebar route
        ' fail here.
        Return CType(AppGlobals.ActivePage, PortablesPro.pgLogging)
    End Function

    ''' <summary>
    ''' Depth-first, pre-order search: each child's whole subtree is searched before its next
    ''' sibling, and the first match wins. Nothing comes back when no control of type T exists.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(root As Control) As T
        For Each c As Control In root.Controls
            If TypeOf c Is T Then Return CType(c, T)
            Dim inner = Find(Of T)(c)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>Calls a non-public method of the page (a handler gets no sender and empty event data).</summary>
    Private Shared Sub Invoke(target As Object, method As String, ParamArray args As Object())
        ' GetMethod with NonPublic and Instance looks up private handlers such as
        ' btnEvtClear_Click. When no method of that name exists, GetMethod returns Nothing and the
        ' call fails.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, If(args.Length > 0, args, {Nothing, EventArgs.Empty}))
    End Sub

    Private Shared Sub ReadEvents(read As Renriren.Controls.Button)
        read.PerformClick()
        ' The button must read "Cancel" straight after the click, which proves the read runs in
        ' the background; the helper then waits for the button to show "Read" again.
        Assert.Equal("Cancel", read.Text)
        WaitFor(Function() read.Text = "Read")
    End Sub

    Private Shared Sub Download(read As Renriren.Controls.Button, reports As ListViewEx, sessions As Integer)
        read.PerformClick()
        ' Both conditions are needed because the report rows can still be filling after the button
        ' has returned to "Read".
        WaitFor(Function() read.Text = "Read" AndAlso reports.Items.Count = sessions)
    End Sub

    ''' <summary>
    ''' The derived class gives the test a public route to ParseRawEvents, which is reachable only
    ''' from within a subclass.
    ''' </summary>
    Private Class ParsingLogging
        Inherits PortablesPro.pgLogging
        Public Function Parse(type As DeviceType, raw As List(Of String)) As List(Of DataEvent)
            Return ParseRawEvents(type, raw)
        End Function
    End Class

    <Theory>
    <InlineData("T3")>
    <InlineData("GasPro")>
    Public Sub TheInstrumentsFileLogsAreReadAndDownloaded(family As String)
        Dim dev = Instrument(family)
        Dim page = OpenPage(dev)                  ' picked in the program's main window
        Dim tetra = Find(Of PortablesPro.pgLogTetra)(page), harm = Find(Of PortablesPro.pgLogHarmony)(page)
        ' The expected row count comes from the simulated instrument's own EventLog, so the test
        ' holds for whichever family the theory passes.
        Dim events = dev.Instrument.Element("EventLog").Elements().Count()
        ReadEvents(If(tetra IsNot Nothing, tetra.btnEvtRead, harm.btnEvtRead))
        Assert.Equal(events, page.GetListView().Items.Count)
        Dim sessions = dev.Instrument.Element("DataLog").Elements().Count()
        ' The T3 page and the Harmony page expose the same buttons and list under different types,
        ' hence the paired If expressions.
        Download(If(tetra IsNot Nothing, tetra.btnGasRead, harm.btnGasRead), If(tetra IsNot Nothing, tetra.lvwReports, harm.lvwReports), sessions)
        Assert.True(Find(Of pnlDataLog)(page).SectionSelected)
    End Sub

    <Fact>
    Public Sub TheSidebarOpensTheLoggingPageForThePickedInstrument()
        Dim page = OpenPage(Instrument("T3"))
        Assert.True(Find(Of PortablesPro.pgLogTetra)(page).Visible)     ' the Device tab is shown
        Assert.NotNull(Find(Of pgLogDatabase)(page))
        Dim bar = Window.Controls.OfType(Of SideBar).Single()
        ' Choosing another instrument and clicking the sidebar again reuses the same logging page
        ' and swaps in the Harmony view.
        Window.ChooseDevice(Instrument("GasPro"))
        bar.btnEventLogging.PerformClick()
        Assert.Same(page, AppGlobals.ActivePage)
        Assert.True(Find(Of PortablesPro.pgLogHarmony)(page).Visible)
        ' With no instrument chosen, the page shows pgLogUnsupported and the Harmony view is
        ' removed, not merely hidden.
        Window.ChooseDevice(Nothing)
        bar.btnEventLogging.PerformClick()
        Assert.NotNull(Find(Of pgLogUnsupported)(page))
        Assert.Null(Find(Of PortablesPro.pgLogHarmony)(page))
    End Sub

    <Fact>
    Public Sub ReadingTheT3EventLogGroupsItBySessionWithoutTheRawColumn()
        Dim page = OpenPage(Instrument("T3", "T3-2", T3Log))
        Dim tetra = Find(Of PortablesPro.pgLogTetra)(page)
        ReadEvents(tetra.btnEvtRead)
        Dim list = page.GetListView()
        ' Seven events appear in two groups, split at the second PowerOn.
        Assert.Equal(7, list.Items.Count)
        Assert.Equal(2, list.Items.Select(Function(i) i.Group).Distinct().Count())
        ' Exactly four columns and four subitems per row; the raw record is not shown.
        Assert.Equal({"Time", "ID", "Channel", "Data"}, list.Columns.Select(Function(c) c.Text).ToArray())
        Assert.All(list.Items, Sub(i) Assert.Equal(4, i.SubItems.Count))
        ' Row 2 is the Alarm1Off event: Channel='0' appears as "Channel 1", and the Float appears
        ' as given.
        Assert.Equal({"02/Mar/2026 08:12:00", "Alarm 1 off", "Channel 1", "12.25"}, list.Items(2).SubItems.ToArray())
        Assert.Equal("Channel 2", list.Items(4).SubItems(2))  ' the fault's channel, not the event's
        ' PowerOff's Int of 3725 is shown as a duration: 3725 seconds is 1 hour, 2 minutes and 5
        ' seconds.
        Assert.Equal("Time: 01:02:05", list.Items(5).SubItems(3))
        ' Only the alarm on/off pair and the user marker become chart events; the power and fault
        ' events do not.
        Assert.Equal({pnlDataLog.DataEventType.EventStart, pnlDataLog.DataEventType.EventEnd, pnlDataLog.DataEventType.Marker}, page.DataEvents.Select(Function(e) e.Type).ToArray())
        ' A STEL alarm's span closes as the other alarms' do.
        page = OpenPage(Instrument("T3", "T3-7", T3Log.Replace("Alarm1O", "StelAlarmO")))
        ReadEvents(Find(Of PortablesPro.pgLogTetra)(page).btnEvtRead)
        Assert.Equal({pnlDataLog.DataEventType.EventStart, pnlDataLog.DataEventType.EventEnd, pnlDataLog.DataEventType.Marker}, page.DataEvents.Select(Function(e) e.Type).ToArray())
    End Sub

    <Fact>
    Public Sub ReadingTheT4EventLogDecodesDataAndMarkers()
        Dim page = OpenPage(Instrument("T4", "T4-1", T4Log))
        Dim harm = Find(Of PortablesPro.pgLogHarmony)(page)
        ReadEvents(harm.btnEvtRead)
        Dim list = page.GetListView()
        Assert.Equal(7, list.Items.Count)
        Assert.Equal(2, list.Items.Select(Function(i) i.Group).Distinct().Count())
        ' The TWA event's Float of 12.5 is given two decimals and the units of channel 0's gas, CO
        ' in ppm.
        Assert.Equal("12.50 ppm", list.Items(2).SubItems(3))
        ' On this family, "High" becomes an Alarm and "TWA" a Dose; the other events yield no
        ' chart event.
        Assert.Equal({pnlDataLog.DataEventType.Alarm, pnlDataLog.DataEventType.Dose}, page.DataEvents.Select(Function(e) e.Type).ToArray())
    End Sub

    <Fact>
    Public Sub ClearingTheEventLogIsGatedAndEmptiesTheInstrumentLog()
        Dim dev = Instrument("T4", "T4-2", T4Log)
        Dim page = OpenPage(dev)
        Dim harm = Find(Of PortablesPro.pgLogHarmony)(page)
        ' The clear button stays disabled before and after a read, so the handler is invoked
        ' directly to reach the confirmation.
        Assert.False(harm.btnEvtClear.Enabled)
        ReadEvents(harm.btnEvtRead)
        Assert.False(harm.btnEvtClear.Enabled)    ' re-enabling after a read keeps the licence gate
        Using confirmed As New BoxAnswerer(DialogResult.Yes)
            ' The BoxAnswerer answers Yes to the confirmation, letting the clear go ahead.
            Invoke(harm, "btnEvtClear_Click")
            Assert.NotEmpty(confirmed.Texts)          ' from behind the licence check
        End Using
        WaitFor(Function() harm.Enabled)
        ' Clearing empties only the EventLog element and leaves the DataLog sessions in place.
        Assert.Empty(dev.Instrument.Element("EventLog").Elements())
        Assert.NotEmpty(dev.Instrument.Element("DataLog").Elements())
        ReadEvents(harm.btnEvtRead)
        ' A fresh read of the emptied log leaves the list with no rows.
        Assert.Empty(page.GetListView().Items)
    End Sub

    <Fact>
    Public Sub DownloadingTheDataLogListsAndStoresTheSessions()
        Dim page = OpenPage(Instrument("T3", "T3-3", T3Log))
        Dim tetra = Find(Of PortablesPro.pgLogTetra)(page)
        Download(tetra.btnGasRead, tetra.lvwReports, 2)
        ' Each test uses its own serial, so the stored file can be picked out among those LogStore
        ' lists.
        Dim stored = LogStore.List().Select(Function(f) XElement.Load(f)).First(Function(x) x.@serial = "T3-3")
        Assert.Equal("T3", stored.@type)
        Assert.Equal(2, stored.Element("DataLog").Elements("Session").Count())
        ' All seven events from the instrument are stored as raw records next to the two sessions.
        Assert.Equal(7, stored.Element("RawEvents").Elements().Count())
        Dim sect = tetra.lvwReports.Items.Select(Function(i) CType(i.Tag, pgLogging.LogSection)).First(Function(s) s.StartTime.Day = 2)
        Dim co = sect.Series.Values.First(Function(s) s.Name = "CO")
        ' A zero reading is left out but still takes its interval.
        Assert.Equal({5.0F, 40.0F}, co.Points.Select(Function(p) p.Value).ToArray())
        ' The readings are 5, 0 and 40; the 40 is the third reading, so its time is the session
        ' start plus two 60-second intervals.
        Assert.Equal(#3/2/2026 8:02:00 AM#, co.Points(1).Time)
        Dim h2s = sect.Series.Values.First(Function(s) s.Name = "H2S")
        Assert.Equal({1.0F, 2.0F, 3.0F}, h2s.Points.Select(Function(p) p.Value).ToArray())
        ' The colours come from each gas's channel index in the settings, not from the gas's
        ' position in the session.
        Assert.Equal({AppGlobals.AppSettings.ChartGasColour(1), AppGlobals.AppSettings.ChartGasColour(2)}, {co.Colour, h2s.Colour})    ' each gas in its channel's colour, as on the Calibration page
        ' Both sessions show in the Device tab's list, and a clicked row charts its session.
        Dim rows = tetra.lvwReports.Controls.OfType(Of ListView).Single()
        ' Layout check: the second row lies wholly inside the list's client area, and the gas data
        ' group ends inside the page.
        Assert.True(rows.GetItemRect(1).Bottom <= rows.ClientSize.Height AndAlso tetra.grpGasData.Bottom <= tetra.Height)
        rows.Items(1).Selected = True
        ' The inner row's Tag is the ListViewExItem, whose own Tag is the LogSection; selecting
        ' the row charts that one section.
        Assert.Same(CType(rows.Items(1).Tag, ListViewExItem).Tag, Find(Of pnlDataLog)(page).Sections.Single())
    End Sub

    <Fact>
    Public Sub ClearingTheDataLogLeavesNothingToDownload()
        Dim dev = Instrument("T3", "T3-4", T3Log)
        Dim page = OpenPage(dev)
        Dim tetra = Find(Of PortablesPro.pgLogTetra)(page)
        ' The gas clear button starts disabled, so the handler is invoked directly, as for the
        ' event log.
        Assert.False(tetra.btnGasClear.Enabled)
        Using confirmed As New BoxAnswerer(DialogResult.Yes)
            Invoke(tetra, "btnGasClear_Click")
            Assert.NotEmpty(confirmed.Texts)
        End Using
        WaitFor(Function() tetra.Enabled)
        Assert.Empty(dev.Instrument.Element("DataLog").Elements())
        Using told As New BoxAnswerer        ' "There are no logs on the device."
            tetra.btnGasRead.PerformClick()
            ' With no sessions on the device, the read ends with a message box and not with report
            ' rows, so the wait needs both conditions.
            WaitFor(Function() tetra.btnGasRead.Text = "Read" AndAlso told.Texts.Count > 0)
        End Using
        Assert.Empty(tetra.lvwReports.Items)
        ' Nothing is stored for this serial when there was nothing to download.
        Assert.False(LogStore.List().Any(Function(f) XElement.Load(f).@serial = "T3-4"))
    End Sub

    <Fact>
    Public Sub ChartingASessionShowsItsReadingsAndAlarmMarkers()
        ' GasPro is loaded with the T4 log, so the Harmony event decoding and the T4 data layout
        ' are used together.
        Dim page = OpenPage(Instrument("GasPro", "GP-2", T4Log))
        Dim harm = Find(Of PortablesPro.pgLogHarmony)(page)
        ReadEvents(harm.btnEvtRead)
        Download(harm.btnGasRead, harm.lvwReports, 2)
        Dim chart = Find(Of pnlDataLog)(page)
        Assert.True(chart.SectionSelected)        ' the first session processed is charted at once
        Dim first = harm.lvwReports.Items.First(Function(i) CType(i.Tag, pgLogging.LogSection).StartTime.Day = 10)
        harm.lvwReports.SelectedItem = first
        Dim sect = chart.Sections.Single()
        Assert.Same(first.Tag, sect)
        Dim co = sect.Series.Values.First(Function(s) s.Name = "CO")
        ' Unlike the T3 download, the zero reading is kept here; the third point comes after the
        ' Gap.
        Assert.Equal({0F, 55.0F, 3.0F}, co.Points.Select(Function(p) p.Value).ToArray())
        Assert.Equal(#5/10/2026 12:00:00 PM#, co.Points(2).Time)   ' after the time separator
        ' The series Index is the gas's channel number, 1 for CO.
        Assert.Equal(1, co.Index)
        ' CH4, in %LEL, is not drawn against the left axis.
        Assert.False(sect.Series.Values.First(Function(s) s.Name = "CH4").LeftYAxis)
        Assert.Contains(sect.Events, Function(e) e.Type = pnlDataLog.DataEventType.Alarm AndAlso e.Time = #5/10/2026 10:01:00 AM#)
        Dim other = harm.lvwReports.Items.First(Function(i) i IsNot first)
        ' AddSection appends to what is already charted instead of replacing it.
        page.AddSection(CType(other.Tag, pgLogging.LogSection))
        Assert.Equal(3, chart.Sections.Count)     ' first, empty block, appended
        Assert.Null(chart.Sections(1))
    End Sub

    <Fact>
    Public Sub SwitchingModesSwapsTheListAndTheChart()
        Dim page = OpenPage(Instrument("T3", "T3-5", T3Log))
        ' The parent panel and the filter tab are captured first, because SetMode swaps the
        ' controls inside these same containers.
        Dim pnlLog = page.GetListView().Parent
        Dim filterTab = CType(Find(Of CheckedListBox)(page).Parent, TabPage)
        ' False selects data mode: the chart and its filter panel replace the event list and the
        ' checked filter list.
        page.SetMode(False)
        Assert.IsType(Of pnlDataLog)(pnlLog.Controls.Cast(Of Control).Single())
        Assert.IsType(Of pnlDataFiltering)(filterTab.Controls.Cast(Of Control).Single())
        page.SetMode(True)
        Assert.IsType(Of ListViewEx)(pnlLog.Controls.Cast(Of Control).Single())
        Assert.IsType(Of CheckedListBox)(filterTab.Controls.Cast(Of Control).Single())
        ' Shown again in data mode, the page still swaps its own filters back.
        page.SetMode(False)
        ' Init while in data mode, followed by a switch back, must still restore the event-mode
        ' filter list.
        page.Init()
        page.SetMode(True)
        Assert.IsType(Of CheckedListBox)(filterTab.Controls.Cast(Of Control).Single())
    End Sub

    <Fact>
    Public Sub ExportWritesTheShownEventsOrTheChartedReadings()
        Dim page = OpenPage(Instrument("T3", "T3-6", T3Log))
        Dim tetra = Find(Of PortablesPro.pgLogTetra)(page)
        ReadEvents(tetra.btnEvtRead)
        Dim file = IO.Path.Combine(TestSupport.DataFolder, "events.csv")
        IO.Directory.CreateDirectory(TestSupport.DataFolder)
        ' ExportToCSV asks a question once the file is written; it is answered No, and the
        ' non-empty Texts show the question was asked.
        Using asked As New BoxAnswerer(DialogResult.No)
            Invoke(page, "ExportToCSV", file)
            Assert.NotEmpty(asked.Texts)
        End Using
        Dim lines = IO.File.ReadAllLines(file)
        Assert.Equal("Time,ID,Channel,Data", lines(0))
        Assert.Equal(8, lines.Length)
        Assert.Equal("02/Mar/2026 08:12:00,Alarm 1 off,Channel 1,12.25", lines(3))
        Download(tetra.btnGasRead, tetra.lvwReports, 2)
        ' With a session charted, the same export writes readings, with times in ISO form, not the
        ' event list's display format.
        tetra.lvwReports.SelectedItem = tetra.lvwReports.Items.First(Function(i) CType(i.Tag, pgLogging.LogSection).StartTime.Day = 2)
        Using asked As New BoxAnswerer(DialogResult.No)
            Invoke(page, "ExportToCSV", file)
            Assert.NotEmpty(asked.Texts)
        End Using
        lines = IO.File.ReadAllLines(file)
        Assert.Equal("Time,Gas,Unit,Value", lines(0))
        Assert.Contains("2026-03-02T08:02:00,CO,ppm,40", lines)
    End Sub

    <Fact>
    Public Sub AStoredT4LogIsListedAfterARestartAndOpensWithItsMarkers()
        Dim page = OpenPage(Instrument("T4", "T4-STORED", T4Log))
        Dim harm = Find(Of PortablesPro.pgLogHarmony)(page)
        Download(harm.btnGasRead, harm.lvwReports, 2)
        ' A new window with no instrument stands in for a restart; the stored log must come from
        ' LogStore.
        Dim restarted = OpenPage(Nothing)         ' the program started again
        Dim db = Find(Of pgLogDatabase)(restarted)
        ' The stored row's Tag is the file path that OpenStoredLog takes.
        Dim row = db.lvwStored.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = "T4-STORED")
        Assert.Equal({"T4", "T4-STORED"}, {row.SubItems(0).Text, row.SubItems(1).Text})
        restarted.OpenStoredLog(CStr(row.Tag))
        Dim chart = Find(Of pnlDataLog)(restarted)
        ' Two sessions with an empty block between them, as AddSection produces.
        Assert.Equal(3, chart.Sections.Count)
        Dim sect = chart.Sections(0)
        Assert.Equal({0F, 55.0F, 3.0F}, sect.Series.Values.First(Function(s) s.Name = "CO").Points.Select(Function(p) p.Value).ToArray())
        ' Decoded from the raw records: the alarm activation; the unknown comms-lost subtype is dropped.
        Assert.Contains(sect.Events, Function(e) e.Type = pnlDataLog.DataEventType.Alarm AndAlso e.Channel = 1)
        Assert.DoesNotContain(sect.Events, Function(e) e.Time = #5/10/2026 10:04:00 AM#)
    End Sub

    Private Shared Function Record(id As Harmony.EVENT_TYPE, channel As Integer, int As Short) As String
        ' A 36-byte record: byte 0 is the event id, byte 1 the channel, bytes 2 to 5 a UInt32 and
        ' bytes 6 and 7 the Short, in BitConverter's machine byte order; the rest stay zero.
        Dim rec(35) As Byte
        rec(0) = CByte(id) : rec(1) = CByte(channel)
        BitConverter.GetBytes(CUInt(1700000000)).CopyTo(rec, 2)
        BitConverter.GetBytes(int).CopyTo(rec, 6)
        ' The record is passed as comma-separated decimal byte values, the form ParseRawEvents
        ' reads.
        Return String.Join(",", rec)
    End Function

    <Fact>
    Public Sub RawEventRecordsMapToChartEventsForHarmonyOnly()
        Dim page As New ParsingLogging
        Dim H = Harmony.LoggingData.HarmonyEventLogItem.CHANNEL_TYPE.CH_DATE_TIME
        Dim raw As New List(Of String) From {
            Record(Harmony.EVENT_TYPE.TWO_STAGE_CONFIGURATION, 0, 0), Record(Harmony.EVENT_TYPE.TWO_STAGE_CONFIGURATION, 0, 1),
            Record(Harmony.EVENT_TYPE.COMMS_RESTORED, 2, 2), Record(Harmony.EVENT_TYPE.COMMS_LOST, 2, 7),
            Record(Harmony.EVENT_TYPE.FAULT_ALARM, CInt(H), 0), Record(Harmony.EVENT_TYPE.PowerOn, 5, 0)}
        ' Six records give four events: the Short value picks disable (0) or enable (1) for
        ' two-stage configuration, and two of the last three records produce no event.
        Dim events = page.Parse(DeviceType.GasPro, raw)
        Assert.Equal({pnlDataLog.DataEventType.TwoStageDisable, pnlDataLog.DataEventType.TwoStageEnable, pnlDataLog.DataEventType.CommsRestoredRF, pnlDataLog.DataEventType.None},
                     events.Select(Function(e) e.Type).ToArray())
        Assert.Equal(2, events(2).Channel)
        ' A T3 yields no events from the same records, so the mapping applies to Harmony families
        ' only.
        Assert.Empty(page.Parse(DeviceType.T3, raw))
        ' A record shorter than the fields read raises IndexOutOfRangeException instead of being
        ' skipped.
        Assert.Throws(Of IndexOutOfRangeException)(Function() page.Parse(DeviceType.T4, New List(Of String) From {"1,2,3"}))
    End Sub
End Class
