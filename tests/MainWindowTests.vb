Imports Renriren.Controls
Imports Renriren.Device

Public Class MainWindowTests
    ''' <summary>The main window with the summary pages and settings dialog, as the program's Main binds them.</summary>
    Friend Class SummaryMain
        Inherits frmMain
        Protected Overrides Sub SetUpPages(dev As Renriren.Device.Device)
            MyBase.SetUpPages(dev)
            If Not SummaryPages.ContainsKey(dev) Then SummaryPages.Add(dev, New PortablesPro.pgSummary)
            pnlSideBar.btnSummary.Page = SummaryPages(dev)
            SummaryPages(dev).SetDevice(dev)
        End Sub
        Protected Overrides Sub SelectDevice(dev As Renriren.Device.Device)
            MyBase.SelectDevice(dev)
            If dev IsNot Nothing Then SetActivePage(SummaryPages(dev))
        End Sub
        Protected Overrides Function GetSettingsDialog() As Dialog
            Return New PortablesPro.dlgSettings
        End Function
    End Class

    <Fact>
    Public Sub PickingEachInstrumentShowsItsSummaryAndTheMenuOpensTheSettings()
        AppGlobals.AppSettings.ScanOnStartup = True
        Using f As New SummaryMain, box As New SettingsTests.BoxAnswerer(DialogResult.No)
            f.Show()
            WaitFor(Function() f.Devices.Count = 3)
            Dim menu = f.Controls.OfType(Of MenuPanel).Single()
            Assert.Equal(4, menu.cmbDevices.Items.Count)
            For i = 1 To 3
                menu.cmbDevices.SelectedIndex = i
                Dim d = f.Devices(i - 1)
                Assert.Same(d, AppGlobals.ActiveDevice)
                Dim pg = Assert.IsType(Of PortablesPro.pgSummary)(AppGlobals.ActivePage)
                Assert.Equal(d.Serial, pg.tlpDetails.Controls(0).Controls.Find("lblDeviceSerial", True).Single().Text)
            Next
            Dim opened As Form = Nothing
            Using t As New Timer With {.Interval = 50, .Enabled = True}
                AddHandler t.Tick, Sub()
                                       opened = Application.OpenForms.OfType(Of PortablesPro.dlgSettings).FirstOrDefault()
                                       If opened IsNot Nothing Then opened.Close()
                                   End Sub
                menu.btnSettings.PerformClick()
            End Using
            Assert.NotNull(opened)
        End Using
    End Sub
    Private Shared Function Opened() As frmMain
        AppGlobals.AppSettings.ScanOnStartup = False
        Dim f As New frmMain
        f.Show()
        Return f
    End Function

    Private Shared Sub WaitFor(cond As Func(Of Boolean))
        Dim until = Now.AddSeconds(10)
        While Not cond() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    <Fact>
    Public Sub ScanListsTheInstrumentsAndAutoAcceptSelectsTheFirst()
        Dim s = AppGlobals.AppSettings
        Using f = Opened(), box As New SettingsTests.BoxAnswerer(DialogResult.No)
            s.StopScanOnFirst = False : s.AutoAcceptFirst = True : s.MuteOnDetect = True
            Try
                f.Scan()
                Assert.Equal(3, f.Devices.Count)
                Assert.Same(f.Devices(0), AppGlobals.ActiveDevice)
                Assert.True(f.Devices.All(Function(d) d.IsMuted))
                Assert.IsType(Of pgStatus)(AppGlobals.ActivePage)
                Assert.Same(f.Devices(0), AppGlobals.ActivePage.Device)
                f.ChooseDevice(Nothing)
                Assert.Null(AppGlobals.ActiveDevice)
                Assert.Equal("HomePage", AppGlobals.ActivePage.Name)
            Finally
                s.AutoAcceptFirst = False : s.MuteOnDetect = False
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ScanLooksOnlyAtTheChosenPortsAndRatesAndCanStopAtTheFirst()
        Dim s = AppGlobals.AppSettings
        Using f = Opened()
            Try
                s.ScanAllPorts = False : s.COMPorts = New List(Of String) From {"COM4", "COM5"} : s.BaudRates = New List(Of String) From {"19200", "38400"} : s.StopScanOnFirst = True
                f.Scan()
                Assert.Equal({"T4-204518"}, f.Devices.Select(Function(d) d.Serial).ToArray())
                s.StopScanOnFirst = False : s.BaudRates.Remove("38400")
                f.Scan()
                Assert.Single(f.Devices)
            Finally
                s.ScanAllPorts = True : s.StopScanOnFirst = False : s.BaudRates = New List(Of String) From {"9600", "14400", "19200", "28800", "38400"}
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ClockCheckOffersToSetAnInstrumentClockThatIsOut()
        Dim t4 = Simulator.Scan().OfType(Of T4).First()
        t4.SetDateTime(Now.AddHours(2))
        Using f = Opened(), box As New SettingsTests.BoxAnswerer(DialogResult.Yes)
            f.ChooseDevice(t4)
            WaitFor(Function() box.Texts.Count > 0 AndAlso Math.Abs((t4.GetDateTime() - Now).TotalSeconds) < 5)
            Assert.Contains("T4-204518", box.Texts.Single())
            Assert.InRange((t4.GetDateTime() - Now).TotalSeconds, -5, 5)
            f.ChooseDevice(Simulator.Scan().OfType(Of T3).First())
            Dim until = Now.AddMilliseconds(500)
            WaitFor(Function() Now > until)
            Assert.Single(box.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub SidebarButtonsShowTheirPagesAndFollowTheLanguage()
        Using f = Opened()
            f.ChooseDevice(Simulator.Scan().OfType(Of GasPro).First())
            Dim bar = f.Controls.OfType(Of SideBar).Single()
            Assert.True(bar.btnStatus.Enabled)
            Assert.False(bar.btnFleet.Enabled)
            bar.btnStatus.PerformClick()
            Assert.Same(bar.btnStatus.Page, AppGlobals.ActivePage)
            bar.btnSummary.Text = ""
            PortablesPro.AppGlobalsModule.SetLanguage("English")
            Assert.Equal("Summary", bar.btnSummary.Text)
        End Using
    End Sub
End Class
