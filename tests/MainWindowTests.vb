Imports Renriren.Controls
Imports Renriren.Device

Public Class MainWindowTests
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
