Imports Renriren.Controls
Imports Renriren.Device

Public Class StartTests
    Private Shared Sub WaitFor(cond As Func(Of Boolean))
        Dim until = Now.AddSeconds(10)
        While Not cond() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    <Fact>
    Public Sub MainOpensWithItsPagesBoundAndPickingAnInstrumentShowsItsSummary()
        AppGlobals.AppSettings.ScanOnStartup = True
        AppGlobals.AppSettings.AutoAcceptFirst = False
        Using box As New SettingsTests.BoxAnswerer(DialogResult.No), f As New PortablesPro.Main
            f.Show()
            WaitFor(Function() f.Devices.Count = 3)
            Assert.Same(f, AppGlobals.MainForm)
            Dim bar = f.Controls.OfType(Of SideBar).Single()
            Assert.IsType(Of PortablesPro.pgLogging)(bar.btnEventLogging.Page)
            Assert.IsType(Of PortablesPro.pgServicing)(bar.btnService.Page)
            Assert.IsType(Of pgFleet)(bar.btnFleet.Page)
            Assert.Equal("HomePage", AppGlobals.ActivePage.Name)
            For Each d In f.Devices
                f.ChooseDevice(d)
                Assert.Same(d, AppGlobals.ActiveDevice)
                Assert.IsType(Of PortablesPro.pgSummary)(AppGlobals.ActivePage)
                Assert.Same(bar.btnSummary.Page, AppGlobals.ActivePage)
                Assert.Equal(d.Serial, CType(AppGlobals.ActivePage, PortablesPro.pgSummary).tlpDetails.Controls(0).Controls.Find("lblDeviceSerial", True).Single().Text)
            Next
            bar.btnFleet.PerformClick()
            Assert.Same(bar.btnFleet.Page, AppGlobals.ActivePage)
            Assert.True(IO.File.Exists("C:\ProgramData\Renriren\Portables-Pro\Settings.XAML"))
        End Using
    End Sub

    <Fact>
    Public Sub ASecondLaunchIsToldAnotherCopyRuns()
        Dim app As New PortablesPro.My.MyApplication
        Using box As New SettingsTests.BoxAnswerer
            app.GetType().GetMethod("MyApplication_StartupNextInstance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, {Nothing, Nothing})
            Assert.Equal({PortablesPro.AppGlobalsModule.LoadStr("OneInstance")}, box.Texts.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ACrashIsLoggedReportedAndRemembered()
        Dim app As New PortablesPro.My.MyApplication
        Using box As New SettingsTests.BoxAnswerer(DialogResult.Yes)
            Dim ex As New InvalidOperationException("boom at start")
            app.GetType().GetMethod("MyApplication_UnhandledException", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, {Nothing, New Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs(True, ex)})
            Assert.Equal({PortablesPro.AppGlobalsModule.LoadStr("ClosedAbnormally")}, box.Texts.ToArray())
        End Using
        Assert.Contains("boom at start", IO.File.ReadAllText(IO.Path.Combine(AppGlobals.DataFolder, "Log.txt")))
        Assert.Contains("boom at start", IO.File.ReadAllText(IO.Path.Combine(AppGlobals.DataFolder, "SupportEmail.txt")))
        Assert.Equal("False", New Settings(AppGlobals.AppSettings.FilePath).GetSetting("Settings", "TidyUpComplete"))
    End Sub
End Class
