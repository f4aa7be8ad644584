' Stand-in for the framework's event logging page (base of the program's pgLogging): the Database tab
' (stored logs), the Device tab, the Filtering tab, the event list, the legend, the CSV export command
' with its path picker, and the log sections and series the chart shows.
Imports System.Xml.Linq
Imports Renriren.Device

Namespace Renriren.Controls
    Public Class pgLogging
        Inherits Page

        ''' <summary>A marker on the chart: an event of one channel (0 = first) at a time.</summary>
        Public Class DataEvent
            Public Property Channel As Integer
            Public Property Time As Date
            Public Property Type As pnlDataLog.DataEventType
            Public Sub New(channel As Integer, time As Date, type As pnlDataLog.DataEventType)
                Me.Channel = channel
                Me.Time = time
                Me.Type = type
            End Sub
        End Class

        ''' <summary>One gas trace: timed readings (an empty point is a gap).</summary>
        Public Class GasSeries
            Public Class GasPoint
                Public Property Time As Date
                Public Property Value As Single
                Public Property IsEmpty As Boolean
            End Class
            Public Property Name As String
            Public Property Unit As String
            Public Property Index As Integer
            Public Property Colour As Color
            Public ReadOnly Property Points As New List(Of GasPoint)

            Private ReadOnly Property Readings As IEnumerable(Of Single)
                Get
                    Return Points.Where(Function(p) Not p.IsEmpty).Select(Function(p) p.Value)
                End Get
            End Property
            Public ReadOnly Property Min As Single
                Get
                    Return If(IsValid, Readings.Min(), 0)
                End Get
            End Property
            Public ReadOnly Property Max As Single
                Get
                    Return If(IsValid, Readings.Max(), 0)
                End Get
            End Property
            ''' <summary>ppm traces use the left axis, the others (%vol, %LEL) the right.</summary>
            Public ReadOnly Property LeftYAxis As Boolean
                Get
                    Return String.Equals(Unit, "ppm", StringComparison.OrdinalIgnoreCase) OrElse Unit = AppGlobals.ActiveLanguage.LoadString("UnitPPM")
                End Get
            End Property
            ''' <summary>A series with no real reading is not drawn.</summary>
            Public ReadOnly Property IsValid As Boolean
                Get
                    Return Readings.Any()
                End Get
            End Property
            Public Sub AddPoint(time As Date, value As Single)
                Points.Add(New GasPoint With {.Time = time, .Value = value})
            End Sub
            Public Sub AddEmptyPoint(time As Date)
                Points.Add(New GasPoint With {.Time = time, .IsEmpty = True})
            End Sub
        End Class

        ''' <summary>One logging session of an instrument, ready to chart.</summary>
        Public Class LogSection
            Public Property Type As DeviceType
            Public Property Serial As String
            Public Property StartTime As Date
            Public Property EndTime As Date
            Public ReadOnly Property Series As New Dictionary(Of String, GasSeries)
            Public ReadOnly Property Events As New List(Of DataEvent)

            Public Function GetSeries(name As String, unit As String, index As Integer) As GasSeries
                Dim key As String = name & unit & index.ToString()
                If Not Series.ContainsKey(key) Then Series.Add(key, New GasSeries With {.Name = name, .Unit = unit, .Index = index})
                Return Series(key)
            End Function

            Public Sub CalculateTimes()
                Dim times = Series.Values.SelectMany(Function(s) s.Points).Select(Function(p) p.Time).ToList()
                If times.Count = 0 Then Return
                StartTime = times.Min()
                EndTime = times.Max()
            End Sub

            ''' <summary>Takes the events the page has read (its DataEvents) that fall in this session.</summary>
            Public Sub RetrieveEvents(logging As pgLogging)
                AttachEvents(CType(CObj(logging).DataEvents, IEnumerable(Of DataEvent)))
            End Sub

            Public Sub AttachEvents(found As IEnumerable(Of DataEvent))
                SyncLock found
                    Events.AddRange(found.Where(Function(e) e.Time >= StartTime AndAlso e.Time <= EndTime AndAlso Not Events.Contains(e)))
                End SyncLock
            End Sub
        End Class

        Protected tcLog As New TabControl With {.Dock = DockStyle.Left, .Width = 340}
        Protected tpDatabase As New TabPage With {.TxtIdentifier = "LogDatabase", .Text = "Database"}
        Protected tpDevice As New TabPage With {.TxtIdentifier = "LogDevice", .Text = "Device"}
        Protected tpFiltering As New TabPage With {.TxtIdentifier = "LogFiltering", .Text = "Filtering"}
        Protected pnlLog As New Panel With {.Dock = DockStyle.Fill}
        Protected lvwLogs As New ListViewEx With {.Dock = DockStyle.Fill, .UseGroups = True}
        Protected pnlLegend As New pnlLogLegend With {.Dock = DockStyle.Bottom}
        Protected DatabasePage As pgLogDatabase
        Protected DevicePage As New Page
        Protected UnsupportedPage As New pgLogUnsupported
        Protected WithEvents btnExport As New Button With {.Identifier = "ExportCSV", .Text = "Export to CSV", .Dock = DockStyle.Top, .Height = 30}
        ''' <summary>The event filter: one box per event name; an unticked name is hidden.</summary>
        Protected WithEvents clbEvents As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
        Private ReadOnly LogItems As New List(Of ListViewExItem)
        Private ReadOnly HiddenEvents As New HashSet(Of String)

        Public Sub New()
            DatabasePage = New pgLogDatabase(Me)
            tcLog.TabPages.AddRange({tpDatabase, tpDevice, tpFiltering})
            tpFiltering.Controls.Add(clbEvents)
            pnlLog.Controls.Add(lvwLogs)
            Controls.AddRange({pnlLog, pnlLegend, btnExport, tcLog})
            AddHandler tcLog.Selecting, Sub(s, e) e.Cancel = tcLog.TabChangeLock
            AddHandler tpDevice.ControlAdded, Sub(s, e) GateLicence(e.Control)
        End Sub

        ''' <summary>Applies the licence to a device page and keeps it applied when the page re-enables a
        ''' control the licence disables.</summary>
        Private Sub GateLicence(ctrl As Control)
            AppGlobals.LicenseManager.Apply(ctrl)
            If ctrl.GetType().GetProperty("LicenseType") IsNot Nothing Then
                RemoveHandler ctrl.EnabledChanged, AddressOf Relicense
                AddHandler ctrl.EnabledChanged, AddressOf Relicense
            End If
            For Each c As Control In ctrl.Controls
                GateLicence(c)
            Next
        End Sub

        Private Sub Relicense(sender As Object, e As EventArgs)
            If CType(sender, Control).Enabled Then AppGlobals.LicenseManager.Apply(sender)
        End Sub

        Public Overridable Sub Clear()
            LogItems.Clear()
            HiddenEvents.Clear()
            clbEvents.Items.Clear()
            lvwLogs.Items.Clear()
            lvwLogs.Columns.Clear()
            lvwLogs.Groups.Clear()
            lvwLogs.Populate()
        End Sub

        Public Function GetListView() As ListViewEx
            Return lvwLogs
        End Function

        Public Sub AddColumn(text As String, width As Integer)
            lvwLogs.AddColumn(text, width)
        End Sub

        ''' <summary>Starts a session group in the event list.</summary>
        Public Function AddGroup(time As Date) As ListViewExGroup
            Dim g As New ListViewExGroup With {.Header = time.ToString("dd/MMM/yyyy HH:mm:ss")}
            lvwLogs.Groups.Add(g)
            Return g
        End Function

        ''' <summary>Adds an event name to the filter (shown).</summary>
        Public Sub AddEventType(name As String)
            If Not clbEvents.Items.Contains(name) Then clbEvents.Items.Add(name, True)
        End Sub

        Public Sub AddListViewItem(item As ListViewExItem)
            If item.Group IsNot Nothing AndAlso Not lvwLogs.Groups.Contains(item.Group) Then lvwLogs.Groups.Add(item.Group)
            LogItems.Add(item)
        End Sub

        ''' <summary>Shows the events whose name the filter leaves ticked.</summary>
        Public Sub RefreshLog()
            lvwLogs.Items.Clear()
            lvwLogs.Items.AddRange(LogItems.Where(Function(i) Not HiddenEvents.Contains(i.Category)))
            lvwLogs.Populate()
        End Sub

        Public Sub EventsComplete()
            RefreshLog()
        End Sub

        Private Sub clbEvents_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles clbEvents.ItemCheck
            Dim name As String = CStr(clbEvents.Items(e.Index))
            If e.NewValue = CheckState.Checked Then HiddenEvents.Remove(name) Else HiddenEvents.Add(name)
            RefreshLog()
        End Sub

        ''' <summary>The export command: picks the file, then exports the current view.</summary>
        Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
            Using d As New SaveFileDialog With {.Filter = "CSV (*.csv)|*.csv", .DefaultExt = "csv", .AddExtension = True}
                If d.ShowDialog(Me) = DialogResult.OK Then ExportToCSV(d.FileName)
            End Using
        End Sub

        ''' <summary>Writes the shown events (the list's columns) to a CSV file.</summary>
        Protected Overridable Sub ExportToCSV(path As String)
            Dim lines As New List(Of String) From {CsvLine(lvwLogs.Columns.Select(Function(c) c.Text))}
            lines.AddRange(lvwLogs.Items.Select(Function(i) CsvLine(i.SubItems)))
            IO.File.WriteAllLines(path, lines)
        End Sub

        Public Shared Function CsvLine(fields As IEnumerable(Of String)) As String
            Return String.Join(",", fields.Select(Function(f) If(f IsNot Nothing AndAlso f.IndexOfAny({","c, """"c, ControlChars.Lf}) >= 0, """" & f.Replace("""", """""") & """", f)))
        End Function

        ''' <summary>Decodes the raw event records stored with a log into chart markers (none by default).</summary>
        Protected Overridable Function ParseRawEvents(type As DeviceType, rawEvents As List(Of String)) As List(Of DataEvent)
            Return New List(Of DataEvent)
        End Function

        ''' <summary>Reloads the stored-log list (safe before the page has been opened).</summary>
        Public Sub RefreshDatabaseList()
            DatabasePage.RefreshList()
        End Sub

        ''' <summary>Opens a stored log on the chart: its first session, then the others appended, with
        ''' the markers decoded from its raw event records.</summary>
        Public Sub OpenStoredLog(file As String)
            Dim x As XElement = XElement.Load(file)
            Dim type = CType([Enum].Parse(GetType(DeviceType), x.@type), DeviceType)
            Dim events = ParseRawEvents(type, x.Element("RawEvents").Elements("Event").Select(Function(e) e.Value).ToList())
            Dim page As Object = Me
            page.SetMode(False)
            Dim first As Boolean = True
            For Each s In x.Element("DataLog").Elements("Session")
                Dim sect As New LogSection With {.Type = type, .Serial = x.@serial}
                Dim time As Date = CDate(s.@Start)
                Dim chans = s.Elements("Gas").ToList()
                For Each r In s.Elements()
                    If r.Name = "Gap" Then time = CDate(r.@Time)
                    If r.Name <> "Reading" Then Continue For
                    Dim v = r.Value.Split({" "c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
                    For j = 0 To Math.Min(chans.Count, v.Length) - 1
                        Dim index As Integer = If(type = DeviceType.GasPro OrElse type = DeviceType.T4, j + 1, j)
                        Dim ser = sect.GetSeries(chans(j).@Name, chans(j).@Units, index)
                        ser.Colour = AppGlobals.AppSettings.ChartGasColour(j + 1)
                        ser.AddPoint(time, Single.Parse(v(j), Globalization.CultureInfo.InvariantCulture))
                    Next
                    time = time.AddSeconds(CInt(If(s.@Interval, "60")))
                Next
                If sect.Series.Count = 0 Then Continue For
                sect.CalculateTimes()
                sect.AttachEvents(events)
                If first Then page.SetSection(sect, True) Else page.AddSection(sect)
                first = False
            Next
        End Sub
    End Class

    ''' <summary>The Database tab: the stored logs, newest first; Open charts the selected one.</summary>
    Public Class pgLogDatabase
        Inherits Page
        Private ReadOnly Logging As pgLogging
        Public ReadOnly lvwStored As New ListView With {.View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False, .Dock = DockStyle.Fill}
        Private WithEvents btnOpen As New Button With {.Identifier = "LogOpen", .Text = "Open", .Dock = DockStyle.Bottom, .Height = 30}

        Public Sub New(logging As pgLogging)
            Me.Logging = logging
            Controls.AddRange({lvwStored, btnOpen})
            AddHandler lvwStored.DoubleClick, AddressOf btnOpen_Click
            ' Mono lays a list rebuilt on a hidden tab out with its rows over its header: rebuild it when shown.
            AddHandler lvwStored.VisibleChanged, Sub() If lvwStored.Visible Then RefreshList()
        End Sub

        Public Overrides Sub Init()
            MyBase.Init()
            RefreshList()
        End Sub

        Public Sub RefreshList()
            Dim lang = AppGlobals.ActiveLanguage
            lvwStored.Items.Clear()
            lvwStored.Columns.Clear()
            For Each id In {"Type", "Serial", "LogDownloaded", "LogSessions"}
                lvwStored.Columns.Add(lang.LoadString(id), 80)
            Next
            For Each f In LogStore.List()
                Dim x As XElement = XElement.Load(f)
                lvwStored.Items.Add(New ListViewItem({x.@type, x.@serial, x.@downloaded, x.Element("DataLog").Elements("Session").Count().ToString()}) With {.Tag = f})
            Next
        End Sub

        Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
            If lvwStored.SelectedItems.Count > 0 Then Logging.OpenStoredLog(CStr(lvwStored.SelectedItems(0).Tag))
        End Sub
    End Class

    ''' <summary>The Device tab for an instrument whose logs cannot be downloaded (or none connected).</summary>
    Public Class pgLogUnsupported
        Inherits Page
        Public Sub New()
            Controls.Add(New Label With {.Identifier = "LogNotSupported", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
        End Sub
    End Class
End Namespace
