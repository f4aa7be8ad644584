Imports Renriren.Controls
Imports Renriren.Device

Public Class MainWindowTests
    <Fact>
    Public Sub TheMenuOpensTheProgramsSettingsDialog()
        Using f = ShowMain(False)
            Dim opened As Form = Nothing
            ' The timer starts before the click because the dialog opens modally and PerformClick
            ' does not return until it closes; the ticks run inside the modal loop, find the
            ' dialog and close it.
            Using t As New Timer With {.Interval = 50, .Enabled = True}
                AddHandler t.Tick, Sub()
                                       opened = Application.OpenForms.OfType(Of PortablesPro.dlgSettings).FirstOrDefault()
                                       If opened IsNot Nothing Then opened.Close()
                                   End Sub
                f.Controls.OfType(Of MenuPanel).Single().btnSettings.PerformClick()
            End Using
            ' The captured variable is set only if a tick found the dialog.
            Assert.NotNull(opened)
        End Using
    End Sub

    <Fact>
    Public Sub ScanLooksOnlyAtTheChosenPortsAndRatesAndCanStopAtTheFirstAndAcceptIt()
        Dim s = AppGlobals.AppSettings
        Using f = ShowMain(False), box As New BoxAnswerer(DialogResult.No)
            Try
                ' Restricted to COM4 and COM5 at 19200 baud, the scan finds only the T4. The
                ' BoxAnswerer answers No to any prompt during the scan.
                s.ScanAllPorts = False : s.COMPorts = New List(Of String) From {"COM4", "COM5"} : s.BaudRates = New List(Of String) From {"19200"}
                s.StopScanOnFirst = False : s.AutoAcceptFirst = False
                f.Controls.OfType(Of MenuPanel).Single().btnScan.PerformClick()
                Assert.Equal({"T4-204518"}, f.Devices.Select(Function(d) d.Serial).ToArray())
                ' With all ports, 9600 added, stop on first and auto accept, the T3 is added after
                ' the T4, becomes the active device and opens on the summary page muted.
                s.ScanAllPorts = True : s.BaudRates.Add("9600")
                s.StopScanOnFirst = True : s.AutoAcceptFirst = True : s.MuteOnDetect = True
                f.Scan()
                Assert.Equal({"T4-204518", "T3-100234"}, f.Devices.Select(Function(d) d.Serial).ToArray())
                Assert.Same(f.Devices(1), AppGlobals.ActiveDevice)
                Assert.True(f.Devices(1).IsMuted)
                Assert.Same(f.Devices(1), Assert.IsType(Of PortablesPro.pgSummary)(AppGlobals.ActivePage).Device)
            Finally
                ' AppSettings is shared by every test, so the scan settings are put back even when
                ' an assertion fails.
                s.ScanAllPorts = True : s.BaudRates = New List(Of String) From {"9600", "14400", "19200", "28800", "38400"}
                s.StopScanOnFirst = False : s.AutoAcceptFirst = False : s.MuteOnDetect = False
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ClockCheckOffersToSetAnInstrumentClockThatIsOut()
        Dim t4 = Simulator.Scan().OfType(Of T4).First()
        ' The clock is set two hours ahead so that choosing the instrument triggers the clock
        ' prompt.
        t4.SetDateTime(Now.AddHours(2))
        Using f = ShowMain(False), box As New BoxAnswerer(DialogResult.Yes)
            f.ChooseDevice(t4)
            ' Answering Yes must bring the instrument clock to within 5 seconds of the computer's.
            WaitFor(Function() box.Texts.Count > 0 AndAlso Math.Abs((t4.GetDateTime() - Now).TotalSeconds) < 5)
            Assert.Contains("T4-204518", box.Texts.Single())
            f.ChooseDevice(Simulator.Scan().OfType(Of T3).First())
            ' After switching to the T3, half a second passes with no second prompt.
            Dim until = Now.AddMilliseconds(500)
            WaitFor(Function() Now > until)
            Assert.Single(box.Texts)
        End Using
    End Sub
End Class
