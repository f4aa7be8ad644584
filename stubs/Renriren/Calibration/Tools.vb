' Stand-in for the framework's calibration page and tool framework: the base pgCalibrate (live-reading worker,
' chart timers, tool tabs), ToolContainer (a tool's pages shown one after another in its tab), ToolPage,
' ToolStart, ToolPageChannels, the ToolPageProg base, and the cal/bump result containers.
Imports System.ComponentModel
Imports System.Xml.Linq
Imports Renriren.Device

Namespace Renriren.Controls
    Public Class pgCalibrate
        Inherits Page
        Protected pnlHeader As New Panel With {.Dock = DockStyle.Top, .Height = 338}
        Protected tcTools As New TabControl With {.Dock = DockStyle.Fill}
        Protected tpZero As New TabPage With {.TxtIdentifier = "Zero"}
        Protected tpCalibrate As New TabPage With {.TxtIdentifier = "Calibrate"}
        Protected tpBump As New TabPage With {.TxtIdentifier = "BumpTest"}
        Protected WithEvents Worker As New BackgroundWorker
        Protected WithEvents bgwAreYouThere As New BackgroundWorker
        Protected WithEvents tmrScroll As New Timer With {.Interval = 50}
        Protected WithEvents tmrChart As New Timer With {.Interval = 1000}
        Public ZeroContainer, CaliContainer, BumpContainer As ToolContainer
        Private ReadOnly Selected(8), Done(8) As Boolean

        Public Sub New()
            tcTools.TabPages.AddRange({tpZero, tpCalibrate, tpBump})
            Controls.Add(tcTools)
            Controls.Add(pnlHeader)
        End Sub

        ''' <summary>Channel 1..8 ticked on the channels page.</summary>
        Public Property ChannelSelected(idx As Integer) As Boolean
            Get
                Return Selected(idx)
            End Get
            Set(value As Boolean)
                Selected(idx) = value
            End Set
        End Property

        ''' <summary>Channel 1..8 has its result for the tool run in progress.</summary>
        Public Property ChannelDone(idx As Integer) As Boolean
            Get
                Return Done(idx)
            End Get
            Set(value As Boolean)
                Done(idx) = value
            End Set
        End Property

        ''' <summary>Shows the page: translation, licensing, the tool tabs, then the live readings.</summary>
        Public Overrides Sub Init()
            MyBase.Init()
            InitTools()
            tmrScroll.Start()
            tmrChart.Start()
        End Sub

        Public Overridable Sub InitTools()
        End Sub

        Protected Overridable Sub EnterCalBumpTool(sender As Object, e As EventArgs)
        End Sub

        Protected Overridable Sub ExitCalBumpTool(sender As Object, e As EventArgs)
        End Sub

        ''' <summary>About once a second, while the page is shown, reads the instrument's live values.</summary>
        Private Sub tmrChart_Tick_Read(sender As Object, e As EventArgs) Handles tmrChart.Tick
            If Not Visible OrElse Device Is Nothing Then Return
            If Not Worker.IsBusy AndAlso Not bgwAreYouThere.IsBusy Then Worker.RunWorkerAsync()
        End Sub

        Private Sub Worker_DoWork(sender As Object, e As DoWorkEventArgs) Handles Worker.DoWork
            e.Result = Device.Operational.ReadFromDevice()
        End Sub

        ''' <summary>After a failed read: asks whether the instrument still answers.</summary>
        Private Sub bgwAreYouThere_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwAreYouThere.DoWork
            e.Result = Device.AreYouThere()
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Not Visible Then tmrChart.Stop() : tmrScroll.Stop()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then tmrChart.Dispose() : tmrScroll.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>One tool (zero, calibrate or bump test): its pages shown in turn in its tab, the sub-type chosen
    ''' on the way, and one result container per channel.</summary>
    Public Class ToolContainer
        Public Property Type As FeatureType
        Public Property Tag As Object
        Public Property CalPage As pgCalibrate
        Public Property DataContainers As New List(Of ToolDataContainer)
        Public ReadOnly Pages As List(Of ToolPage)
        Public ReadOnly Feature As FeatureType
        Private Current As Integer
        Private ReadOnly Made As New List(Of ToolDataContainer)
        Public Event EnterTool As EventHandler
        Public Event ExitTool As EventHandler

        Public Sub New(page As pgCalibrate, feature As FeatureType, tabs As TabControl, tab As TabPage, pages As List(Of ToolPage), tag As Object)
            CalPage = page : Me.Feature = feature : Type = feature : Me.Tag = tag : Me.Pages = pages
            For Each old In tab.Controls.OfType(Of ToolPage).ToList()
                tab.Controls.Remove(old)
            Next
            For Each p In pages
                p.Container = Me
                p.Dock = DockStyle.Fill
                p.Visible = False
                tab.Controls.Add(p)
                p.BringToFront()
            Next
            pages(0).Visible = True
        End Sub

        ''' <summary>The tool starts: fresh result containers, one per channel, filled from the instrument.</summary>
        Friend Sub Start()
            Type = Feature
            DataContainers.Clear()
            Dim dev As Portable = CalPage.Device
            For i = 1 To dev.ChannelCount
                Dim ch As Channel = dev.Channels(i - 1)
                Dim d As ToolDataContainer = If(Feature = FeatureType.BumpTest, CType(New BumpDataContainer, ToolDataContainer), New CalDataContainer)
                d.GasName = ch.Name : d.GasUnit = dev.Unit(i) : d.Range = ch.Range
                d.AlarmOne = ch.Alarm1Level : d.AlarmTwo = ch.Alarm2Level
                DataContainers.Add(d)
            Next
            Made.Clear() : Made.AddRange(DataContainers)
            RaiseEvent EnterTool(Me, EventArgs.Empty)
        End Sub

        Friend Sub ShowPage(idx As Integer)
            Pages(Current).Visible = False
            Current = idx
            Pages(idx).Visible = True
            Pages(idx).Init()
        End Sub

        Friend Sub NextPage()
            If Current < Pages.Count - 1 Then ShowPage(Current + 1)
        End Sub

        ''' <summary>Ends the tool (finished or abandoned): back to the start page.</summary>
        Friend Sub Cancel()
            Pages(Current).Visible = False
            Current = 0
            Pages(0).Visible = True
            RaiseEvent ExitTool(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Keeps the tool's results (channels done, and channels whose result a page brought in from the
        ''' store) in the instrument's user database, where the service pages keep their calibration reports: a
        ''' Reports row per run and a row per channel in its container's table.</summary>
        Public Sub WriteData()
            Dim dev As Portable = CalPage.Device
            Dim key As Integer
            dev.DBComms.WriteValuesToTable("Reports", New List(Of DatabaseComms.ReadWriteObject) From {
                New DatabaseComms.ReadWriteObject("Tool", Type.ToString(), DatabaseComms.ReadWriteObject.FieldType.Str),
                New DatabaseComms.ReadWriteObject("DeviceType", CInt(dev.Type), DatabaseComms.ReadWriteObject.FieldType.Int),
                New DatabaseComms.ReadWriteObject("Created", InstrumentTime.CalcSecs(Now), DatabaseComms.ReadWriteObject.FieldType.Int),
                New DatabaseComms.ReadWriteObject("DeviceSerial", dev.Serial, DatabaseComms.ReadWriteObject.FieldType.Str),
                New DatabaseComms.ReadWriteObject("DeviceFirmware", dev.Version, DatabaseComms.ReadWriteObject.FieldType.Str)}, key, True, "ID")
            For i = 1 To DataContainers.Count
                If Not CalPage.ChannelDone(i) AndAlso Made.Contains(DataContainers(i - 1)) Then Continue For
                Dim c As Object = DataContainers(i - 1) ' a CalDataContainer or BumpDataContainer: its table and row
                Dim row As List(Of DatabaseComms.ReadWriteObject) = c.GetReadWriteCollection()
                row.Add(New DatabaseComms.ReadWriteObject("Index", i, DatabaseComms.ReadWriteObject.FieldType.Int))
                row.Add(New DatabaseComms.ReadWriteObject("ReportKey", key, DatabaseComms.ReadWriteObject.FieldType.Int))
                dev.DBComms.WriteValuesToTable(c.TableName, row, 0, True, "ID")
            Next
        End Sub
    End Class

    Public Class ToolPage
        Inherits UserControl
        Public Shadows Property Container As ToolContainer

        Public Overridable Sub Init()
            AppGlobals.ActiveLanguage.Translate(Me)
            InitLicensing()
        End Sub

        Public Sub InitLicensing()
            AppGlobals.LicenseManager.Apply(Me)
        End Sub

        Protected Sub OnNextPage()
            Container.NextPage()
        End Sub

        Protected Sub OnCancel()
            Container.Cancel()
        End Sub

        Protected Sub OnRestart()
            Container.ShowPage(0)
        End Sub

        ''' <summary>A themed button docked at the foot of the page.</summary>
        Protected Function AddButton(id As String, click As EventHandler) As Button
            Dim b As New Button With {.Identifier = id, .Name = "btn" & id, .Dock = DockStyle.Right, .Width = 120}
            AddHandler b.Click, click
            Dim bar As Control = Controls("pnlButtons")
            If bar Is Nothing Then
                bar = New System.Windows.Forms.Panel With {.Name = "pnlButtons", .Dock = DockStyle.Bottom, .Height = 32}
                Controls.Add(bar)
            End If
            bar.Controls.Add(b)
            Return b
        End Function
    End Class

    ''' <summary>A tool's first page: what the tool does, and a button that starts it.</summary>
    Public Class ToolStart
        Inherits ToolPage
        Public ReadOnly lblInfo As New Label With {.Dock = DockStyle.Fill}
        Public ReadOnly btnStart As Button

        Public Sub New(str As String)
            lblInfo.Identifier = str
            Controls.Add(lblInfo)
            btnStart = AddButton("Start", AddressOf Start_Click)
        End Sub

        Private Sub Start_Click(sender As Object, e As EventArgs)
            Container.Start()
            OnNextPage()
        End Sub
    End Class

    ''' <summary>The user ticks the channels the tool acts on; channels with a result already are not offered.</summary>
    Public Class ToolPageChannels
        Inherits ToolPage
        Public ReadOnly flpChannels As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
        Public ReadOnly btnNext As Button

        Public Sub New()
            Controls.Add(flpChannels)
            AddButton("Cancel", Sub() OnCancel())
            btnNext = AddButton("Next", AddressOf Next_Click)
        End Sub

        Public Overrides Sub Init()
            flpChannels.Controls.Clear()
            Dim dev As Portable = Container.CalPage.Device
            For i = 1 To dev.ChannelCount
                flpChannels.Controls.Add(New CheckBox With {.Text = dev.GasName(i), .AutoSize = True, .Checked = Not Container.CalPage.ChannelDone(i), .Enabled = Not Container.CalPage.ChannelDone(i)})
            Next
            MyBase.Init()
        End Sub

        Private Sub Next_Click(sender As Object, e As EventArgs)
            For i = 1 To 8
                Container.CalPage.ChannelSelected(i) = i <= flpChannels.Controls.Count AndAlso CType(flpChannels.Controls(i - 1), CheckBox).Checked
            Next
            OnNextPage()
        End Sub
    End Class

    ''' <summary>A progress page: runs bgwRun_DoWork on a worker; a True result moves on, anything else ends the tool.</summary>
    Public Class ToolPageProg
        Inherits ToolPage
        Protected WithEvents bgwRun As New BackgroundWorker
        Public ReadOnly lblInfo As New Label With {.Dock = DockStyle.Fill}
        Public ReadOnly prgBar As New ProgressBar With {.Dock = DockStyle.Bottom, .Height = 20, .Mode = ProgressBar.ProgressBarMode.Busy}

        Public Sub New()
        End Sub

        Public Sub New(str As String)
            lblInfo.Identifier = str
            Controls.Add(lblInfo)
            Controls.Add(prgBar)
        End Sub

        Public Overrides Sub Init()
            MyBase.Init()
            If Not bgwRun.IsBusy Then bgwRun.RunWorkerAsync()
        End Sub

        Protected Overridable Sub bgwRun_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwRun.DoWork
            e.Result = True
        End Sub

        Private Sub bgwRun_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwRun.RunWorkerCompleted
            If e.Error Is Nothing AndAlso Object.Equals(e.Result, True) Then OnNextPage() Else OnCancel()
        End Sub
    End Class

    ''' <summary>One channel's figures for a tool run.</summary>
    Partial Public Class ToolDataContainer
        Public Property GasName As String = ""
        Public Property GasUnit As String = ""
        Public Property Range As Single
        Public Property AlarmOne As Single
        Public Property AlarmTwo As Single
    End Class

    Partial Public Class CalDataContainer
        Inherits ToolDataContainer
        Public Property Result As Harmony.CAL_RESULT
        Public Property CalDue As Date
        Public Property CalLevel As Single
        Public Property CrossCalGas As String = ""
        Public Property CrossCalLevel As Single
        Public Property IsCrossCal As Boolean
        Public Property PreCal As Single
        Public Property PostCal As Single
    End Class

    Partial Public Class BumpDataContainer
        Inherits ToolDataContainer
        Public Property Result As Harmony.CAL_RESULT
        Public Property BumpDue As Date
        Public Property BumpType As Integer
        Public Property BumpCriteria As String = ""
        Public Const ChannelTable As String = "ReportBumpChannels"
        Public TableName As String = ChannelTable

        ''' <summary>This channel's fields, as a row of the bump table.</summary>
        Public Function GetReadWriteCollection() As List(Of DatabaseComms.ReadWriteObject)
            Dim n = DatabaseComms.ReadWriteObject.FieldType.Number, t = DatabaseComms.ReadWriteObject.FieldType.Text
            Return New List(Of DatabaseComms.ReadWriteObject) From {
                New DatabaseComms.ReadWriteObject("GasName", GasName, t), New DatabaseComms.ReadWriteObject("GasUnit", GasUnit, t),
                New DatabaseComms.ReadWriteObject("Range", Range, n), New DatabaseComms.ReadWriteObject("AlarmOne", AlarmOne, n),
                New DatabaseComms.ReadWriteObject("AlarmTwo", AlarmTwo, n), New DatabaseComms.ReadWriteObject("BumpType", BumpType, n),
                New DatabaseComms.ReadWriteObject("BumpCriteria", BumpCriteria, t), New DatabaseComms.ReadWriteObject("BumpDue", InstrumentTime.CalcSecs(BumpDue), n),
                New DatabaseComms.ReadWriteObject("Result", CInt(Result), n)}
        End Function
    End Class
End Namespace
