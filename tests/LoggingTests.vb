Imports System.Reflection
Imports System.Threading
Imports System.Xml.Linq
Imports Renriren.Controls
Imports Renriren.Device

''' <summary>The event logging page (pgLogging with pgLogTetra / pgLogHarmony) against simulated instruments.</summary>
Public Class LoggingTests
    Public Sub New()
        IO.Directory.CreateDirectory(TestSupport.DataFolder)   ' stored logs go to the tests' own data folder
    End Sub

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

    ''' <summary>A simulated instrument from this XML, read as a scan reads it.</summary>
    Private Shared Function Instrument(Of T As Portable)(type As DeviceType, serial As String, xml As String) As T
        Dim dev As Portable = Simulator.Create(type)
        dev.Instrument = XElement.Parse(xml)
        dev.Instrument.SetAttributeValue("Serial", serial)
        dev.GetIDData()
        Return CType(dev, T)
    End Function

    ''' <summary>A fresh copy of the instruments file's instrument of the family.</summary>
    Private Shared Function FromFile(family As String) As Portable
        Dim dev As Portable = Simulator.Create(CType([Enum].Parse(GetType(DeviceType), family), DeviceType))
        dev.Instrument = New XElement(Simulator.Instruments.Root.Elements("Instrument").First(Function(x) x.@Family = family))
        dev.GetIDData()
        Return dev
    End Function

    ''' <summary>Builds the logging page for an instrument in a shown window, as the sidebar does.</summary>
    Private Shared Function OpenPage(dev As Portable, Optional page As PortablesPro.pgLogging = Nothing) As PortablesPro.pgLogging
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        page = If(page, New PortablesPro.pgLogging)
        AppGlobals.AppSettings.ScanOnStartup = False
        Dim f As New frmMain With {.Width = 1000, .Height = 700}   ' the main window the pages' message boxes sit on
        page.Dock = DockStyle.Fill
        f.Controls.Add(page)
        f.Show()
        page.SetDevice(dev)
        page.Init()
        Return page
    End Function

    Private Shared Function Find(Of T As Control)(root As Control) As T
        For Each c As Control In root.Controls
            If TypeOf c Is T Then Return CType(c, T)
            Dim inner = Find(Of T)(c)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Private Shared Sub WaitFor(cond As Func(Of Boolean))
        Dim until = Now.AddSeconds(20)
        While Not cond() AndAlso Now < until
            Application.DoEvents()
            Thread.Sleep(5)
        End While
        Application.DoEvents()
        Assert.True(cond(), "timed out")
    End Sub

    ''' <summary>Answers the next message box (within 20 s) with the button of this result; tells whether it has.</summary>
    Private Shared Function Answer(result As DialogResult) As Func(Of Boolean)
        Dim answered As Boolean = False, until = Now.AddSeconds(20)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If Now > until Then t.Stop()
                               For Each f In Application.OpenForms.OfType(Of MessageBoxForm).ToList()
                                   t.Stop()
                                   answered = True
                                   f.DialogResult = result
                               Next
                           End Sub
        t.Start()
        Return Function() answered
    End Function

    Private Shared Sub Invoke(target As Object, handler As String)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {Nothing, EventArgs.Empty})
    End Sub

    Private Shared Sub ReadEvents(read As Renriren.Controls.Button)
        read.PerformClick()
        Assert.Equal("Cancel", read.Text)
        WaitFor(Function() read.Text = "Read")
    End Sub

    Private Shared Sub Download(read As Renriren.Controls.Button, reports As ListViewEx, sessions As Integer)
        read.PerformClick()
        WaitFor(Function() read.Text = "Read" AndAlso reports.Items.Count = sessions)
    End Sub

    Private Class ExportingLogging
        Inherits PortablesPro.pgLogging
        Public Sub Export(path As String)
            ExportToCSV(path)
        End Sub
        Public Function Parse(type As DeviceType, raw As List(Of String)) As List(Of DataEvent)
            Return ParseRawEvents(type, raw)
        End Function
    End Class

    <Fact>
    Public Sub OpeningThePageShowsTheFamilyPageOrTheUnsupportedPage()
        Dim t3 = OpenPage(Instrument(Of T3)(DeviceType.T3, "T3-1", T3Log))
        Assert.NotNull(Find(Of PortablesPro.pgLogTetra)(t3))
        Assert.NotNull(Find(Of pgLogDatabase)(t3))
        Dim gp = OpenPage(Instrument(Of GasPro)(DeviceType.GasPro, "GP-1", T4Log))
        Assert.NotNull(Find(Of PortablesPro.pgLogHarmony)(gp))
        Dim virt = OpenPage(New T4 With {.Type = DeviceType.T4, .Serial = "stored"})
        Assert.NotNull(Find(Of pgLogUnsupported)(virt))
        Assert.Null(Find(Of PortablesPro.pgLogHarmony)(virt))
    End Sub

    <Theory>
    <InlineData("T3")>
    <InlineData("T4")>
    <InlineData("GasPro")>
    Public Sub TheInstrumentsFileLogsAreReadAndDownloaded(family As String)
        Dim dev = FromFile(family)
        Dim page = OpenPage(dev)
        Dim tetra = Find(Of PortablesPro.pgLogTetra)(page), harm = Find(Of PortablesPro.pgLogHarmony)(page)
        Dim events = dev.Instrument.Element("EventLog").Elements().Count()
        ReadEvents(If(tetra IsNot Nothing, tetra.btnEvtRead, harm.btnEvtRead))
        Assert.Equal(events, page.GetListView().Items.Count)
        Dim sessions = dev.Instrument.Element("DataLog").Elements().Count()
        Download(If(tetra IsNot Nothing, tetra.btnGasRead, harm.btnGasRead), If(tetra IsNot Nothing, tetra.lvwReports, harm.lvwReports), sessions)
        Assert.True(Find(Of pnlDataLog)(page).SectionSelected)
    End Sub

    ''' <summary>The main window as the program sets it up (Main): the logging page behind the sidebar button.</summary>
    Private Class MainLike
        Inherits frmMain
        Public ReadOnly Logging As New PortablesPro.pgLogging
        Public Sub New()
            LoggingPage = Logging
            pnlSideBar.btnEventLogging.Page = Logging
        End Sub
        Public Sub ClickEventLogging()
            pnlSideBar.btnEventLogging.PerformClick()
        End Sub
    End Class

    <Fact>
    Public Sub TheSidebarOpensTheLoggingPageForTheChosenInstrument()
        AppGlobals.AppSettings.ScanOnStartup = False
        Using f As New MainLike
            f.Show()
            f.ChooseDevice(FromFile("GasPro"))
            f.ClickEventLogging()
            Assert.Same(f.Logging, AppGlobals.ActivePage)
            Assert.NotNull(Find(Of PortablesPro.pgLogHarmony)(f.Logging))
            f.ChooseDevice(Nothing)
            f.ClickEventLogging()
            Assert.NotNull(Find(Of pgLogUnsupported)(f.Logging))
        End Using
    End Sub

    <Fact>
    Public Sub ReadingTheT3EventLogGroupsItBySessionWithoutTheRawColumn()
        Dim page = OpenPage(Instrument(Of T3)(DeviceType.T3, "T3-2", T3Log))
        Dim tetra = Find(Of PortablesPro.pgLogTetra)(page)
        ReadEvents(tetra.btnEvtRead)
        Dim list = page.GetListView()
        Assert.Equal(7, list.Items.Count)
        Assert.Equal(2, list.Items.Select(Function(i) i.Group).Distinct().Count())
        Assert.Equal({"Time", "ID", "Channel", "Data"}, list.Columns.Select(Function(c) c.Text).ToArray())
        Assert.All(list.Items, Sub(i) Assert.Equal(4, i.SubItems.Count))
        Assert.Equal({"02/Mar/2026 08:12:00", "Alarm 1 off", "Channel 1", "12.25"}, list.Items(2).SubItems.ToArray())
        Assert.Equal("Channel 2", list.Items(4).SubItems(2))  ' the fault's channel, not the event's
        Assert.Equal("Time: 01:02:05", list.Items(5).SubItems(3))
        Assert.Equal({pnlDataLog.DataEventType.EventStart, pnlDataLog.DataEventType.EventEnd, pnlDataLog.DataEventType.Marker}, page.DataEvents.Select(Function(e) e.Type).ToArray())
    End Sub

    <Fact>
    Public Sub ReadingTheT4EventLogDecodesDataAndMarkers()
        Dim page = OpenPage(Instrument(Of T4)(DeviceType.T4, "T4-1", T4Log))
        Dim harm = Find(Of PortablesPro.pgLogHarmony)(page)
        ReadEvents(harm.btnEvtRead)
        Dim list = page.GetListView()
        Assert.Equal(7, list.Items.Count)
        Assert.Equal(2, list.Items.Select(Function(i) i.Group).Distinct().Count())
        Assert.Equal("12.50 ppm", list.Items(2).SubItems(3))
        Assert.Equal({pnlDataLog.DataEventType.Alarm, pnlDataLog.DataEventType.Dose}, page.DataEvents.Select(Function(e) e.Type).ToArray())
    End Sub

    <Fact>
    Public Sub ClearingTheEventLogIsGatedAndEmptiesTheInstrumentLog()
        Dim dev = Instrument(Of T4)(DeviceType.T4, "T4-2", T4Log)
        Dim page = OpenPage(dev)
        Dim harm = Find(Of PortablesPro.pgLogHarmony)(page)
        Assert.False(harm.btnEvtClear.Enabled)
        ReadEvents(harm.btnEvtRead)
        Assert.False(harm.btnEvtClear.Enabled)    ' re-enabling after a read keeps the licence gate
        Dim confirmed = Answer(DialogResult.Yes)
        Invoke(harm, "btnEvtClear_Click")
        Assert.True(confirmed())          ' from behind the licence check
        WaitFor(Function() harm.Enabled)
        Assert.Empty(dev.Instrument.Element("EventLog").Elements())
        Assert.NotEmpty(dev.Instrument.Element("DataLog").Elements())
        ReadEvents(harm.btnEvtRead)
        Assert.Empty(page.GetListView().Items)
    End Sub

    <Fact>
    Public Sub DownloadingTheDataLogListsAndStoresTheSessions()
        Dim page = OpenPage(Instrument(Of T3)(DeviceType.T3, "T3-3", T3Log))
        Dim tetra = Find(Of PortablesPro.pgLogTetra)(page)
        Download(tetra.btnGasRead, tetra.lvwReports, 2)
        Dim stored = LogStore.List().Select(Function(f) XElement.Load(f)).First(Function(x) x.@serial = "T3-3")
        Assert.Equal("T3", stored.@type)
        Assert.Equal(2, stored.Element("DataLog").Elements("Session").Count())
        Assert.Equal(7, stored.Element("RawEvents").Elements().Count())
        Dim sect = tetra.lvwReports.Items.Select(Function(i) CType(i.Tag, pgLogging.LogSection)).First(Function(s) s.StartTime.Day = 2)
        Dim co = sect.Series.Values.First(Function(s) s.Name = "CO")
        ' A zero reading is left out but still takes its interval.
        Assert.Equal({5.0F, 40.0F}, co.Points.Select(Function(p) p.Value).ToArray())
        Assert.Equal(#3/2/2026 8:02:00 AM#, co.Points(1).Time)
        Assert.Equal({1.0F, 2.0F, 3.0F}, sect.Series.Values.First(Function(s) s.Name = "H2S").Points.Select(Function(p) p.Value).ToArray())
    End Sub

    <Fact>
    Public Sub ClearingTheDataLogLeavesNothingToDownload()
        Dim dev = Instrument(Of T3)(DeviceType.T3, "T3-4", T3Log)
        Dim page = OpenPage(dev)
        Dim tetra = Find(Of PortablesPro.pgLogTetra)(page)
        Assert.False(tetra.btnGasClear.Enabled)
        Dim confirmed = Answer(DialogResult.Yes)
        Invoke(tetra, "btnGasClear_Click")
        Assert.True(confirmed())
        WaitFor(Function() tetra.Enabled)
        Assert.Empty(dev.Instrument.Element("DataLog").Elements())
        Dim told = Answer(DialogResult.OK)        ' "There are no logs on the device."
        tetra.btnGasRead.PerformClick()
        WaitFor(Function() tetra.btnGasRead.Text = "Read" AndAlso told())
        Assert.Empty(tetra.lvwReports.Items)
        Assert.False(LogStore.List().Any(Function(f) XElement.Load(f).@serial = "T3-4"))
    End Sub

    <Fact>
    Public Sub ChartingASessionShowsItsReadingsAndAlarmMarkers()
        Dim page = OpenPage(Instrument(Of GasPro)(DeviceType.GasPro, "GP-2", T4Log))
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
        Assert.Equal({0F, 55.0F, 3.0F}, co.Points.Select(Function(p) p.Value).ToArray())
        Assert.Equal(#5/10/2026 12:00:00 PM#, co.Points(2).Time)   ' after the time separator
        Assert.Equal(1, co.Index)
        Assert.False(sect.Series.Values.First(Function(s) s.Name = "CH4").LeftYAxis)
        Assert.Contains(sect.Events, Function(e) e.Type = pnlDataLog.DataEventType.Alarm AndAlso e.Time = #5/10/2026 10:01:00 AM#)
        Dim other = harm.lvwReports.Items.First(Function(i) i IsNot first)
        page.AddSection(CType(other.Tag, pgLogging.LogSection))
        Assert.Equal(3, chart.Sections.Count)     ' first, empty block, appended
        Assert.Null(chart.Sections(1))
    End Sub

    <Fact>
    Public Sub SwitchingModesSwapsTheListAndTheChart()
        Dim page = OpenPage(Instrument(Of T3)(DeviceType.T3, "T3-5", T3Log))
        Dim pnlLog = page.GetListView().Parent
        Dim filterTab = CType(Find(Of CheckedListBox)(page).Parent, TabPage)
        page.SetMode(False)
        Assert.IsType(Of pnlDataLog)(pnlLog.Controls.Cast(Of Control).Single())
        Assert.IsType(Of pnlDataFiltering)(filterTab.Controls.Cast(Of Control).Single())
        page.SetMode(True)
        Assert.IsType(Of ListViewEx)(pnlLog.Controls.Cast(Of Control).Single())
        Assert.IsType(Of CheckedListBox)(filterTab.Controls.Cast(Of Control).Single())
    End Sub

    <Fact>
    Public Sub ExportWritesTheShownEventsOrTheChartedReadings()
        Dim page = CType(OpenPage(Instrument(Of T3)(DeviceType.T3, "T3-6", T3Log), New ExportingLogging), ExportingLogging)
        Dim tetra = Find(Of PortablesPro.pgLogTetra)(page)
        ReadEvents(tetra.btnEvtRead)
        Dim file = IO.Path.Combine(TestSupport.DataFolder, "events.csv")
        IO.Directory.CreateDirectory(TestSupport.DataFolder)
        Dim asked = Answer(DialogResult.No)
        page.Export(file)
        Assert.True(asked())
        Dim lines = IO.File.ReadAllLines(file)
        Assert.Equal("Time,ID,Channel,Data", lines(0))
        Assert.Equal(8, lines.Length)
        Assert.Equal("02/Mar/2026 08:12:00,Alarm 1 off,Channel 1,12.25", lines(3))
        Download(tetra.btnGasRead, tetra.lvwReports, 2)
        tetra.lvwReports.SelectedItem = tetra.lvwReports.Items.First(Function(i) CType(i.Tag, pgLogging.LogSection).StartTime.Day = 2)
        asked = Answer(DialogResult.No)
        page.Export(file)
        Assert.True(asked())
        lines = IO.File.ReadAllLines(file)
        Assert.Equal("Time,Gas,Unit,Value", lines(0))
        Assert.Contains("2026-03-02T08:02:00,CO,ppm,40", lines)
    End Sub

    <Fact>
    Public Sub AStoredT4LogIsListedAfterARestartAndOpensWithItsMarkers()
        Dim page = OpenPage(Instrument(Of T4)(DeviceType.T4, "T4-STORED", T4Log))
        Dim harm = Find(Of PortablesPro.pgLogHarmony)(page)
        Download(harm.btnGasRead, harm.lvwReports, 2)
        Dim restarted As New PortablesPro.pgLogging
        restarted.RefreshDatabaseList()           ' before the page is opened
        restarted = OpenPage(Nothing, restarted)
        Dim db = Find(Of pgLogDatabase)(restarted)
        Dim row = db.lvwStored.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = "T4-STORED")
        Assert.Equal({"T4", "T4-STORED"}, {row.SubItems(0).Text, row.SubItems(1).Text})
        restarted.OpenStoredLog(CStr(row.Tag))
        Dim chart = Find(Of pnlDataLog)(restarted)
        Assert.Equal(3, chart.Sections.Count)
        Dim sect = chart.Sections(0)
        Assert.Equal({0F, 55.0F, 3.0F}, sect.Series.Values.First(Function(s) s.Name = "CO").Points.Select(Function(p) p.Value).ToArray())
        ' Decoded from the raw records: the alarm activation; the unknown comms-lost subtype is dropped.
        Assert.Contains(sect.Events, Function(e) e.Type = pnlDataLog.DataEventType.Alarm AndAlso e.Channel = 1)
        Assert.DoesNotContain(sect.Events, Function(e) e.Time = #5/10/2026 10:04:00 AM#)
    End Sub

    Private Shared Function Record(id As Harmony.EVENT_TYPE, channel As Integer, int As Short) As String
        Dim rec(35) As Byte
        rec(0) = CByte(id) : rec(1) = CByte(channel)
        BitConverter.GetBytes(CUInt(1700000000)).CopyTo(rec, 2)
        BitConverter.GetBytes(int).CopyTo(rec, 6)
        Return String.Join(",", rec)
    End Function

    <Fact>
    Public Sub RawEventRecordsMapToChartEventsForHarmonyOnly()
        Dim page As New ExportingLogging
        Dim H = Harmony.LoggingData.HarmonyEventLogItem.CHANNEL_TYPE.CH_DATE_TIME
        Dim raw As New List(Of String) From {
            Record(Harmony.EVENT_TYPE.TWO_STAGE_CONFIGURATION, 0, 0), Record(Harmony.EVENT_TYPE.TWO_STAGE_CONFIGURATION, 0, 1),
            Record(Harmony.EVENT_TYPE.COMMS_RESTORED, 2, 2), Record(Harmony.EVENT_TYPE.COMMS_LOST, 2, 7),
            Record(Harmony.EVENT_TYPE.FAULT_ALARM, CInt(H), 0), Record(Harmony.EVENT_TYPE.PowerOn, 5, 0)}
        Dim events = page.Parse(DeviceType.GasPro, raw)
        Assert.Equal({pnlDataLog.DataEventType.TwoStageDisable, pnlDataLog.DataEventType.TwoStageEnable, pnlDataLog.DataEventType.CommsRestoredRF, pnlDataLog.DataEventType.None},
                     events.Select(Function(e) e.Type).ToArray())
        Assert.Equal(2, events(2).Channel)
        Assert.Empty(page.Parse(DeviceType.T3, raw))
        Assert.Throws(Of IndexOutOfRangeException)(Function() page.Parse(DeviceType.T4, New List(Of String) From {"1,2,3"}))
    End Sub
End Class
