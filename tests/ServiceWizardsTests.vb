Imports System.Xml.Linq
Imports Renriren.Device
Imports Renriren.Controls

''' <summary>
''' Each test opens the Service page with OpenService, chooses a wizard with SetPage, connects the
''' active instrument with Scan, and walks the pages by clicking their buttons. It then checks the
''' instrument XML, the active device, the stored records and which page is current. Instruments
''' that Scan adds to the simulator list are kept in Connected and removed by Dispose, which xUnit
''' calls after each test on its own class instance.
''' </summary>
Public Class ServiceWizardsTests
    Implements IDisposable
    ''' <summary>The Service page in a shown window, at its home tiles.</summary>
    Friend Shared Function OpenService(ByRef pg As PortablesPro.pgServicing) As Form
        ' The data folder must exist before the page or its databases use it. MainForm is set only
        ' while it is Nothing, so later tests reuse the first one.
        IO.Directory.CreateDirectory(TestSupport.DataFolder)
        If AppGlobals.MainForm Is Nothing Then AppGlobals.MainForm = New frmMain With {.Height = 900}
        ' pg is ByRef so the caller can drive the page while disposing only the returned form,
        ' which disposes the page hosted on it.
        pg = New PortablesPro.pgServicing
        Dim f = ServicePagesTests.Host(pg)
        pg.Init()
        Return f
    End Function

    Friend Shared Function Page(pg As pgServicing) As ServiceWizardPage
        ' Single throws unless the current wizard holds exactly one ServiceWizardPage, so a page
        ' change that did not happen shows up at the call.
        Return pg.CurrentWizard.Controls.OfType(Of ServiceWizardPage)().Single()
    End Function

    ''' <summary>
    ''' Holds instrument elements that Scan appended to the simulator. The list is Shared because
    ''' Scan is Shared, and each test's Dispose empties it.
    ''' </summary>
    Private Shared ReadOnly Connected As New List(Of XElement)

    ''' <summary>Connects the active simulated instrument (until the test ends) and picks it, the last one
    ''' connected, on the scan page shown now.</summary>
    Friend Shared Sub Scan(pg As pgServicing)
        Dim x = AppGlobals.ActiveDevice.Instrument
        ' An element with no parent is not yet in the simulator list, so it is appended and
        ' remembered for removal. An element that is already listed is left where it is.
        If x.Parent Is Nothing Then Simulator.Instruments.Root.Add(x) : Connected.Add(x)
        Dim s = CType(Page(pg), swpCommonScan)
        s.Populate()
        ' Add appends, so after Populate refreshes the list the instrument just connected is its
        ' last item.
        s.lstDevices.SelectedIndex = s.lstDevices.Items.Count - 1
        s.btnNext.PerformClick()
    End Sub

    ''' <summary>No connected instrument outlives its test.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Remove detaches each element from the simulator tree. Clear follows because the list is
        ' Shared across test instances.
        Connected.ForEach(Sub(x) x.Remove())
        Connected.Clear()
    End Sub

    <Fact>
    Public Sub HomeShowsTheUnlicensedTilesAndATileOpensItsWizard()
        MakeT4()
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            Dim home = CType(pg.HomePage, PortablesPro.pgServiceHome)
            Assert.Same(home, pg.CurrentWizard)
            ' Only visible tiles count, by control name and in flpTools order. The other tiles
            ' stay in the panel but hidden.
            Dim shown = home.flpTools.Controls.OfType(Of srvItem)().Where(Function(t) t.Visible).Select(Function(t) t.Name).ToList()
            Assert.Equal({"srvHistory", "CalibrateTool", "GasProPumpCal"}, shown)
            ' A tile replaces CurrentWizard at once, and the calibration wizard starts on the scan
            ' page.
            home.CalibrateTool.PerformClick()
            Assert.IsType(Of PortablesPro.wzdPerformCal)(pg.CurrentWizard)
            Assert.IsType(Of swpCommonScan)(Page(pg))
            home.GasProPumpCal.PerformClick()
            ' GoHome returns to the same home instance, and its tiles still open their wizards
            ' afterwards.
            pg.GoHome()
            Assert.Same(home, pg.CurrentWizard)
            home.GasProPumpCal.PerformClick()
            Assert.IsType(Of PortablesPro.wzdGasProPump)(pg.CurrentWizard)
        End Using
    End Sub

    <Fact>
    Public Sub SetSerialWritesTheInstrumentAndHistoryListsIt()
        Dim d = MakeT4()
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            pg.SetPage(New PortablesPro.wzdSerial(pg))
            ' Scan moves past the scan page, so the serial page opens holding the instrument's
            ' current serial.
            Scan(pg)
            Dim sp = CType(Page(pg), swpSerialNumber)
            Assert.Equal("T4-000123", sp.txtSerial.Text)
            sp.txtSerial.Text = "T4-999001"
            ' Next writes the serial before it returns, so the instrument, the active device and
            ' the home page are checked straight after the click without WaitFor.
            sp.btnNext.PerformClick()
            Assert.Equal("T4-999001", d.Instrument.@Serial)
            Assert.Same(pg.HomePage, pg.CurrentWizard)
            Assert.Equal("T4-999001", AppGlobals.ActiveDevice.Serial)
            Dim history As New wzdHistory(pg)
            pg.SetPage(history)
            ' History lists the write with the new serial in column 1 and the action "Serial
            ' T4-999001" in column 4.
            Assert.Contains(history.lvHistory.Items.Cast(Of ListViewItem)(), Function(i) i.SubItems(4).Text = "Serial T4-999001" AndAlso i.SubItems(1).Text = "T4-999001")
        End Using
    End Sub

    <Fact>
    Public Sub SetSerialScanListsTheConnectedInstrumentsWithFamilyAndSerial()
        ' With no active device this test connects nothing. The list must therefore match the
        ' simulator's instruments in their stored order, each shown as the family's friendly name,
        ' two spaces and the serial.
        AppGlobals.ActiveDevice = Nothing
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            pg.SetPage(New PortablesPro.wzdSerial(pg))
            Dim listed = CType(Page(pg), swpCommonScan).lstDevices.Items.Cast(Of Object).Select(Function(i) i.ToString())
            Assert.Equal(Simulator.Instruments.Root.Elements("Instrument").Select(Function(x) Renriren.Controls.GetFriendlyName([Enum].Parse(GetType(DeviceType), x.@Family)) & "  " & x.@Serial), listed)
        End Using
    End Sub

    <Fact>
    Public Sub SetSerialWithNoInstrumentStoresADefaultRecordOfTheChosenFamily()
        AppGlobals.ActiveDevice = Nothing
        ' All instrument elements are taken out so that the wizard finds none. The list keeps them
        ' so the Finally block can put them back even when an assertion fails.
        Dim all = Simulator.Instruments.Root.Elements("Instrument").ToList()
        all.ForEach(Sub(x) x.Remove())
        Dim pg As PortablesPro.pgServicing = Nothing
        Try
            Using OpenService(pg)
                pg.SetPage(New PortablesPro.wzdSerial(pg))
                ' With nothing to scan, the wizard asks for the family first, and choosing Gas-Pro
                ' leads on to the serial page.
                CType(Page(pg), PortablesPro.swpHarmonyDeviceType).srvGasPro.PerformClick()
                Dim sp = CType(Page(pg), swpSerialNumber)
                sp.txtSerial.Text = "GP-NEW-01"
                sp.btnNext.PerformClick()
                Assert.Same(pg.HomePage, pg.CurrentWizard)
            End Using
        Finally
            Simulator.Instruments.Root.Add(all)
        End Try
        ' The stored record opens by the entered serial and has the chosen family, although no
        ' instrument was connected.
        Dim rec = DeviceFactory.Open("GP-NEW-01")
        Assert.Equal(DeviceType.GasPro, rec.Type)
        Assert.Equal("GP-NEW-01", rec.Serial)
    End Sub

    <Fact>
    Public Sub FirmwareProgramsTheFileAndRefusesAnotherFamily()
        Dim d = MakeT4()
        ' Two firmware files are written: a T4 file at 3.1.0 and a Gas-Pro file, which the T4 must
        ' refuse.
        Dim fw = IO.Path.Combine(TestSupport.DataFolder, "T4_140.fw")
        IO.Directory.CreateDirectory(TestSupport.DataFolder)
        IO.File.WriteAllText(fw, "<Firmware Family=""T4"" Version=""3.1.0""/>")
        Dim other = IO.Path.Combine(TestSupport.DataFolder, "GP_130.fw")
        IO.File.WriteAllText(other, "<Firmware Family=""GasPro"" Version=""1.30""/>")
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            pg.SetPage(New PortablesPro.wzdFirmware(pg))
            Scan(pg)
            Dim p = CType(Page(pg), swpFirmwareUpdate)
            ' The wrong family returns False and leaves the firmware at 1.30. An empty path also
            ' returns False and sets the status to Failed.
            Assert.False(p.Program(other))
            Assert.Equal("1.30", d.Instrument.@Firmware)
            Assert.False(p.Program(""))
            Assert.Equal(AppGlobals.ActiveLanguage.LoadString("Failed"), p.lblStatus.Text)
            ' A file without a version number is refused before Home is locked or the instrument changed.
            IO.File.WriteAllText(other, "<Firmware Family=""T4""/>")
            ' The file now names the right family, so only its missing Version can cause the
            ' refusal.
            Assert.False(p.Program(other))
            Assert.Equal("1.30", d.Instrument.@Firmware)
            Assert.True(Home(pg).Enabled)
            ' A valid file sets the instrument's firmware, the active device's Version and a
            ' SoftwareVersion of "3.10".
            Assert.True(p.Program(fw))
            Assert.Equal("3.1.0", d.Instrument.@Firmware)
            Assert.Equal("3.1.0", AppGlobals.ActiveDevice.Version)
            Assert.Equal("3.10", d.Instrument.@SoftwareVersion)
            ' A later scan reads the instrument again.
            Assert.Contains(Portable.ScanInstruments(), Function(x) x.Version = "3.1.0")
            p.btnNext.PerformClick()
            Assert.Same(pg.HomePage, pg.CurrentWizard)
        End Using
        ' The service record for the instrument names the new version in its Action.
        Assert.Contains(ServiceRecords.GetRecords("T4-000123"), Function(r) r.@Action = "Firmware 3.1.0" AndAlso r.@Success = "true")
    End Sub

    <Fact>
    Public Sub GasProPumpCalibratesToTheCommandedRate()
        Dim d = MakeGasPro()
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            pg.SetPage(New PortablesPro.wzdGasProPump(pg))
            Scan(pg)
            Dim p = CType(Page(pg), PortablesPro.swpPerformPumpCal)
            ' Home is disabled while the pump calibration runs and enabled again once Next becomes
            ' visible.
            Assert.False(Home(pg).Enabled)
            WaitFor(Function() p.btnNext.Visible, 40)
            ' Next must lie inside the layout panel's client area, so the finished page's button
            ' is not clipped in the 900-pixel window.
            Assert.True(p.tlpPage.ClientRectangle.Contains(p.btnNext.Bounds))
            Assert.True(Home(pg).Enabled)
            ' Both the pump flow and the pump rate end at 120, and a Calibrate record is stored
            ' under this wizard's name.
            Assert.Equal("120", d.Instrument.@PumpFlow)
            Assert.Equal("120", d.Instrument.@PumpRate)
            p.btnNext.PerformClick()
            Assert.Same(pg.HomePage, pg.CurrentWizard)
        End Using
        Assert.Contains(ServiceRecords.GetRecords("GP-000777"), Function(r) r.@Action = "Calibrate" AndAlso r.@Wizard = "ServiceWizard_GasProPump" AndAlso r.@Success = "true")
    End Sub

    <Fact>
    Public Sub GasProPumpRefusesAnInstrumentWithoutPump()
        ' pumped:=0 gives a Gas-Pro without a pump. The scan is refused, the scan page stays, and
        ' the only message shown is NoPumpFitted.
        MakeGasPro(pumped:=0)
        Dim pg As PortablesPro.pgServicing = Nothing
        Using f = OpenService(pg), box As New BoxAnswerer
            pg.SetPage(New PortablesPro.wzdGasProPump(pg))
            Scan(pg)
            Assert.IsType(Of swpCommonScan)(Page(pg))
            Assert.Equal({AppGlobals.ActiveLanguage.LoadString("NoPumpFitted")}, box.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub GasProBatteryExtractStoresTheDataAndRestoreWritesItBack()
        Dim d = MakeGasPro()
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            pg.SetPage(New PortablesPro.wzdGasProBattery(pg))
            Scan(pg)
            CType(Page(pg), PortablesPro.swpBatteryOption).srvExtract.PerformClick()
            Dim act = CType(Page(pg), PortablesPro.swpBatteryAction)
            WaitFor(Function() act.btnNext.Visible)
            ' Extract has stored the battery data: an age scaler of 82.5 is in the user database
            ' under the serial.
            Assert.Equal(82.5F, New UserDatabaseComms().GetBatteryDetails("GP-000777").First().AgeScaler)
            act.btnNext.PerformClick()
            Assert.Same(act, Page(pg))          ' after Extract the wizard stays on the action page
            ' The new battery: initialise it, then load the extracted data.
            d.Instrument.SetAttributeValue("BatteryScaler", 100)
            pg.SetPage(New PortablesPro.wzdGasProBattery(pg))
            Scan(pg)
            CType(Page(pg), PortablesPro.swpBatteryOption).srvRestore.PerformClick()
            Dim sel = CType(Page(pg), PortablesPro.swpBatterySelectScaler)
            ' The scaler list starts on the value that was extracted earlier.
            Assert.Equal(82.5F, sel.cmbScaler.SelectedItem)
            ' Its Next button needs the BatteryPack licence: pressed from behind the check.
            Assert.False(sel.btnNext.Visible)
            Click(sel.btnNext)
            act = CType(Page(pg), PortablesPro.swpBatteryAction)
            ' The test waits for both Next and a successful PageResult before reading the written
            ' scaler.
            WaitFor(Function() act.btnNext.Visible AndAlso act.PageResult)
            Assert.Equal("82.5", d.Instrument.@BatteryScaler)
            act.btnNext.PerformClick()
            Assert.Same(pg.HomePage, pg.CurrentWizard)
        End Using
    End Sub

    <Fact>
    Public Sub GasProBatteryInitialiseSetsTheScalerToFull()
        Dim d = MakeGasPro()
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            pg.SetPage(New PortablesPro.wzdGasProBattery(pg))
            Scan(pg)
            CType(Page(pg), PortablesPro.swpBatteryOption).srvInit.PerformClick()
            Dim act = CType(Page(pg), PortablesPro.swpBatteryAction)
            WaitFor(Function() act.btnNext.Visible)
            ' Initialise writes a scaler of 100.
            Assert.Equal("100", d.Instrument.@BatteryScaler)
        End Using
    End Sub

    ''' <summary>The instrument's board is swapped for a blank one of the same family.</summary>
    Friend Shared Sub FitBlankBoard(d As Portable)
        ' The family and the channel count are read first because RemoveAll clears the element's
        ' attributes and children. The same XElement is refilled, so d and the simulator list both
        ' see the blank board: empty serial and part number, firmware 1.30, and channels 1 to n
        ' with SensorID 0 and Range 100.
        Dim fam = d.Instrument.@Family
        Dim chans = d.Instrument.Elements("Channel").Count
        d.Instrument.RemoveAll()
        d.Instrument.Add(New XAttribute("Family", fam), New XAttribute("Serial", ""), New XAttribute("Firmware", "1.30"), New XAttribute("PartNumber", ""))
        For i = 1 To chans
            d.Instrument.Add(<Channel Index=<%= i %> SensorID="0" Range="100"/>)
        Next
    End Sub

    <Fact>
    Public Sub ReplaceMainBoardExtractsTheOldBoardAndReloadsItIntoTheNewOne()
        Dim d = MakeT4()
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            Dim w As New PortablesPro.wzdReplaceHarmonyMainBoard(pg)
            pg.SetPage(w)
            ' Extract means the old board still answers, so the wizard scans it and reads its
            ' configuration before the board is swapped.
            CType(Page(pg), PortablesPro.swpOldBoardResponsive).srvExtract.PerformClick()
            Scan(pg)
            Dim ex = CType(Page(pg), PortablesPro.swpExtractConfig)
            WaitFor(Function() ex.btnNext.Visible)
            Assert.True(ex.PageResult)
            ex.btnNext.PerformClick()
            ' The blank board is fitted while the info page waits. Continue and a second scan then
            ' reach the reload page.
            FitBlankBoard(d)
            CType(Page(pg), PortablesPro.swpInfoPage).srvContinue.PerformClick()
            Scan(pg)
            Dim rl = CType(Page(pg), PortablesPro.swpReloadConfig)
            WaitFor(Function() rl.btnNext.Visible)
            Assert.True(rl.PageResult)
            ' The reload writes the old serial, part number, bay 1's sensor type and channel 4's
            ' sensor and alarm level onto the blank board.
            Dim x = d.Instrument
            Assert.Equal("T4-000123", x.@Serial)
            Assert.Equal("T4-X-1-U", x.@PartNumber)
            Dim bay1 = x.Elements("Channel").First(Function(c) c.@Bay = "1")
            Assert.Equal("t4_tox", bay1.@SensorType)
            Dim ch4 = x.Elements("Channel").First(Function(c) c.@Index = "4")
            Assert.Equal("1004", ch4.@SensorID)
            Assert.Equal("20", ch4.@Alarm1)
            ' The extracted configuration becomes the active device and keeps the old serial.
            ' After the reload, Next goes on to T4 sensor selection.
            Assert.Same(w.Data.Config, AppGlobals.ActiveDevice)
            Assert.Equal("T4-000123", AppGlobals.ActiveDevice.Serial)
            rl.btnNext.PerformClick()
            Assert.IsType(Of PortablesPro.swpSelectT4Sensors)(Page(pg))
        End Using
    End Sub

    <Fact>
    Public Sub FirmwareOnAGasProGoesThroughBoardReplacementKeepingItsSettings()
        Dim d = MakeGasPro()
        ' These channel 1 values differ from the blank board's, so finding them after the reload
        ' shows that they came through the extraction.
        Node(d, "Channel", 1).SetAttributeValue("Sensitivity", 12.5) : Node(d, "Channel", 1).SetAttributeValue("ZeroADC", 1010)
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            ' On a Gas-Pro the firmware wizard extracts first and then shows an info page asking
            ' for the upgrade, before the second scan and the reload.
            pg.SetPage(New PortablesPro.wzdFirmware(pg))
            Scan(pg)
            Dim ex = CType(Page(pg), PortablesPro.swpExtractConfig)
            WaitFor(Function() ex.btnNext.Visible)
            ' The extraction also reads the battery age scaler, which the reload writes back
            ' together with the pump flag.
            Assert.Equal(82.5F, ex.BatteryAgeScaler)
            ex.btnNext.PerformClick()
            Dim info = CType(Page(pg), PortablesPro.swpInfoPage)
            Assert.StartsWith(AppGlobals.ActiveLanguage.LoadString("UpgradeFirmwareInGasPro"), info.InfoText)
            FitBlankBoard(d)
            info.srvContinue.PerformClick()
            Scan(pg)
            Dim rl = CType(Page(pg), PortablesPro.swpReloadConfig)
            WaitFor(Function() rl.btnNext.Visible)
            Assert.True(rl.PageResult)
            Assert.Equal("GP-000777", d.Instrument.@Serial)
            Assert.Equal("82.5", d.Instrument.@BatteryScaler)
            Assert.Equal("1", d.Instrument.@Pumped)
            Dim ch1 = d.Instrument.Elements("Channel").First()
            Assert.Equal(12.5, CDbl(ch1.@Sensitivity), 3)
            Assert.Equal("1010", ch1.@ZeroADC)
            ' The ?. operator yields Nothing for a missing attribute, so an absent value fails the
            ' comparison instead of throwing.
            Assert.Equal({"90", "1", "2.5", "1.4"}, {"CalInterval", "Alarm1Latching", "LogThreshold", "PIDCorrectionFactor"}.Select(Function(a) ch1.Attribute(a)?.Value))
        End Using
    End Sub

    Private Shared Function Home(pg As pgServicing) As Button
        ' Finds the button named btnHome anywhere under pg; Single fails if there is none or more
        ' than one.
        Return FindAll(Of Button)(pg).Single(Function(b) b.Name = "btnHome")
    End Function

    ''' <summary>
    ''' Searches depth first: each matching control is added before its own descendants, and matches
    ''' nested inside other matches are included too.
    ''' </summary>
    Friend Shared Function FindAll(Of T As Control)(c As Control) As List(Of T)
        Dim l As New List(Of T)
        For Each x As Control In c.Controls
            If TypeOf x Is T Then l.Add(CType(x, T))
            l.AddRange(FindAll(Of T)(x))
        Next
        Return l
    End Function

    <Fact>
    Public Sub AddSensorToAnEmptyBayWritesItThenAlarmLevelsThenOffersCalibration()
        Dim d = MakeT4()
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            pg.SetPage(New PortablesPro.wzdAddSensor(pg))
            CType(Page(pg), PortablesPro.swpInfoPage).srvContinue.PerformClick()
            Scan(pg)
            Dim sel = CType(Page(pg), PortablesPro.swpSelectT4Sensors)
            ' Bay 3 is the empty bay. Its first gas is chosen, and the gas ID is kept for the
            ' checks below.
            Dim item = FindAll(Of PortablesPro.SelectSensorTypeItem)(sel).Single(Function(i) i.Index = 3)
            item.Checked = True
            item.cmbGas.SelectedIndex = 0
            Dim gasId = CType(item.GasType, GasDatabaseComms.GasItem).ID
            sel.btnNext.PerformClick()
            Dim wr = CType(Page(pg), PortablesPro.swpPerformAdd)
            WaitFor(Function() wr.btnNext.Visible)
            Assert.True(wr.PageResult)
            wr.btnNext.PerformClick()
            Dim bay3 = d.Instrument.Elements("Channel").First(Function(c) c.@Bay = "3")
            ' The bay's SensorType is stored as a BAYTYPE name, and parsing it back must give the
            ' item's numeric sensor type.
            Assert.Equal(item.SensorType, CInt([Enum].Parse(GetType(Renriren.Device.Device.Harmony.BAYTYPE), bay3.@SensorType)))
            Dim ch3 = Node(d, "Channel", 3)
            ' Channel 3 gets bay 3 and the gas ID, both in its SensorID and in its
            ' Characterisation child. The instrument gets TEST_GAS_ENABLE "1" and the channel a
            ' PIDCorrectionFactor of "1".
            Assert.Equal({"3", gasId.ToString(), gasId.ToString(), "1", "1"}, {ch3.@Bay, ch3.@SensorID, ch3.<Characterisation>.@SensorID, d.Instrument.@TEST_GAS_ENABLE, ch3.@PIDCorrectionFactor})
            Dim al = CType(Page(pg), PortablesPro.swpAlarmLevels)
            ' Next on the alarm page leads back to sensor selection in AlsoSelectForCal mode.
            al.btnNext.PerformClick()
            WaitFor(Function() TypeOf Page(pg) Is PortablesPro.swpSelectT4Sensors)
            Assert.Equal(PortablesPro.swpSelectT4Sensors.SelectType.AlsoSelectForCal, CType(Page(pg), PortablesPro.swpSelectT4Sensors).SelectionType)
        End Using
        Assert.Contains(ServiceRecords.GetRecords("T4-000123"), Function(r) r.@Wizard = "ServiceWizard_AddSensor" AndAlso r.@Action = "Write" AndAlso r.@Success = "true")
    End Sub

    <Fact>
    Public Sub RemoveSensorClearsTheBayThenOffersCalibration()
        Dim d = MakeT4()
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            pg.SetPage(New PortablesPro.wzdRemoveSensor(pg))
            CType(Page(pg), PortablesPro.swpInfoPage).srvContinue.PerformClick()
            Scan(pg)
            Dim sel = CType(Page(pg), PortablesPro.swpSelectT4Sensors)
            ' Bay 1's sensor is ticked for removal through its select item.
            FindAll(Of PortablesPro.SelectSensorItem)(sel).Single(Function(i) i.Index = 1).Checked = True
            sel.btnNext.PerformClick()
            Dim wr = CType(Page(pg), PortablesPro.swpPerformRemove)
            WaitFor(Function() wr.btnNext.Visible)
            Assert.True(wr.PageResult)
            ' No channel keeps Bay 1, channel 1's two sensor IDs become "0", and channel 4's
            ' sensor is untouched.
            Assert.DoesNotContain(d.Instrument.Elements("Channel"), Function(c) c.@Bay = "1")
            Assert.Equal("0", Node(d, "Channel", 1).@SensorID)
            Assert.Equal("0", Node(d, "Channel", 1).<Characterisation>.@SensorID)
            Assert.Equal("t4_flam", Node(d, "Channel", 4).@SensorType)
            wr.btnNext.PerformClick()
            Assert.Equal(PortablesPro.swpSelectT4Sensors.SelectType.AlsoSelectForCal, CType(Page(pg), PortablesPro.swpSelectT4Sensors).SelectionType)
        End Using
    End Sub

    <Fact>
    Public Sub AddSensorRefusesAClandestineInstrumentWithoutItsLicence()
        Dim d = MakeGasPro()
        ' A clandestine instrument is refused at the scan. The scan page stays, and the only
        ' message shown is ClandestineInvalidScreen.
        d.Instrument.SetAttributeValue("Clandestine", "True")
        Dim pg As PortablesPro.pgServicing = Nothing
        Using f = OpenService(pg), box As New BoxAnswerer
            pg.SetPage(New PortablesPro.wzdAddSensor(pg))
            CType(Page(pg), PortablesPro.swpInfoPage).srvContinue.PerformClick()
            Scan(pg)
            Assert.IsType(Of swpCommonScan)(Page(pg))
            Assert.Equal({AppGlobals.ActiveLanguage.LoadString("ClandestineInvalidScreen")}, box.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub PerformCalibrationOnAT4ZeroesCalibratesWritesDueDatesAndReports()
        Dim d = MakeT4()
        Dim lang = AppGlobals.ActiveLanguage
        Dim pg As PortablesPro.pgServicing = Nothing
        ' Any message (e.g. gas still applied) is acknowledged.
        Using f = OpenService(pg), box As New BoxAnswerer
            Dim w As New PortablesPro.wzdPerformCal(pg)
            pg.SetPage(w)
            Scan(pg)
            Dim sel = CType(Page(pg), PortablesPro.swpSelectT4Sensors)
            Dim item = FindAll(Of PortablesPro.CalSensorItem)(sel).Single(Function(i) i.Index = 1)
            item.Checked = True
            ' Channel 1 is ticked at level 25, the same amount that is applied as gas below.
            item.nudLevel.Value = 25
            ' Channel 4 (CH4) is the one the page divides by the flammable factor it reads from the instrument.
            FindAll(Of PortablesPro.CalSensorItem)(sel).Single(Function(i) i.Index = 4).Checked = True
            sel.btnNext.PerformClick()
            Dim zero = CType(Page(pg), PortablesPro.swpPerformZeroCalHarmony)
            ' The zero page is ready when its button reads Zero. After zeroing, the button reads
            ' Next, and the second click moves on to the calibration page.
            WaitFor(Function() zero.btnZero.Visible AndAlso zero.btnZero.Enabled AndAlso zero.btnZero.Text = lang.LoadString("Zero"), 40)
            zero.btnZero.PerformClick()
            WaitFor(Function() zero.btnZero.Enabled AndAlso zero.btnZero.Text = lang.LoadString("Next"), 40)
            zero.btnZero.PerformClick()
            Dim cal = CType(Page(pg), PortablesPro.swpPerformZeroCalHarmony)
            ' The user applies the test gas.
            d.Instrument.Elements("Channel").First().SetAttributeValue("Applied", 25)
            d.Instrument.Elements("Channel").Last().SetAttributeValue("Applied", 50)
            WaitFor(Function() cal.btnZero.Visible AndAlso cal.btnZero.Text = lang.LoadString("Next"), 150)
            ' Each shown gas reading must be a finite number, and channel 1 must have passed.
            Assert.All({cal.lblGas1, cal.lblGas2, cal.lblGas4}, Sub(l) Assert.True(Finite(l.Text), l.Text))
            Assert.Equal("Passed", cal.lblState1.Text)
            ' Passing Nothing removes the Applied attribute, as taking the gas away would.
            d.Instrument.Elements("Channel").First().SetAttributeValue("Applied", Nothing)
            d.Instrument.Elements("Channel").Last().SetAttributeValue("Applied", Nothing)
            cal.btnZero.PerformClick()
            WaitFor(Function() TypeOf Page(pg) Is PortablesPro.swpCalDueDates, 40)
            Dim due = CType(Page(pg), PortablesPro.swpCalDueDates)
            due.btnNext.PerformClick()
            WaitFor(Function() TypeOf Page(pg) Is swpReportPage, 40)
            Dim rep = CType(Page(pg), swpReportPage)
            ' The report lists H2S first, and columns 2 and 3 of each row must hold finite
            ' numbers.
            Assert.Equal("H2S", rep.lvReport.Items(0).Text)
            Assert.All(rep.lvReport.Items.Cast(Of ListViewItem)(), Sub(i) Assert.True(Finite(i.SubItems(2).Text) AndAlso Finite(i.SubItems(3).Text), i.Text))
            rep.btnNext.PerformClick()
            Assert.Same(pg.HomePage, pg.CurrentWizard)
        End Using
        ' Afterwards PostiveSafety holds ProcessState.Completed as a number, channel 1's
        ' Sensitivity is "10", and its due date is 180 days ahead.
        Assert.Equal(CInt(ProcessState.Completed).ToString(), d.Instrument.@PostiveSafety)
        Dim ch1 = d.Instrument.Elements("Channel").First()
        Assert.Equal("10", ch1.@Sensitivity)
        Assert.Equal(Today.AddDays(180).ToString("yyyy-MM-dd"), ch1.@CalDue)
        Assert.Contains(ServiceRecords.GetRecords("T4-000123"), Function(r) r.@Wizard = "ServiceWizard_PerformCal" AndAlso r.@Action = "Calibrate" AndAlso r.@Success = "true")
    End Sub

    ''' <summary>A number (before any unit) that is neither infinite nor NaN.</summary>
    Private Shared Function Finite(text As String) As Boolean
        ' Only the text before the first space is parsed, so "25.0 ppm" gives 25. An empty text, a
        ' non-number, or a value that parses as infinity or NaN gives False. TryParse uses the
        ' current culture.
        Dim v As Double
        Return Double.TryParse(text.Split(" "c)(0), v) AndAlso Not Double.IsInfinity(v) AndAlso Not Double.IsNaN(v)
    End Function

    <Fact>
    Public Sub ReplaceT4SensorBoardReadoptsTheSensorsOnTheNewBoard()
        Dim d = MakeT4()
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            ' This wizard opens the selection page in ReplaceSensor mode, and bay 1 keeps its
            ' proposed gas.
            pg.SetPage(New PortablesPro.wzdReplaceT4SensorBoard(pg))
            CType(Page(pg), PortablesPro.swpInfoPage).srvContinue.PerformClick()
            Scan(pg)
            Dim sel = CType(Page(pg), PortablesPro.swpSelectT4Sensors)
            Assert.Equal(PortablesPro.swpSelectT4Sensors.SelectType.ReplaceSensor, sel.SelectionType)
            Dim item = FindAll(Of PortablesPro.SelectSensorTypeItem)(sel).Single(Function(i) i.Index = 1)
            item.Checked = True
            sel.btnNext.PerformClick()
            Dim wr = CType(Page(pg), PortablesPro.swpPerformAdd)
            WaitFor(Function() wr.btnNext.Visible)
            Assert.True(wr.PageResult)
            Dim gasId = CType(item.GasType, GasDatabaseComms.GasItem).ID
            ' The first channel's characterisation must carry the chosen gas ID, and Next leads on
            ' to the alarm levels.
            Assert.Equal(gasId.ToString(), d.Instrument.Elements("Channel").First().<Characterisation>.@SensorID)
            wr.btnNext.PerformClick()
            Assert.IsType(Of PortablesPro.swpAlarmLevels)(Page(pg))
        End Using
    End Sub

    <Fact>
    Public Sub ReplaceSensorPutsTheNewGasInTheChannelAndTheSummaryShowsIt()
        Dim d = MakeT4()
        ' Bay 2 holds a CO sensor; an O2 sensor takes its place.
        Dim ch2 = Node(d, "Channel", 2)
        ' Channel 2 is set up as a 0-500 ppm CO channel, so the change to O2 can be seen in the
        ' summary.
        ch2.SetAttributeValue("Gas", "CO") : ch2.SetAttributeValue("SensorID", 1002) : ch2.SetAttributeValue("Units", "ppm")
        ch2.SetAttributeValue("Range", 500) : ch2.SetAttributeValue("Decimals", 0)
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            pg.SetPage(New PortablesPro.wzdReplaceSensor(pg))
            CType(Page(pg), PortablesPro.swpInfoPage).srvContinue.PerformClick()
            Scan(pg)
            Dim sel = CType(Page(pg), PortablesPro.swpSelectT4Sensors)
            FindAll(Of PortablesPro.SelectSensorTypeItem)(sel).Single(Function(i) i.Index = 2).Checked = True
            sel.btnNext.PerformClick()
            Dim wr = CType(Page(pg), PortablesPro.swpPerformAdd)
            WaitFor(Function() wr.btnNext.Visible)
            Assert.True(wr.PageResult)
            Using host As New Form
                ' The summary is built from a new simulator scan, using the entry whose Instrument
                ' is this same element, so it shows what the add page wrote.
                Dim v = CType(ShellTests.ShowSummary(Simulator.Scan().First(Function(x) x.Instrument Is d.Instrument), host), PortablesPro.sumT4)
                Assert.Equal("O2", v.pnlBay2.lblHeader.Text)
                ' The replaced bay shows O2 with a range of 0 - 25.0 %vol.
                Assert.Equal("0 - 25.0 " & PortablesPro.AppGlobalsModule.LoadStr("UnitPercentVol"), v.pnlBay2.lblLine1.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ReplaceSensorOnAGasProWritesTheNewGasAndItsAlarmLevels()
        Dim d = MakeGasPro()
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            Dim w As New PortablesPro.wzdReplaceSensor(pg)
            pg.SetPage(w)
            CType(Page(pg), PortablesPro.swpInfoPage).srvContinue.PerformClick()
            Scan(pg)
            Dim sel = CType(Page(pg), PortablesPro.swpSelectGasProSensors)
            Assert.Equal(PortablesPro.swpSelectGasProSensors.SelectType.ReplaceSensor, sel.SelectionType)
            Dim item = FindAll(Of PortablesPro.SelectSensorTypeItem)(sel).Single(Function(i) i.Index = 1)
            item.Checked = True
            ' Sensor index 1 and gas index 0 choose the replacement for bay 1.
            item.cmbSensor.SelectedIndex = 1
            item.cmbGas.SelectedIndex = 0
            sel.btnNext.PerformClick()
            Dim pos = CType(Page(pg), PortablesPro.swpSelectGasProChannelPos)
            ' One addition is recorded, for bay 1 and without defaults, and its gas ID is kept for
            ' the check after the write.
            Assert.Equal({1}, w.Data.SensorAdditions.Select(Function(a) a.Index))
            Assert.False(w.Data.SensorAdditions(0).IncludeDefaults)
            Dim gasId = w.Data.SensorAdditions(0).GasChannel1.ID
            ' The user opens channel 1's list and places the new gas there.
            GetType(System.Windows.Forms.ComboBox).GetMethod("OnDropDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pos.cmbChannel1, {EventArgs.Empty})
            pos.cmbChannel1.SelectedIndex = 0
            pos.btnNext.PerformClick()
            Dim wr = CType(Page(pg), PortablesPro.swpPerformAdd)
            WaitFor(Function() wr.btnNext.Visible)
            Assert.True(wr.PageResult)
            wr.btnNext.PerformClick()
            ' The gas lands on channel 1. Level one is then set to 3, and the test waits until the
            ' alarm page has been replaced.
            Assert.Equal(gasId.ToString(), Node(d, "Channel", 1).@SensorID)
            Dim al = CType(Page(pg), PortablesPro.swpAlarmLevels)
            al.nudOne1.Value = 3
            al.btnNext.PerformClick()
            WaitFor(Function() Not TypeOf Page(pg) Is PortablesPro.swpAlarmLevels)
        End Using
        Assert.Equal("3", Node(d, "Channel", 1).@Alarm1)
    End Sub

    <Fact>
    Public Sub ReplaceMainBoardFromDefaultsTakesTheEnteredSerialAndTheFittedSensors()
        Dim d = MakeT4()
        Dim pg As PortablesPro.pgServicing = Nothing
        Dim gasId As Integer
        Using OpenService(pg)
            Dim w As New PortablesPro.wzdReplaceHarmonyMainBoard(pg)
            pg.SetPage(w)
            ' Default means the old board is not read. After the blank board is fitted and
            ' scanned, the configuration is a virtual record.
            CType(Page(pg), PortablesPro.swpOldBoardResponsive).srvDefault.PerformClick()
            FitBlankBoard(d)
            CType(Page(pg), PortablesPro.swpInfoPage).srvContinue.PerformClick()
            Scan(pg)
            Dim sp = CType(Page(pg), swpSerialNumber)
            Assert.True(w.Data.Config.IsVirtual)
            ' A serial is typed because the blank board has none.
            sp.txtSerial.Text = "T4-555000"
            sp.btnNext.PerformClick()
            Dim sel = CType(Page(pg), PortablesPro.swpSelectT4Sensors)
            Dim item = FindAll(Of PortablesPro.SelectSensorTypeItem)(sel).Single(Function(i) i.Index = 2)
            item.Checked = True
            item.cmbGas.SelectedIndex = 0
            gasId = CType(item.GasType, GasDatabaseComms.GasItem).ID
            ' Bay 2 is ticked with its first gas. The reload then writes the typed serial and
            ' channel 2's sensor ID, and channel 1 stays at "0".
            sel.btnNext.PerformClick()
            Dim rl = CType(Page(pg), PortablesPro.swpReloadConfig)
            WaitFor(Function() rl.btnNext.Visible)
            Assert.True(rl.PageResult)
        End Using
        Assert.Equal("T4-555000", d.Instrument.@Serial)
        Assert.Equal(gasId.ToString(), d.Instrument.Elements("Channel").First(Function(c) c.@Index = "2").@SensorID)
        Assert.Equal("0", d.Instrument.Elements("Channel").First(Function(c) c.@Index = "1").@SensorID)
    End Sub

    <Fact>
    Public Sub PerformCalibrationOffersEachFamilyItsOwnSensorPage()
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            ' The active device is switched after the Service page is open, and Scan connects
            ' whichever instrument is active at that moment.
            MakeT3()
            pg.SetPage(New PortablesPro.wzdPerformCal(pg))
            Scan(pg)
            Assert.IsType(Of PortablesPro.swpSelectTetraSensors)(Page(pg))
            Assert.Equal(PortablesPro.swpSelectTetraSensors.SelectType.SelectForCal, CType(Page(pg), PortablesPro.swpSelectTetraSensors).SelectionType)
            MakeGasPro()
            pg.SetPage(New PortablesPro.wzdPerformCal(pg))
            Scan(pg)
            Assert.IsType(Of PortablesPro.swpSelectGasProSensors)(Page(pg))
        End Using
    End Sub

    <Fact>
    Public Sub ScanListsOnlyTheFamiliesTheWizardAccepts()
        Dim pg As PortablesPro.pgServicing = Nothing
        Using OpenService(pg)
            pg.SetPage(New PortablesPro.wzdGasProBattery(pg))
            Dim s = CType(Page(pg), swpCommonScan)
            ' The battery wizard lists only Gas-Pro instruments, in simulator order.
            Dim gasPros = Simulator.Instruments.Root.Elements("Instrument").Where(Function(x) x.@Family = "GasPro").Select(Function(x) "Gas-Pro  " & x.@Serial)
            Assert.Equal(gasPros, s.lstDevices.Items.Cast(Of Object).Select(Function(i) i.ToString()))
        End Using
    End Sub

    ''' <summary>Runs Perform calibration on the active Gas-Pro until the calibration has a result: channel index
    ''' ticked at level, zeroed (on ambient air where the wizard asks), ticked on the gas page, and the gas applied to
    ''' chan while the page calibrates, then put back.</summary>
    Private Shared Function CalibrateGasPro(pg As pgServicing, index As Integer, level As Decimal, chan As XElement) As PortablesPro.wzdPerformCal
        Dim lang = AppGlobals.ActiveLanguage
        Dim w As New PortablesPro.wzdPerformCal(pg)
        pg.SetPage(w)
        Scan(pg)
        Dim sel = CType(Page(pg), PortablesPro.swpSelectGasProSensors)
        Dim item = FindAll(Of PortablesPro.CalSensorItem)(sel).Single(Function(i) i.Index = index)
        item.Checked = True
        item.nudLevel.Value = level
        sel.btnNext.PerformClick()
        ' The background gas page appears only in some cases; when it does, ambient air is chosen.
        If TypeOf Page(pg) Is PortablesPro.swpBackgroundGas Then CType(Page(pg), PortablesPro.swpBackgroundGas).srvAmbient.PerformClick()
        Dim zero = CType(Page(pg), PortablesPro.swpPerformZeroCalHarmony)
        WaitFor(Function() zero.btnZero.Visible AndAlso zero.btnZero.Enabled AndAlso zero.btnZero.Text = lang.LoadString("Zero"), 40)
        zero.btnZero.PerformClick()
        WaitFor(Function() zero.btnZero.Enabled AndAlso zero.btnZero.Text = lang.LoadString("Next"), 40)
        zero.btnZero.PerformClick()
        ' After the zero, the Gas-Pro selection page returns in SelectGas mode, where the channel
        ' must be ticked again.
        Dim gas = CType(Page(pg), PortablesPro.swpSelectGasProSensors)
        Assert.Equal(PortablesPro.swpSelectGasProSensors.SelectType.SelectGas, gas.SelectionType)
        FindAll(Of PortablesPro.CalSensorItem)(gas).Single(Function(i) i.Index = index).Checked = True
        gas.btnNext.PerformClick()
        Dim cal = CType(Page(pg), PortablesPro.swpPerformZeroCalHarmony)
        ' The user applies the test gas.
        Dim air = chan.@Applied
        chan.SetAttributeValue("Applied", level)
        WaitFor(Function() cal.btnZero.Visible AndAlso cal.btnZero.Text = lang.LoadString("Next"), 40)
        chan.SetAttributeValue("Applied", air)
        Return w
    End Function

    <Fact>
    Public Sub PerformCalibrationOnAGasProChoosesTheGasAfterTheZero()
        Dim d = MakeGasPro()
        Dim pg As PortablesPro.pgServicing = Nothing
        Using f = OpenService(pg), box As New BoxAnswerer
            Dim w = CalibrateGasPro(pg, 1, 50, d.Instrument.Elements("Channel").First())
            ' Next on the calibration page leads to the due dates and then to the report.
            CType(Page(pg), PortablesPro.swpPerformZeroCalHarmony).btnZero.PerformClick()
            WaitFor(Function() TypeOf Page(pg) Is PortablesPro.swpCalDueDates, 40)
            CType(Page(pg), PortablesPro.swpCalDueDates).btnNext.PerformClick()
            WaitFor(Function() TypeOf Page(pg) Is swpReportPage, 40)
            Assert.Equal(0, w.Data.SensorCals(0).CalResult)
            ' Channel 1 passed with a post-calibration reading of 50, and its due date is 90 days
            ' ahead.
            Assert.Equal(50.0F, w.Data.DataContainers(0).PostCal, 0)
        End Using
        Assert.Equal(Today.AddDays(90).ToString("yyyy-MM-dd"), d.Instrument.Elements("Channel").First().@CalDue)
        Assert.Contains(ServiceRecords.GetRecords("GP-000777"), Function(r) r.@Wizard = "ServiceWizard_PerformCal" AndAlso r.@Action = "Calibrate" AndAlso r.@Success = "true")
    End Sub

    <Fact>
    Public Sub PerformCalibrationOfTheShippedGasProsCO2PassesAndFollowsTheResponse()
        ' The GP-CO2 Gas-Pro's CO2 channel is given a Response of 1100 before the instrument
        ' becomes the active device.
        Dim d = Instrument("GasPro", "GP-CO2")
        Dim co2 = d.Instrument.Elements("Channel").Single(Function(c) c.@Gas = "CO2")
        co2.SetAttributeValue("Response", 1100)
        AppGlobals.ActiveDevice = d
        Dim pg As PortablesPro.pgServicing = Nothing
        Using f = OpenService(pg), box As New BoxAnswerer
            ' Calibrating slot 4 at 2.5 passes, and the stored sensitivity follows the response,
            ' 1100 within ±1.
            Assert.Equal(0, CalibrateGasPro(pg, 4, 2.5D, co2).Data.SensorCals(3).CalResult)
        End Using
        Assert.InRange(CDbl(co2.@Sensitivity), 1099, 1101)
    End Sub

    <Fact>
    Public Sub PerformCalibrationOnAT3ZeroesAndCalibratesThroughTheTetraPages()
        Dim d = MakeT3()
        Dim lang = AppGlobals.ActiveLanguage
        Dim pg As PortablesPro.pgServicing = Nothing
        Using f = OpenService(pg), box As New BoxAnswerer
            Dim w As New PortablesPro.wzdPerformCal(pg)
            pg.SetPage(w)
            Scan(pg)
            Dim sel = CType(Page(pg), PortablesPro.swpSelectTetraSensors)
            Dim item = FindAll(Of PortablesPro.CalSensorItem)(sel).Single(Function(i) i.Index = 1)
            ' Channel 3's information text starts with its range.
            Assert.StartsWith("0-25 %VOL" & Environment.NewLine, FindAll(Of PortablesPro.CalSensorItem)(sel).Single(Function(i) i.Index = 3).lblInfo.Text)
            item.Checked = True
            item.nudLevel.Value = 100
            ' Channels 1 (at level 100) and 2 are ticked, so both are zeroed.
            FindAll(Of PortablesPro.CalSensorItem)(sel).Single(Function(i) i.Index = 2).Checked = True
            sel.btnNext.PerformClick()
            Dim zero = CType(Page(pg), PortablesPro.swpPerformZeroCalTetra)
            WaitFor(Function() zero.btnZero.Visible AndAlso zero.btnZero.Enabled AndAlso zero.btnZero.Text = lang.LoadString("Zero"), 40)
            zero.btnZero.PerformClick()
            WaitFor(Function() zero.btnZero.Enabled AndAlso zero.btnZero.Text = lang.LoadString("Next"), 40)
            zero.btnZero.PerformClick()
            Dim gas = CType(Page(pg), PortablesPro.swpSelectTetraSensors)
            ' Only channel 1 is ticked on the gas page.
            FindAll(Of PortablesPro.CalSensorItem)(gas).Single(Function(i) i.Index = 1).Checked = True
            gas.btnNext.PerformClick()
            Dim cal = CType(Page(pg), PortablesPro.swpPerformZeroCalTetra)
            d.Instrument.Elements("Channel").First().SetAttributeValue("Applied", 100)
            WaitFor(Function() cal.btnZero.Visible AndAlso cal.btnZero.Text = lang.LoadString("Next"), 40)
            d.Instrument.Elements("Channel").First().SetAttributeValue("Applied", Nothing)
            cal.btnZero.PerformClick()
            WaitFor(Function() TypeOf Page(pg) Is PortablesPro.swpCalDueDatesTetra, 40)
            CType(Page(pg), PortablesPro.swpCalDueDatesTetra).btnNext.PerformClick()
            WaitFor(Function() TypeOf Page(pg) Is swpReportPage, 40)
            ' H2S, zeroed but not ticked on the gas page, is reported as not tested, with its due date.
            Dim rows = CType(Page(pg), swpReportPage).lvReport.Items.Cast(Of ListViewItem)().ToList()
            Assert.Equal({"CO", "H2S", "O2"}, rows.Select(Function(i) i.Text))
            ' H2S's row shows -9999 as its reading, NotTested as its result and its stored due
            ' date in short date format.
            Assert.Equal({"-9999", lang.LoadString("NotTested"), #11/14/2023#.ToShortDateString()}, {rows(1).SubItems(1).Text, rows(1).SubItems(4).Text, rows(1).SubItems(5).Text})
            Assert.Equal(0, w.Data.SensorCals(0).CalResult)
            ' Channel 1 passed, its zero ADC lies near 1000, and its post-calibration reading is
            ' 100.
            Assert.InRange(w.Data.SensorCals(0).ZeroADC, 999.0F, 1001.0F)
            Assert.Equal(100.0F, w.Data.DataContainers(0).PostCal, 0)
        End Using
        ' Only CO was ticked on the gas page: H2S, zeroed but not calibrated, keeps its due date.
        Assert.Equal("2023-11-14", d.Instrument.Elements("Channel").Single(Function(c) c.@Gas = "H2S").@CalDue)
        Assert.NotEqual("2023-11-14", d.Instrument.Elements("Channel").Single(Function(c) c.@Gas = "CO").@CalDue)
    End Sub
End Class
