Imports Renriren.Controls
Imports Renriren.Device

Public Class StartTests
    <Fact>
    Public Sub MainOpensWithItsPagesBoundAndPickingAnInstrumentShowsItsSummary()
        ' These settings are changed in place on the shared settings object, so the scan tries
        ' every listed baud rate on all ports and accepts no instrument by itself.
        Dim s = AppGlobals.AppSettings     ' scan every port and rate, pick nothing by itself
        s.ScanAllPorts = True : s.StopScanOnFirst = False : s.AutoAcceptFirst = False
        s.BaudRates = New List(Of String) From {"9600", "14400", "19200", "28800", "38400"}
        ' Every message box is answered No while the main window is open; VB disposes the window
        ' first and the answerer last.
        Using box As New BoxAnswerer(DialogResult.No), f = ShowMain(True)
            WaitFor(Function() f.Devices.Count = 3)
            ' The arrays must match element by element, so this checks both which instruments were
            ' found and the order they were found in.
            Assert.Equal({"T3-100234", "T4-204518", "GP-310077"}, f.Devices.Select(Function(d) d.Serial).ToArray())
            Assert.Equal({"T3", "T4", "GasPro"}, f.Devices.Select(Function(d) d.GetType().Name).ToArray())
            Assert.Same(f, AppGlobals.MainForm)
            Dim bar = f.Controls.OfType(Of SideBar).Single()
            Dim menu = f.Controls.OfType(Of MenuPanel).Single()
            Assert.IsType(Of PortablesPro.pgLogging)(bar.btnEventLogging.Page)
            Assert.IsType(Of PortablesPro.pgServicing)(bar.btnService.Page)
            Assert.IsType(Of pgFleet)(bar.btnFleet.Page)
            Assert.Equal("HomePage", AppGlobals.ActivePage.Name)
            ' There is one entry ahead of the instruments, so item i maps to Devices(i - 1).
            Assert.Equal(4, menu.cmbDevices.Items.Count)
            For i = 1 To 3
                menu.cmbDevices.SelectedIndex = i
                Dim d = f.Devices(i - 1)
                Assert.Same(d, AppGlobals.ActiveDevice)
                Dim pg = Assert.IsType(Of PortablesPro.pgSummary)(AppGlobals.ActivePage)
                ' The Summary button keeps the same page, so pgSummary is reused for each
                ' selection and only its details change.
                Assert.Same(bar.btnSummary.Page, pg)
                ' Find searches all descendants, and Single throws unless exactly one label has
                ' this name.
                Assert.Equal(d.Serial, pg.tlpDetails.Controls(0).Controls.Find("lblDeviceSerial", True).Single().Text)
            Next
            bar.btnFleet.PerformClick()
            Assert.Same(bar.btnFleet.Page, AppGlobals.ActivePage)
            Assert.True(IO.File.Exists("C:\ProgramData\Renriren\Portables-Pro\Settings.XAML"))
        End Using
    End Sub

    <Fact>
    Public Sub ASecondLaunchIsToldAnotherCopyRuns()
        Dim app As New PortablesPro.My.MyApplication
        Using box As New BoxAnswerer
            ' The private handler is invoked by reflection with a null sender and null arguments;
            ' the answerer records the text of each box that appears.
            app.GetType().GetMethod("MyApplication_StartupNextInstance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, {Nothing, Nothing})
            Assert.Equal({PortablesPro.AppGlobalsModule.LoadStr("OneInstance")}, box.Texts.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ACrashIsLoggedReportedAndRemembered()
        Dim app As New PortablesPro.My.MyApplication
        Using box As New BoxAnswerer(DialogResult.Yes)
            Dim ex As New InvalidOperationException("boom at start")
            ' The first argument, True, asks the application to exit, and the warning is answered
            ' Yes.
            app.GetType().GetMethod("MyApplication_UnhandledException", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, {Nothing, New Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs(True, ex)})
            Assert.Equal({PortablesPro.AppGlobalsModule.LoadStr("ClosedAbnormally")}, box.Texts.ToArray())
        End Using
        Assert.Contains("boom at start", IO.File.ReadAllText(IO.Path.Combine(AppGlobals.DataFolder, "Log.txt")))
        Assert.Contains("boom at start", IO.File.ReadAllText(IO.Path.Combine(AppGlobals.DataFolder, "SupportEmail.txt")))
        ' A new Settings object reads the file again, so the check is on the value saved to disk
        ' rather than on the copy held in memory.
        Assert.Equal("False", New Settings(AppGlobals.AppSettings.FilePath).GetSetting("Settings", "TidyUpComplete"))
    End Sub
End Class
