' Stand-in for the framework's main window: menu (scan, device list, settings), sidebar of page buttons,
' page switching, the scan for instruments and the instrument clock check.
Imports System.ComponentModel
Imports Renriren.Device

Namespace Renriren.Controls
    ''' <summary>A sidebar button bound to the page it opens.</summary>
    Public Class SideBarButton
        Inherits Button
        Public Property Page As Page
        Public Property NeedsDevice As Boolean
    End Class

    ''' <summary>The sidebar: one button per page; the instrument's pages are enabled while one is selected.</summary>
    Public Class SideBar
        Inherits System.Windows.Forms.FlowLayoutPanel
        Public ReadOnly btnSummary As New SideBarButton With {.Name = "btnSummary", .Identifier = "Summary", .NeedsDevice = True}
        Public ReadOnly btnStatus As New SideBarButton With {.Name = "btnStatus", .Identifier = "Status", .NeedsDevice = True}
        Public ReadOnly btnCalibration As New SideBarButton With {.Name = "btnCalibration", .Identifier = "Calibration", .NeedsDevice = True}
        Public ReadOnly btnConfiguration As New SideBarButton With {.Name = "btnConfiguration", .Identifier = "Configuration", .NeedsDevice = True}
        Public ReadOnly btnSensors As New SideBarButton With {.Name = "btnSensors", .Identifier = "Sensors", .NeedsDevice = True}
        Public ReadOnly btnEventLogging As New SideBarButton With {.Name = "btnEventLogging", .Identifier = "EventLogging"}
        Public ReadOnly btnService As New SideBarButton With {.Name = "btnService", .Identifier = "Service"}
        Public ReadOnly btnReports As New SideBarButton With {.Name = "btnReports", .Identifier = "Reports"}
        Public ReadOnly btnFleet As New SideBarButton With {.Name = "btnFleet", .Identifier = "Fleet"}

        Public ReadOnly Property Buttons As SideBarButton()
            Get
                Return {btnSummary, btnStatus, btnCalibration, btnConfiguration, btnSensors, btnEventLogging, btnService, btnReports, btnFleet}
            End Get
        End Property

        Public Sub New()
            FlowDirection = FlowDirection.TopDown
            WrapContents = False
            Width = 170
            For Each b In Buttons
                b.Size = New Size(160, 40)
                b.TextAlign = ContentAlignment.MiddleLeft
                AddHandler b.Click, Sub(s, e) AppGlobals.MainForm.SetActivePage(CType(s, SideBarButton).Page)
                Controls.Add(b)
            Next
            SetActiveDevice()
        End Sub

        ''' <summary>Enables the buttons for the selected instrument and hands it to the shared logging page.</summary>
        Public Sub SetActiveDevice()
            btnEventLogging.Page?.SetDevice(AppGlobals.ActiveDevice)
            For Each b In Buttons
                b.Enabled = b.Page IsNot Nothing AndAlso (AppGlobals.ActiveDevice IsNot Nothing OrElse Not b.NeedsDevice)
            Next
        End Sub
    End Class

    ''' <summary>A device's sidebar item: mutes and unmutes its instrument.</summary>
    Public Class DeviceControl
        Public ReadOnly Property Device As Renriren.Device.Portable
        Public Sub New(dev As Renriren.Device.Portable)
            Device = dev
        End Sub
        Public ReadOnly Property Muted As Boolean
            Get
                Return Device IsNot Nothing AndAlso Device.IsMuted
            End Get
        End Property
        Public Sub HandleMute()
            If Muted Then Device.Instrument.SetAttributeValue("Muted", Nothing) Else Device?.Mute()
        End Sub
    End Class

    Public Class SidebarPanel
        Private ReadOnly Items As New Dictionary(Of Renriren.Device.Portable, DeviceControl)
        ''' <summary>The active device's item.</summary>
        Public ReadOnly Property ActiveControl As DeviceControl
            Get
                Dim d = AppGlobals.ActiveDevice
                If d Is Nothing Then Return New DeviceControl(Nothing)
                If Not Items.ContainsKey(d) Then Items(d) = New DeviceControl(d)
                Return Items(d)
            End Get
        End Property
    End Class

    Partial Public Class MenuPanel
        Public ReadOnly btnScan As New Button With {.Name = "btnScan", .Identifier = "Scan", .Size = New Size(100, 30)}
        Public ReadOnly cmbDevices As New System.Windows.Forms.ComboBox With {.Name = "cmbDevices", .DropDownStyle = ComboBoxStyle.DropDownList, .Width = 260}
        Public ReadOnly btnSettings As New Button With {.Name = "btnSettings", .Identifier = "Settings", .Size = New Size(100, 30)}
        Public ReadOnly lblStatus As New System.Windows.Forms.Label With {.Name = "lblStatus", .AutoSize = True, .Padding = New Padding(8, 8, 0, 0)}
        Private Updating As Boolean

        Public Sub New()
            Height = 40
            Dim flow As New System.Windows.Forms.FlowLayoutPanel With {.Dock = DockStyle.Fill}
            flow.Controls.AddRange({btnScan, cmbDevices, btnSettings, lblStatus})
            Controls.Add(flow)
            AddHandler btnScan.Click, Sub() AppGlobals.MainForm.Scan()
            AddHandler btnSettings.Click, Sub() AppGlobals.MainForm.ShowSettings()
            AddHandler cmbDevices.SelectedIndexChanged, Sub()
                                                            If Not Updating Then AppGlobals.MainForm.ChooseDevice(TryCast(cmbDevices.SelectedItem, DeviceEntry)?.Device)
                                                        End Sub
        End Sub

        ''' <summary>An entry of the device list: "(none)" or an instrument as model and serial.</summary>
        Public Class DeviceEntry
            Public Property Device As Portable
            Public Overrides Function ToString() As String
                Return If(Device Is Nothing, AppGlobals.ActiveLanguage.LoadString("NoDevice"), GetFriendlyName(Device.Type) & "  " & Device.Serial)
            End Function
        End Class

        ''' <summary>Lists the found instruments (first entry: none) and shows the selected one.</summary>
        Public Sub SetActiveDevice()
            Updating = True
            cmbDevices.Items.Clear()
            cmbDevices.Items.Add(New DeviceEntry)
            For Each d In AppGlobals.MainForm.Devices
                cmbDevices.Items.Add(New DeviceEntry With {.Device = d})
            Next
            cmbDevices.SelectedIndex = Math.Max(0, AppGlobals.MainForm.Devices.IndexOf(AppGlobals.ActiveDevice) + 1)
            Updating = False
        End Sub
    End Class

    Public Class pgStatus
        Inherits Page
    End Class

    Public Class pgReports
        Inherits Page
    End Class

    Public Class pgFleet
        Inherits Page
    End Class

    Partial Public Class frmMain
        Inherits Container

        Public Enum AppType
            PortablesPro
            eIQ
        End Enum

        Protected WithEvents pnlMenu As New MenuPanel With {.Dock = DockStyle.Top}
        Protected WithEvents pnlSideBar As New SideBar With {.Dock = DockStyle.Left}
        Protected ReadOnly pnlPage As New System.Windows.Forms.Panel With {.Dock = DockStyle.Fill, .Name = "pnlPage"}
        Protected WithEvents bgwTimeCheck As New BackgroundWorker
        Protected ReadOnly HomePage As New Page With {.Name = "HomePage"}
        Protected LoggingPage As pgLogging
        Protected ServicePage As Page
        Protected ReportsPage As Page
        Protected ReadOnly StatusPages As New Dictionary(Of Renriren.Device.Device, pgStatus)
        Protected ReadOnly CalibratePages As New Dictionary(Of Renriren.Device.Device, pgCalibrate)
        Protected ReadOnly ConfigurationPages As New Dictionary(Of Renriren.Device.Device, pgConfiguration)
        Protected ReadOnly SummaryPages As New Dictionary(Of Renriren.Device.Device, Page)
        ''' <summary>The instruments the last scans found.</summary>
        Public ReadOnly Property Devices As New List(Of Portable)
        Public Property Device As Renriren.Device.Device

        Public Overridable ReadOnly Property Type As AppType
            Get
                Return AppType.PortablesPro
            End Get
        End Property

        Public Sub New()
            AppGlobals.MainForm = Me
            Text = Application.ProductName
            Size = New Size(1280, 860)
            HomePage.Controls.Add(New System.Windows.Forms.Label With {.Text = Application.ProductName, .Font = New Font("Segoe UI", 20.0!), .AutoSize = True, .Location = New Point(40, 40)})
            Controls.Add(pnlPage)
            Controls.Add(pnlSideBar)
            Controls.Add(pnlMenu)
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            ' A session that crashed left TidyUpComplete False: note it and start clean.
            If AppGlobals.AppSettings.GetSetting("Settings", "TidyUpComplete", "True") = "False" Then
                AppGlobals.OutMsg("The previous session closed abnormally", False)
                AppGlobals.AppSettings.SaveSetting("Settings", "TidyUpComplete", "True")
            End If
            AppGlobals.ActiveLanguage.Translate(Me)
            pnlSideBar.SetActiveDevice()
            pnlMenu.SetActiveDevice()
            SetActivePage(HomePage)
        End Sub

        Protected Overrides Sub OnShown(e As EventArgs)
            MyBase.OnShown(e)
            If AppGlobals.AppSettings.ScanOnStartup Then Scan()
        End Sub

        ''' <summary>Shows a page in the page area and makes it the active page.</summary>
        Public Sub SetActivePage(page As Page)
            If page Is Nothing Then Return
            If AppGlobals.ActivePage IsNot Nothing AndAlso AppGlobals.ActivePage IsNot page Then AppGlobals.ActivePage.Deinit()
            pnlPage.Controls.Clear()
            page.Dock = DockStyle.Fill
            pnlPage.Controls.Add(page)
            AppGlobals.ActivePage = page
            For Each b In pnlSideBar.Buttons
                b.Selected = b.Page Is page
            Next
            page.Init()
        End Sub

        ''' <summary>Looks for instruments as the settings say: on the chosen ports (or all) and baud rates,
        ''' stop at the first, mute each one found, select the first at once.</summary>
        Public Sub Scan()
            pnlMenu.lblStatus.Text = AppGlobals.ActiveLanguage.LoadString("Scanning")
            Dim first As Portable = Nothing
            Dim st = AppGlobals.AppSettings
            For Each d In Simulator.Scan()
                If Not st.ScanAllPorts AndAlso Not st.COMPorts.Contains(d.Instrument.@Port) Then Continue For
                If d.Instrument.@Baud IsNot Nothing AndAlso Not st.BaudRates.Contains(d.Instrument.@Baud) Then Continue For
                If Not Devices.Contains(d) Then Devices.Add(d)
                If AppGlobals.AppSettings.MuteOnDetect Then d.Mute()
                If first Is Nothing Then first = d
                If AppGlobals.AppSettings.StopScanOnFirst Then Exit For
            Next
            pnlMenu.lblStatus.Text = ""
            pnlMenu.SetActiveDevice()
            If first IsNot Nothing AndAlso AppGlobals.AppSettings.AutoAcceptFirst Then ChooseDevice(first)
        End Sub

        ''' <summary>Makes dev (or none) the selected instrument: its pages first, then the selection.</summary>
        Public Sub ChooseDevice(dev As Portable)
            If dev Is AppGlobals.ActiveDevice AndAlso dev IsNot Nothing Then Return
            If dev IsNot Nothing Then SetUpPages(dev)
            SelectDevice(dev)
        End Sub

        ''' <summary>Builds the instrument's pages (the program's main window binds them).</summary>
        Protected Overridable Sub SetUpPages(dev As Renriren.Device.Device)
        End Sub

        ''' <summary>Shows the selected instrument (the program's main window does).</summary>
        Protected Overridable Sub SelectDevice(dev As Renriren.Device.Device)
        End Sub

        Protected Overridable Function GetSettingsDialog() As Dialog
            Return Nothing
        End Function

        Protected Overridable Sub RefreshDatabaseLists()
        End Sub

        ''' <summary>The menu's settings command: the program's dialog; afterwards the lists that read the
        ''' databases are reloaded (the connections may have been saved).</summary>
        Public Sub ShowSettings()
            Using dlg = GetSettingsDialog()
                If dlg Is Nothing Then Return
                dlg.ShowDialog(Me)
                RefreshDatabaseLists()
            End Using
        End Sub

        ''' <summary>The difference between the instrument's clock and the PC's.</summary>
        Private Sub bgwTimeCheck_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwTimeCheck.DoWork
            Dim dev = TryCast(e.Argument, Portable)
            If dev Is Nothing OrElse dev.IsVirtual Then Return
            e.Result = New Object() {dev, dev.GetDateTime() - Now}
        End Sub

        ''' <summary>A clock more than a minute out is offered to be set to the PC's time.</summary>
        Private Sub bgwTimeCheck_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwTimeCheck.RunWorkerCompleted
            If e.Error IsNot Nothing OrElse e.Result Is Nothing Then Return
            Dim dev As Portable = e.Result(0)
            Dim diff As TimeSpan = e.Result(1)
            If Math.Abs(diff.TotalSeconds) <= 60 Then Return
            Dim text As String = String.Format(AppGlobals.ActiveLanguage.LoadString("ClockDifferent"), GetFriendlyName(dev.Type) & " " & dev.Serial, diff.Duration().ToString("d\.hh\:mm\:ss"))
            If AppGlobals.CrowconMessageBox(Me, text, "DEFAULT", MessageBoxButtons.YesNo, Nothing, False, "") = DialogResult.Yes Then dev.SetDateTime(Now)
        End Sub
    End Class
End Namespace
