' Tests of the Configuration page: open and read per family, change tracking, write (behind
' the licence gate), save a named copy and open it, load another device's settings, clock and language.
Imports System.Xml.Linq
Imports Renriren.Controls
Imports Renriren.Device
Imports Xunit

''' <summary>
''' Tests in the "UI" collection run one after another under xUnit. These tests need that because
''' each one searches Application.OpenForms, where forms from a test running in parallel would also
''' appear.
''' </summary>
<Collection("UI")>
Public Class ConfigurationTests
    ''' <summary>
    ''' Builds a device over an in-memory instrument description, and the family chooses the
    ''' object's class. logging fills both DataLoggingInterval and LoggingInterval, so T3 and T4
    ''' pages each show it on their own field. home becomes HomeScreenText.
    ''' </summary>
    Friend Shared Function MakeDevice(type As DeviceType, serial As String, Optional logging As Integer = 30, Optional home As String = "ACME GAS") As Portable
        ' The other values are the same for every device. OpenReadsT4 shows SelectedUser 1
        ' checking the second user button, and OpenReadsGasPro shows the CalDue text selecting
        ' index 1 of its combo.
        Dim x = <Instrument Family=<%= type.ToString() %> Serial=<%= serial %> Firmware="1.30" PartNumber="X-1" SoftwareVersion="1.3">
                    <Configuration>
                        <DataLoggingInterval><%= logging %></DataLoggingInterval>
                        <OneButtonCalibrationInterval>90</OneButtonCalibrationInterval>
                        <LoggingInterval><%= logging %></LoggingInterval>
                        <HomeScreenText><%= home %></HomeScreenText>
                        <ConfidenceInterval>20</ConfidenceInterval>
                        <BumpTestIntermittentInterval>14</BumpTestIntermittentInterval>
                        <Splash2Enable>1</Splash2Enable>
                        <Splash2Line1>SITE 4</Splash2Line1>
                        <Splash2Line2>Call the control room</Splash2Line2>
                        <User1>Ann</User1>
                        <User2>Bob</User2>
                        <SelectedUser>1</SelectedUser>
                        <PositiveSafety><CalDue>AmberSlow</CalDue><PSDefault>1</PSDefault></PositiveSafety>
                    </Configuration>
                    <Language><Name>English</Name><Available>English;Francais;Deutsch</Available></Language>
                </Instrument>
        Dim d As Portable
        ' Any family other than T3 and T4 gets a GasPro object, while Type below still records the
        ' family that was asked for.
        Select Case type
            Case DeviceType.T3 : d = New T3
            Case DeviceType.T4 : d = New T4
            Case Else : d = New GasPro
        End Select
        d.Type = type
        d.Serial = serial
        ' This XElement is the simulated instrument the tests read results back from, such as the
        ' Serial attribute after a write.
        d.Instrument = x
        Return d
    End Function

    ''' <summary>Opens the Configuration page of the device in a shown window and waits for the read.</summary>
    Friend Shared Function Open(d As Portable, ByRef form As Form) As pgConfiguration
        Dim pg As New PortablesPro.pgConfiguration
        pg.SetDevice(d)
        form = New Form With {.Width = 1200, .Height = 900}
        pg.Dock = DockStyle.Fill
        form.Controls.Add(pg)
        form.Show()
        pg.Init()
        ' The wait named in the summary is this poll. ActiveConfigPage turning Enabled is what the
        ' tests take as the end of the read. It is also the family page they cast to
        ' pgT3Configuration, pgT4Configuration or pgGasProConfiguration.
        WaitFor(Function() pg.ActiveConfigPage.Enabled)
        Return pg
    End Function

    ''' <summary>Closes the progress dialog once it shows a result; gives that result.</summary>
    Friend Shared Function WhenProgressDone() As Func(Of Boolean?)
        Dim result As Boolean? = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' ToList copies the open dlgProgress forms first, because pressing
                               ' OK can close one and change Application.OpenForms during the
                               ' loop.
                               For Each f In Application.OpenForms.OfType(Of dlgProgress)().ToList()
                                   ' The timer stops before the click, so only the first finished
                                   ' dialog is answered and its result is never overwritten.
                                   If f.Success.HasValue Then result = f.Success : t.Stop() : f.btnOK.PerformClick()
                               Next
                           End Sub
        t.Start()
        Return Function() result
    End Function

    ''' <summary>The code behind the licence gate of a write: the changed, visible sections go into the device
    ''' object and are written to the instrument (with the sections the page adds: more), as bgwWrite does once
    ''' the gate lets it through.</summary>
    Friend Shared Function WriteBehindGate(page As ConfigPage, ParamArray more As Integer()) As List(Of Integer)
        Dim d = page.Device
        Dim sections As New List(Of Integer)(more)
        ' OfType on page.Controls sees only direct children. A section that is hidden is skipped
        ' even when it has edits.
        For Each s In page.Controls.OfType(Of ConfigSection)()
            If s.IsChanged AndAlso s.Visible Then s.TryToDataStructure() : sections.Add(s.SectionID)
        Next
        ' Both writes get Nothing as their second argument and sit inside Assert.True, so a
        ' refused write fails the calling test here.
        If sections.Contains(0) Then Assert.True(d.Identification.WriteToDevice(sections, Nothing))
        Assert.True(d.Configuration.WriteToDevice(sections, Nothing))
        Return sections
    End Function

    ''' <summary>A second device object on the same simulated instrument: what a fresh connection reads.</summary>
    Friend Shared Function Reconnect(d As Portable) As Portable
        Dim r = MakeDevice(d.Type, d.Serial)
        r.Instrument = d.Instrument
        Assert.True(r.Configuration.ReadFromDevice())
        Return r
    End Function

    ''' <summary>
    ''' The DataLoggingInterval of 40 shows on the T3 page, and 90 comes from
    ''' OneButtonCalibrationInterval. NumericUpDown values are Decimal, hence the D suffixes.
    ''' </summary>
    <Fact>
    Public Sub OpenReadsT3()
        Dim f As Form = Nothing
        Dim pg = Open(MakeDevice(DeviceType.T3, "T3-1", logging:=40), f)
        ' Using disposes the form even when an assertion throws, so no window outlives its test.
        Using f
            Dim page = CType(pg.ActiveConfigPage, PortablesPro.pgT3Configuration)
            Assert.Equal(40D, page.General.nudDataLoggingInterval.Value)
            Assert.Equal(90D, page.General.nudCalInterval.Value)
            Assert.Equal("English", page.Lang.cmbLanguage.Text)
            ' A read alone must leave the section unchanged; only edits after it count.
            Assert.False(page.General.IsChanged)
        End Using
    End Sub

    ''' <summary>
    ''' Takes the first T4 from the simulator scan instead of MakeDevice, so the expected texts come
    ''' from the simulator's own instrument data.
    ''' </summary>
    <Fact>
    Public Sub AScannedInstrumentShowsTheSettingsItHolds()
        Dim f As Form = Nothing
        Dim pg = Open(Simulator.Scan().OfType(Of T4).First(), f)
        Using f
            Dim page = CType(pg.ActiveConfigPage, PortablesPro.pgT4Configuration)
            Assert.Equal("NORTH SITE", page.General.txtHome.Text)
            Assert.Equal("A. Patel", page.Users.txtUser1.Text)
        End Using
    End Sub

    ''' <summary>
    ''' On the T4 page the splash header comes from Splash2Line1, and the serial appears in the
    ''' Production section.
    ''' </summary>
    <Fact>
    Public Sub OpenReadsT4()
        Dim f As Form = Nothing
        Dim pg = Open(MakeDevice(DeviceType.T4, "T4-1"), f)
        Using f
            Dim page = CType(pg.ActiveConfigPage, PortablesPro.pgT4Configuration)
            Assert.Equal("ACME GAS", page.General.txtHome.Text)
            Assert.Equal(30D, page.General.nudLogging.Value)
            Assert.Equal("SITE 4", page.Splash.txtHeader.Text)
            Assert.Equal("Ann", page.Users.txtUser1.Text)
            Assert.True(page.Users.radUser2.Checked)
            Assert.Equal("T4-1", page.Production.txtSerial.Text)
            ' The same section is visible on the GasPro page, so its visibility depends on the
            ' family.
            Assert.False(page.Sounder.Visible)
            Assert.False(page.General.IsChanged)
        End Using
    End Sub

    ''' <summary>
    ''' On the GasPro page, ConfidenceInterval 20 and BumpTestIntermittentInterval 14 fill the two
    ''' numbers. Splash2Line2 fills txtInfo, and User2 fills the second user name.
    ''' </summary>
    <Fact>
    Public Sub OpenReadsGasPro()
        Dim f As Form = Nothing
        Dim pg = Open(MakeDevice(DeviceType.GasPro, "GP-1"), f)
        Using f
            Dim page = CType(pg.ActiveConfigPage, PortablesPro.pgGasProConfiguration)
            Assert.Equal(20D, page.General.nudConfidence.Value)
            Assert.Equal(14D, page.CalBump.nudBumpInterval.Value)
            Assert.Equal(1, page.PosSafety.cmbCalDue.SelectedIndex)
            Assert.Equal("Call the control room", page.Splash.txtInfo.Text)
            Assert.Equal("Bob", page.Users.txtUser2.Text)
            Assert.True(page.Sounder.Visible)
            Assert.False(page.PosSafety.IsChanged)
        End Using
    End Sub

    ''' <summary>
    ''' Change tracking is per section and per control. A text edit marks only General and that text
    ''' box, and checking another user button then marks Users too.
    ''' </summary>
    <Fact>
    Public Sub EditingMarksOnlyThatSectionChanged()
        Dim f As Form = Nothing
        Dim pg = Open(MakeDevice(DeviceType.T4, "T4-2"), f)
        Using f
            Dim page = CType(pg.ActiveConfigPage, PortablesPro.pgT4Configuration)
            page.General.txtHome.Text = "NEW HOME"
            Assert.True(page.General.IsChanged)
            Assert.True(page.General.txtHome.IsChanged)
            Assert.False(page.Splash.IsChanged)
            Assert.False(page.Users.IsChanged)
            page.Users.radUser4.Checked = True
            Assert.True(page.Users.IsChanged)
        End Using
    End Sub

    ''' <summary>
    ''' Edits one field in each of four sections. After the form is disposed, both the instrument's
    ''' Serial attribute and a fresh read must show the edits.
    ''' </summary>
    <Fact>
    Public Sub T4WriteBehindTheGateReachesTheInstrument()
        Dim d = MakeDevice(DeviceType.T4, "T4-3")
        Dim f As Form = Nothing
        Dim pg = Open(d, f)
        Using f
            Dim page = CType(pg.ActiveConfigPage, PortablesPro.pgT4Configuration)
            page.General.txtHome.Text = "SHIFT B"
            page.Splash.txtHeader.Text = "GATE 9"
            ' The splash preview panel follows the header text as it is typed, before any write.
            Assert.Equal("GATE 9", page.Splash.pnlScreen.Line1)
            page.Users.txtUser3.Text = "Cy"
            page.Production.txtSerial.Text = "T4-3A"
            Dim sections = WriteBehindGate(page)
            ' Sorted, because WriteBehindGate returns IDs in control order.
            Assert.Equal({0, 1, 4, 7}, sections.OrderBy(Function(x) x).ToArray())
        End Using
        Assert.Equal("T4-3A", d.Instrument.@Serial)
        Dim r = CType(Reconnect(d), T4)
        Assert.Equal("SHIFT B", r.HarmonyConfiguration.HomeScreenText)
        Assert.Equal("GATE 9", r.HarmonyConfiguration.Splash2Line1)
        Assert.Equal("Cy", r.HarmonyConfiguration.User3)
        ' Writing the whole Users section must keep the first user name that was read and not
        ' edited.
        Assert.Equal("Ann", r.HarmonyConfiguration.User1)
    End Sub

    ''' <summary>
    ''' One edited General field gives the list {1} with no 0, so only Configuration is written. A
    ''' fresh read gives 100 as a Short.
    ''' </summary>
    <Fact>
    Public Sub T3WriteBehindTheGateReachesTheInstrument()
        Dim d = MakeDevice(DeviceType.T3, "T3-3")
        Dim f As Form = Nothing
        Dim pg = Open(d, f)
        Using f
            Dim page = CType(pg.ActiveConfigPage, PortablesPro.pgT3Configuration)
            page.General.nudDataLoggingInterval.Value = 100
            Assert.Equal({1}, WriteBehindGate(page).ToArray())
        End Using
        Assert.Equal(100S, CType(Reconnect(d), T3).TetraConfiguration.DataLoggingInterval)
    End Sub

    ''' <summary>
    ''' Three edited sections give IDs 2, 3 and 6. Positive safety combo index 3 reads back as
    ''' PositiveSafetyState.Off, and sounder index 4 reads back as Alarm1Tune 5.
    ''' </summary>
    <Fact>
    Public Sub GasProWriteBehindTheGateReachesTheInstrument()
        Dim d = MakeDevice(DeviceType.GasPro, "GP-3")
        Dim f As Form = Nothing
        Dim pg = Open(d, f)
        Using f
            Dim page = CType(pg.ActiveConfigPage, PortablesPro.pgGasProConfiguration)
            page.CalBump.nudBumpInterval.Value = 60
            page.PosSafety.cmbAlarm1.SelectedIndex = 3
            page.Sounder.cmbAlarm1.SelectedIndex = 4
            Assert.Equal({2, 3, 6}, WriteBehindGate(page).OrderBy(Function(x) x).ToArray())
        End Using
        Dim r = CType(Reconnect(d), GasPro).HarmonyConfiguration
        Assert.Equal(60S, r.BumpTestIntermittentInterval)
        Assert.Equal(Harmony.PositiveSafety.PositiveSafetyState.Off, r.PositiveSafety.Alarm1)
        Assert.Equal(5S, r.Alarm1Tune)
    End Sub

    ''' <summary>
    ''' Goes through pg.Write and the real licence gate. Without a licence the configuration is
    ''' refused and the page is re-read. The clock and language changed in the same write still
    ''' reach the instrument.
    ''' </summary>
    <Fact>
    Public Sub WriteWithoutLicenceFailsOnTheInstrumentAfterClockAndLanguage()
        Dim d = MakeDevice(DeviceType.T4, "T4-4")
        Dim f As Form = Nothing
        Dim pg = Open(d, f)
        Using f
            Dim page = CType(pg.ActiveConfigPage, PortablesPro.pgT4Configuration)
            page.General.txtHome.Text = "REFUSED"
            page.General.cmbBacklight.SelectedIndex = 0
            page.DateTime.dtpDateTime.Value = Now.AddHours(2)
            page.Lang.cmbLanguage.SelectedItem = "Deutsch"
            Dim done = WhenProgressDone()
            ' Write returns True even though the progress dialog reports failure. done() is read
            ' at once, so its result must already be set when Write returns.
            Assert.True(pg.Write())
            Assert.False(done())
            ' Waits for the page to be enabled again after the re-read before checking its fields.
            WaitFor(Function() page.Enabled)
            Assert.Equal("ACME GAS", page.General.txtHome.Text)
            ' The instrument lists no backlight setting: the re-read shows its default, not the refused edit.
            Assert.Equal(1, page.General.cmbBacklight.SelectedIndex)
        End Using
        Assert.Equal("ACME GAS", CType(Reconnect(d), T4).HarmonyConfiguration.HomeScreenText)
        ' The clock was set two hours ahead, which is 120 minutes, with a minute either side for
        ' time spent in the test.
        Assert.InRange((d.GetDateTime() - Now).TotalMinutes, 119, 121)
        Assert.Equal("Deutsch", Reconnect(d).Language.Name)
    End Sub

    ''' <summary>
    ''' A copy saved from a T4 opens through DeviceFactory as a virtual device and is listed by
    ''' RecordName. It shows the saved values, hides Production, and takes writes into the data
    ''' store.
    ''' </summary>
    <Fact>
    Public Sub SavedCopyOpensAsAVirtualDeviceWithTheSameValuesAndTakesWrites()
        Dim f As Form = Nothing
        Dim pg = Open(MakeDevice(DeviceType.T4, "T4-5"), f)
        Using f
            Dim page = CType(pg.ActiveConfigPage, PortablesPro.pgT4Configuration)
            page.General.txtHome.Text = "COPY HOME"
            ' SaveCopy keeps the page's current values, so the unwritten home text edit is in the
            ' copy.
            Assert.True(pg.SaveCopy("Site template"))
        End Using
        Dim v = DeviceFactory.Open("Site template")
        Assert.True(v.IsVirtual)
        Assert.Contains(DeviceFactory.GetVirtualDevices(), Function(x) x.RecordName = "Site template")
        Dim f2 As Form = Nothing
        Dim pg2 = Open(v, f2)
        Using f2
            Dim page = CType(pg2.ActiveConfigPage, PortablesPro.pgT4Configuration)
            Assert.Equal("COPY HOME", page.General.txtHome.Text)
            Assert.Equal("SITE 4", page.Splash.txtHeader.Text)
            Assert.False(page.Production.Visible)
            ' A virtual device passes the gate: the write goes to the data store.
            page.Splash.txtHeader.Text = "STORED"
            Dim done = WhenProgressDone()
            pg2.Write()
            ' done() is set only once the progress dialog has a result. True here means the store
            ' took the write, and the reopen below confirms it.
            Assert.True(done())
        End Using
        Assert.Equal("STORED", CType(DeviceFactory.Open("Site template"), T4).HarmonyConfiguration.Splash2Line1)
    End Sub

    ''' <summary>
    ''' Gives a PCBVersion 512 instrument a CO2 sensor in bay 1 and a dual sensor reporting CO and
    ''' H2S in bay 2. In the saved copy the CO2 channel comes third, after CO and H2S. Bays(1) holds
    ''' the CO2 bay type with ChannelAID 3.
    ''' </summary>
    <Fact>
    Public Sub GasProPcb512SavedCopyPutsTheCO2BaySecond()
        Dim d = MakeDevice(DeviceType.GasPro, "GP-512")
        d.Instrument.SetAttributeValue("PCBVersion", 512)
        d.Instrument.Add(<Channel Bay="1" SensorID="2002" SensorType="CO2" Gas="CO2"/>, <Channel Bay="2" SensorID="1010" SensorType="GasProDUAL" Gas="CO"/>,
                         <Channel Bay="2" SensorID="1012" SensorType="GasProDUAL" Gas="H2S"/>)
        d.GetIDData()
        Dim f As Form = Nothing
        Dim pg = Open(d, f)
        Using f
            Assert.True(pg.SaveCopy("PCB 512 copy"))
        End Using
        Dim v = DeviceFactory.Open("PCB 512 copy")
        Assert.Equal({"CO", "H2S", "CO2"}, v.Channels.Take(3).Select(Function(c) c.Name))
        Assert.Equal(Harmony.BAYTYPE.CO2, v.Bays(1).SensorType)
        Assert.Equal(3, v.Bays(1).ChannelAID)
    End Sub

    ''' <summary>
    ''' LoadFrom places the other device's settings on the open page as edits. The home text and a
    ''' logging interval of 90 appear and General counts as changed. The serial stays that of the
    ''' device the page was opened for.
    ''' </summary>
    <Fact>
    Public Sub LoadTakesAnotherDevicesSettings()
        Dim other = MakeDevice(DeviceType.T4, "T4-7", logging:=90, home:="OTHER SITE")
        Dim f As Form = Nothing
        Dim pg = Open(MakeDevice(DeviceType.T4, "T4-6"), f)
        Using f
            Dim page = CType(pg.ActiveConfigPage, PortablesPro.pgT4Configuration)
            pg.LoadFrom(other)
            Assert.Equal("OTHER SITE", page.General.txtHome.Text)
            Assert.Equal(90D, page.General.nudLogging.Value)
            Assert.True(page.General.IsChanged)
            Assert.Equal("T4-6", page.Production.txtSerial.Text)
        End Using
    End Sub
    ''' <summary>
    ''' Preview index 2 reaches the instrument as Tones "3", and a second press stops it, seen as
    ''' "0". The preview combo is locked while the preview runs. The test waits for bgwPreview to
    ''' finish before pressing again.
    ''' </summary>
    <Fact>
    Public Sub SounderPlaysTheChosenToneOnTheInstrumentAndStopsIt()
        Dim d = MakeDevice(DeviceType.GasPro, "GP-8")
        Dim f As Form = Nothing
        Dim pg = Open(d, f)
        Using f
            Dim page = CType(pg.ActiveConfigPage, PortablesPro.pgGasProConfiguration)
            page.Sounder.cmbPreview.SelectedIndex = 2
            page.Sounder.btnPlayback.PerformClick()
            WaitFor(Function() d.Instrument.@Tones = "3")
            Assert.False(page.Sounder.cmbPreview.Enabled)
            WaitFor(Function() Not page.Sounder.bgwPreview.IsBusy)
            page.Sounder.btnPlayback.PerformClick()
            WaitFor(Function() d.Instrument.@Tones = "0")
            ' Pressed twice at once: the second press is sent when the first is done, and stops it.
            d.Instrument.@Tones = "-"
            page.Sounder.btnPlayback.PerformClick()
            page.Sounder.btnPlayback.PerformClick()
            WaitFor(Function() d.Instrument.@Tones = "0")
        End Using
    End Sub
    ''' <summary>Answers the next file dialog with path, as a user typing it and pressing Open.</summary>
    Friend Shared Sub AnswerFileDialog(path As String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   Dim all = AllControls(f)
                                   Dim name = all.OfType(Of System.Windows.Forms.ComboBox)().FirstOrDefault(Function(c) c.Name = "fileNameComboBox" OrElse c.DropDownStyle = ComboBoxStyle.DropDown)
                                   ' Ampersands are removed because a button's text can mark its
                                   ' access key with one, as in "&Open".
                                   Dim open = all.OfType(Of System.Windows.Forms.Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Open")
                                   If name IsNot Nothing AndAlso open IsNot Nothing Then
                                       t.Stop()
                                       name.Text = path
                                       open.PerformClick()
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Depth first: each child is followed by all of its descendants, and the control passed in is
    ''' not itself in the list.
    ''' </summary>
    Private Shared Function AllControls(c As Control) As List(Of Control)
        Dim l As New List(Of Control)
        For Each x As Control In c.Controls
            l.Add(x)
            l.AddRange(AllControls(x))
        Next
        Return l
    End Function

    ''' <summary>
    ''' The source is 128 by 128, white with its left half black, and the page turns it into a 64 by
    ''' 64 image. At half size, x 10 matches source x 20 in the black half and stays black. x 50
    ''' matches source x 100 in the white half and becomes fully transparent.
    ''' </summary>
    <Fact>
    Public Sub GasProSplashPictureIsMadeFromTheChosenFileAndWritten()
        Dim file = IO.Path.Combine(DataFolder, "logo.png")
        IO.Directory.CreateDirectory(DataFolder)
        Using b As New Bitmap(128, 128)
            Using g = Graphics.FromImage(b)
                g.Clear(Color.White)
                g.FillRectangle(Brushes.Black, 0, 0, 64, 128)
            End Using
            b.Save(file, Imaging.ImageFormat.Png)
        End Using
        Dim d = MakeDevice(DeviceType.GasPro, "GP-9")
        Dim f As Form = Nothing
        Dim pg = Open(d, f)
        Using f
            Dim page = CType(pg.ActiveConfigPage, PortablesPro.pgGasProConfiguration)
            ' Also waits for the command panel to be enabled before any button on the page is
            ' pressed.
            WaitFor(Function() pg.pnlCommands.Enabled)
            page.Splash.chkImage.Checked = True
            ' The answerer is started before btnSelect is clicked. imgSplash is read straight
            ' after the click, so the picture must be made by the time the click returns.
            AnswerFileDialog(file)
            page.Splash.btnSelect.PerformClick()
            Dim img = CType(page.Splash.imgSplash.Image, Bitmap)
            Assert.Equal(New Size(64, 64), img.Size)
            ' Dark, opaque pixels become the background, light ones the foreground.
            Assert.Equal(Color.Black.ToArgb(), img.GetPixel(10, 30).ToArgb())
            Assert.Equal(0, img.GetPixel(50, 30).A)
            ' Section 5 is passed in through the more parameter, and the edited splash section is
            ' expected among the IDs as 4.
            Assert.Contains(4, WriteBehindGate(page, 5))
        End Using
        ' A fresh read must return the stored picture at the same size, with the black pixel in
        ' place.
        Dim stored = CType(Reconnect(d), GasPro).HarmonyConfiguration.Splash2Image
        Assert.Equal(New Size(64, 64), stored.Size)
        Assert.Equal(Color.Black.ToArgb(), stored.GetPixel(10, 30).ToArgb())
    End Sub
    ''' <summary>
    ''' Saves a T4 copy and a GasPro copy, then presses Load on another T4. The choice dialog must
    ''' list the T4 copy but not the GasPro one. Picking the T4 copy fills the page as a change.
    ''' </summary>
    <Fact>
    Public Sub LoadButtonOffersTheSavedCopiesOfTheFamily()
        Dim f As Form = Nothing
        Dim pg = Open(MakeDevice(DeviceType.T4, "T4-10", home:="TEMPLATE HOME"), f)
        Using f
            Assert.True(pg.SaveCopy("Load template"))
        End Using
        ' Open sets f to a new form each time, and each Using disposes the form f held when that
        ' block began.
        Dim pgGp = Open(MakeDevice(DeviceType.GasPro, "GP-10"), f)
        Using f
            Assert.True(pgGp.SaveCopy("GP template"))
        End Using
        Dim pg2 = Open(MakeDevice(DeviceType.T4, "T4-11"), f)
        Using f
            Dim offered As New List(Of String)
            Dim t As New Timer With {.Interval = 50}
            ' Runs once dlgChoose is open. It records each item's display text through
            ' GetItemText, then selects the wanted copy and presses OK.
            AddHandler t.Tick, Sub()
                                   Dim dlg = Application.OpenForms.OfType(Of dlgChoose)().FirstOrDefault()
                                   If dlg Is Nothing Then Return
                                   t.Stop()
                                   For i = 0 To dlg.cmbChoice.Items.Count - 1
                                       offered.Add(dlg.cmbChoice.GetItemText(dlg.cmbChoice.Items(i)))
                                   Next
                                   dlg.cmbChoice.SelectedIndex = offered.IndexOf("Load template")
                                   dlg.btnOK.PerformClick()
                               End Sub
            t.Start()
            ' The offered list is checked only after this click returns, by which time the timer
            ' has answered the dialog.
            pg2.btnLoad.PerformClick()
            Assert.Contains("Load template", offered)
            Assert.DoesNotContain("GP template", offered)
            Dim page = CType(pg2.ActiveConfigPage, PortablesPro.pgT4Configuration)
            Assert.Equal("TEMPLATE HOME", page.General.txtHome.Text)
            Assert.True(page.General.IsChanged)
        End Using
    End Sub
    ''' <summary>
    ''' Calling Init again keeps the same family page and does not add a second one to pnlSections.
    ''' </summary>
    <Fact>
    Public Sub ReopeningKeepsTheFamilyPageBuiltOnce()
        Dim f As Form = Nothing
        Dim pg = Open(MakeDevice(DeviceType.T3, "T3-12"), f)
        Using f
            Dim first = pg.ActiveConfigPage
            CType(first, PortablesPro.pgT3Configuration).General.nudDataLoggingInterval.Value = 50
            pg.Init()
            Assert.Same(first, pg.ActiveConfigPage)
            Assert.Equal(1, pg.pnlSections.Controls.Count)
            ' Not clandestine: the page is not read again, so the edit stays.
            Assert.Equal(50D, CType(first, PortablesPro.pgT3Configuration).General.nudDataLoggingInterval.Value)
        End Using
    End Sub

    ''' <summary>
    ''' A T3 copy reopened from the store shows the saved interval of 20 and hides the clock
    ''' section. A write of 110 through the page goes to the store and reads back as a Short.
    ''' </summary>
    <Fact>
    Public Sub T3SavedCopyIsWrittenThroughThePageToTheDataStore()
        Dim f As Form = Nothing
        Dim pg = Open(MakeDevice(DeviceType.T3, "T3-13", logging:=20), f)
        Using f
            Assert.True(pg.SaveCopy("T3 template"))
        End Using
        Dim pg2 = Open(DeviceFactory.Open("T3 template"), f)
        Using f
            Dim page = CType(pg2.ActiveConfigPage, PortablesPro.pgT3Configuration)
            Assert.Equal(20D, page.General.nudDataLoggingInterval.Value)
            Assert.False(page.DateTime.Visible)
            page.General.nudDataLoggingInterval.Value = 110
            Dim done = WhenProgressDone()
            pg2.Write()
            Assert.True(done())
        End Using
        Assert.Equal(110S, CType(DeviceFactory.Open("T3 template"), T3).TetraConfiguration.DataLoggingInterval)
    End Sub
End Class
