Imports System.Xml.Linq
Imports Renriren.Device
Imports Renriren.Controls
Imports BAYTYPE = Renriren.Device.Device.Harmony.BAYTYPE

''' <summary>
''' Each test builds one wizard page on its own with a hand-filled ServiceWizard.Data and hosts it
''' in a shown form. It clicks the page's buttons as a user would, then checks the instrument XML
''' through Node and the stored reports and service records. A page signals that it has finished by
''' raising NextPage, which sets a local flag that WaitFor polls.
''' </summary>
Public Class ServicePagesTests
    ''' <summary>Shows a page in a window, as the wizard does.</summary>
    Friend Shared Function Host(page As Control) As Form
        ' The fixed size gives the page room to lay out, and Dock Fill makes it fill the client
        ' area. Show is needed because a WinForms control reports Visible as False while its form
        ' is hidden, and several tests assert on Visible. Callers dispose the returned form in a
        ' Using block, which disposes the hosted page with it.
        Dim f As New Form With {.Width = 1400, .Height = 900}
        page.Dock = DockStyle.Fill
        f.Controls.Add(page)
        f.Show()
        Return f
    End Function

    ''' <summary>The service records stored since there were n ("action:success").</summary>
    Friend Shared Function Recorded(n As Integer) As List(Of String)
        ' Callers take the record count before a page runs and pass it as n, so Skip keeps only
        ' the records that page added. Each record is flattened to its Action and Success
        ' attributes, so a successful zero becomes "Zero:true" for Assert.Contains to match.
        Return ServiceRecords.GetRecords(Nothing).Skip(n).Select(Function(r) r.@Action & ":" & r.@Success).ToList()
    End Function

    <Fact>
    Public Sub AlarmLevelsStartFromTheSensorDefaultsAndAreWrittenToTheInstrument()
        Dim d = MakeT4()
        ' Bay 3 is fitted with no sensor: its hidden channel keeps its stored levels.
        Node(d, "Channel", 3).SetAttributeValue("Bay", 3)
        Node(d, "Channel", 3).SetAttributeValue("Alarm1", 12)
        ' The XML was edited behind the device objects, so channel 3 and bay 3 (zero-based index
        ' 2) must read it again before Init builds the page from them.
        d.Channels(2).ReadFromDevice()
        d.Bays(2).ReadFromDevice()
        Dim page As New PortablesPro.swpAlarmLevels(New ServiceWizard)
        Dim moved As Boolean = False
        ' The flag lets WaitFor poll for NextPage instead of assuming that the click finishes its
        ' write at once.
        AddHandler page.NextPage, Sub() moved = True
        Using Host(page)
            page.Init()
            ' Channel 1 starts from its sensor's defaults: level one is 5, level two is 10 and the
            ' direction index is 1, which is later stored as Alarm1Type "1".
            Assert.Equal(5D, page.nudOne1.Value)
            Assert.Equal(10D, page.nudTwo1.Value)
            Assert.Equal(1, page.cmbOneDir1.SelectedIndex)
            Assert.False(page.nudOne3.Visible)
            ' Only channel 1's first level is edited, so the assertions on channel 2 and Measure
            ' check values the user never touched.
            page.nudOne1.Value = 7
            page.btnNext.PerformClick()
            WaitFor(Function() moved)
        End Using
        Assert.Equal("7", Node(d, "Channel", 1).@Alarm1)
        Assert.Equal("1", Node(d, "Channel", 1).@Alarm1Type)
        Assert.Equal("23.5", Node(d, "Channel", 2).@Alarm2)
        Assert.Equal("1", d.Instrument.@Measure)
        Assert.Equal("12", Node(d, "Channel", 3).@Alarm1)
    End Sub

    ''' <summary>
    ''' Builds the report data for channel ch (1-based, hence ch - 1) from the live channel. A
    ''' result of -1 marks an untested channel, and then PreCal and PostCal become -9999. Otherwise
    ''' PreCal is 80% of the level and PostCal equals the level. For ch 2 at level 22 with result 4:
    ''' PreCal is 17.6, PostCal is 22 and Result is 4.
    ''' </summary>
    Private Shared Function Container(d As Portable, ch As Integer, level As Single, result As Integer) As CalDataContainer
        Dim c = d.Channels(ch - 1)
        Return New CalDataContainer With {.GasName = c.Name, .GasUnit = "ppm", .Range = c.Range, .AlarmOne = c.Alarm1Level, .AlarmTwo = c.Alarm2Level,
            .CalLevel = level, .PreCal = If(result = -1, -9999, level * 0.8F), .PostCal = If(result = -1, -9999, level), .Result = result, .CalDue = CalcDate(c.CalDueDate)}
    End Function

    ''' <summary>
    ''' Fills the wizard for channels 1 to 4, with results(i) belonging to channel i + 1, then runs
    ''' swpCalDueDates. The pick callback sets the page's date options between Init and Next. The
    ''' wizard is returned so the caller can find the stored report by Data.ReportInfo.Key.
    ''' </summary>
    Private Shared Function RunCalDue(d As Portable, results As Integer(), pick As Action(Of PortablesPro.swpCalDueDates)) As ServiceWizard
        Dim wzd As New ServiceWizard
        For ch = 1 To 4
            ' A result of -1 leaves the SensorCals slot as Nothing, as if the channel was never
            ' selected. The other channels get level 20 + ch, so channel 4 is calibrated at 24.
            If results(ch - 1) <> -1 Then wzd.Data.SensorCals(ch - 1) = New ServiceWizard.CalSensorDetails With {.Index = ch, .Level = 20 + ch, .CalResult = results(ch - 1)}
            ' Channel 3 never gets a data container, so the report stores no row for it.
            If ch <> 3 Then wzd.Data.DataContainers(ch - 1) = Container(d, ch, 20 + ch, results(ch - 1))
        Next
        Dim page As New PortablesPro.swpCalDueDates(wzd)
        Dim moved As Boolean = False
        AddHandler page.NextPage, Sub() moved = True
        Using Host(page)
            page.Init()
            pick(page)
            page.btnNext.PerformClick()
            WaitFor(Function() moved)
        End Using
        Return wzd
    End Function

    <Fact>
    Public Sub CalDueDatesAreWrittenAndTheReportStoredAndRetrieved()
        Dim d = MakeT4()
        ' Channel 1 passed, channel 2 failed, channel 4 passed: custom date for the passed ones.
        Dim first = RunCalDue(d, {0, 4, -1, 0}, Sub(p)
                                                    p.radCustom.Checked = True
                                                    ' The custom date applies to the passed channels
                                                    ' (result 0). Channel 2's result of 4 is a failure,
                                                    ' so its due date becomes today.
                                                    p.dtpCustom.Value = #6/1/2027#
                                                End Sub)
        Assert.Equal(#6/1/2027#.ToString("yyyy-MM-dd"), Node(d, "Channel", 1).@CalDue)
        Assert.Equal(Today.ToString("yyyy-MM-dd"), Node(d, "Channel", 2).@CalDue)
        ' The report row is matched by the key the wizard received when the report was stored. Its
        ' serial is that of the T4 returned by MakeT4, and Verify must hold some value.
        Dim report = UserDatabaseComms.LoadTable("Reports").<Row>.First(Function(r) CInt(r.@ID) = first.Data.ReportInfo.Key)
        Assert.Equal("T4-000123", report.@DeviceSerial)
        Assert.False(String.IsNullOrEmpty(report.@Verify))
        ' Channel rows link to the report through ReportKey. The three results match channels 1, 2
        ' and 4, and channel 3 has no row because it had no container.
        Dim rows = UserDatabaseComms.LoadTable(CalDataContainer.ChannelTable).<Row>.Where(Function(r) CInt(r.@ReportKey) = first.Data.ReportInfo.Key).ToList()
        Assert.Equal({"0", "4", "0"}, rows.Select(Function(r) r.@Result).ToArray())

        ' Next run: channel 4 untested, filled from its last stored calibration when asked.
        Dim second = RunCalDue(d, {0, 0, -1, -1}, Sub(p)
                                                     p.radMaintain.Checked = True
                                                     p.chkRetrieve.Checked = True
                                                 End Sub)
        Assert.Equal(#6/1/2027#.ToString("yyyy-MM-dd"), Node(d, "Channel", 1).@CalDue)
        ' Last picks the newest row for this report. Its CalLevel of 24 and Result of 0 are
        ' channel 4's values from the first run (level 20 + 4, passed), since channel 4 was -1 in
        ' this run.
        Dim ch4 = UserDatabaseComms.LoadTable(CalDataContainer.ChannelTable).<Row>.Last(Function(r) CInt(r.@ReportKey) = second.Data.ReportInfo.Key)
        Assert.Equal("CH4", ch4.@GasName)
        Assert.Equal("0", ch4.@Result)
        Assert.Equal("24", ch4.@CalLevel)
    End Sub

    <Fact>
    Public Sub TetraCalDueDatesFollowTheInstrumentsIntervalAndFailuresAreDueNow()
        ' In this T3 run channel 1 succeeded, channel 2 was aborted and channel 3 has no
        ' SensorCals entry. The containers mirror this with results 0, 2 and -1 at level 50.
        Dim d = MakeT3()
        Dim wzd As New ServiceWizard
        wzd.Data.SensorCals(0) = New ServiceWizard.CalSensorDetails With {.Index = 1, .Level = 100, .CalResult = TetraCalibrationResult.Success}
        wzd.Data.SensorCals(1) = New ServiceWizard.CalSensorDetails With {.Index = 2, .Level = 25, .CalResult = TetraCalibrationResult.Aborted}
        For ch = 1 To 3
            wzd.Data.DataContainers(ch - 1) = Container(d, ch, 50, If(ch = 1, 0, If(ch = 2, 2, -1)))
        Next
        Dim page As New PortablesPro.swpCalDueDatesTetra(wzd)
        Dim moved As Boolean = False
        AddHandler page.NextPage, Sub() moved = True
        Using Host(page)
            page.Init()
            Assert.True(page.radDefault.Checked)
            page.btnNext.PerformClick()
            WaitFor(Function() moved)
        End Using
        ' With the default option the successful channel is due in 90 days, the aborted one is due
        ' today, and untested channel 3 keeps its stored 2023-11-14.
        Assert.Equal(Today.AddDays(90).ToString("yyyy-MM-dd"), Node(d, "Channel", 1).@CalDue)
        Assert.Equal(Today.ToString("yyyy-MM-dd"), Node(d, "Channel", 2).@CalDue)
        Assert.Equal(Today, wzd.Data.DataContainers(1).CalDue)     ' the failed channel's report takes the date read back
        Assert.Equal("2023-11-14", Node(d, "Channel", 3).@CalDue)
        Dim report = UserDatabaseComms.LoadTable("Reports").<Row>.First(Function(r) CInt(r.@ID) = wzd.Data.ReportInfo.Key)
        Assert.Equal("T3-000777", report.@DeviceSerial)
        Assert.Equal("2", report.@ReportType)
    End Sub
    ''' <summary>Runs a selection page: Init, Select all, Next; gives the wizard's data.</summary>
    Private Shared Function SelectAll(page As ServiceWizardPage, all As Button, nxt As Button) As ServiceWizard
        Dim moved As Boolean = False
        AddHandler page.NextPage, Sub() moved = True
        Using Host(page)
            page.Init()
            all.PerformClick()
            ' If Select all does not enable Next, the test fails here rather than waiting for a
            ' page that cannot move.
            Assert.True(nxt.Enabled)
            nxt.PerformClick()
            WaitFor(Function() moved)
        End Using
        ' The page's Wizard carries the Data that the selection filled in.
        Return page.Wizard
    End Function

    Private Shared Function Picked(w As ServiceWizard) As String
        ' Gives one entry per SensorCals slot: "-" for an empty slot, otherwise the Index and the
        ' CalType as a number. So "1:0,2:0,-,4:0,-" means five slots with slots 3 and 5 left
        ' empty.
        Return String.Join(",", w.Data.SensorCals.Select(Function(c) If(c Is Nothing, "-", c.Index & ":" & CInt(c.Type))))
    End Function

    <Fact>
    Public Sub SensorSelectionForCalibrationPerFamily()
        MakeT4()
        Dim t4 As New PortablesPro.swpSelectT4Sensors(New ServiceWizard) With {.SelectionType = PortablesPro.swpSelectT4Sensors.SelectType.SelectForCal}
        ' On the T4, select-all fills only slots 1, 2 and 4. Each filled slot is bump-test-only,
        ' at levels 25, 18 and 50.
        Assert.Equal("1:0,2:0,-,4:0,-", Picked(SelectAll(t4, t4.btnAll, t4.btnNext)))
        Assert.True(t4.Wizard.Data.SensorCals(0).Type = ServiceWizard.CalType.BumpTestOnly)
        ' Each level starts at the channel's bump test level.
        Assert.Equal({25.0F, 18.0F, 50.0F}, {t4.Wizard.Data.SensorCals(0).Level, t4.Wizard.Data.SensorCals(1).Level, t4.Wizard.Data.SensorCals(3).Level})

        MakeGasPro()
        Dim gp As New PortablesPro.swpSelectGasProSensors(New ServiceWizard) With {.SelectionType = PortablesPro.swpSelectGasProSensors.SelectType.SelectForCal}
        ' On the Gas-Pro, slots 1 to 4 are filled with the Check type, and channel 3 starts at
        ' 100.
        Assert.Equal("1:0,2:0,3:0,4:0,-", Picked(SelectAll(gp, gp.btnAll, gp.btnNext)))
        Assert.True(gp.Wizard.Data.SensorCals(0).Type = ServiceWizard.CalType.Check)
        Assert.Equal(100.0F, gp.Wizard.Data.SensorCals(2).Level)

        MakeT3()
        Dim t3 As New PortablesPro.swpSelectTetraSensors(New ServiceWizard) With {.SelectionType = PortablesPro.swpSelectTetraSensors.SelectType.SelectForCal}
        ' On the T3, slots 1 to 3 are filled with full calibrations, and channel 2 starts at 25.
        Assert.Equal("1:0,2:0,3:0,-,-", Picked(SelectAll(t3, t3.btnAll, t3.btnNext)))
        Assert.True(t3.Wizard.Data.SensorCals(0).Type = ServiceWizard.CalType.FullCalibration)
        Assert.Equal(25.0F, t3.Wizard.Data.SensorCals(1).Level)
    End Sub

    <Fact>
    Public Sub SensorSelectionForRemovalListsTheFittedBays()
        MakeT4()
        Dim t4 As New PortablesPro.swpSelectT4Sensors(New ServiceWizard) With {.SelectionType = PortablesPro.swpSelectT4Sensors.SelectType.RemoveSensor}
        ' In removal mode the chosen bays are listed by 1-based number, 1, 2 and 4 on both
        ' families.
        Assert.Equal({1, 2, 4}, SelectAll(t4, t4.btnAll, t4.btnNext).Data.SensorRemoveIndices)
        MakeGasPro()
        Dim gp As New PortablesPro.swpSelectGasProSensors(New ServiceWizard) With {.SelectionType = PortablesPro.swpSelectGasProSensors.SelectType.RemoveSensor}
        Assert.Equal({1, 2, 4}, SelectAll(gp, gp.btnAll, gp.btnNext).Data.SensorRemoveIndices)
    End Sub
    ''' <summary>Ticks the sensor-type item of a bay panel.</summary>
    Private Shared Function TypeItem(pnl As Control) As PortablesPro.SelectSensorTypeItem
        ' The item is the bay panel's first child. For a bay that is not offered the panel is
        ' empty and Controls(0) throws, so call this only on offered bays.
        Dim it = CType(pnl.Controls(0), PortablesPro.SelectSensorTypeItem)
        it.Checked = True
        Return it
    End Function

    <Fact>
    Public Sub AddSensorChoiceOnAT4RecordsTheBayTypeAndGas()
        MakeT4()
        Dim page As New PortablesPro.swpSelectT4Sensors(New ServiceWizard) With {.SelectionType = PortablesPro.swpSelectT4Sensors.SelectType.AddSensor}
        Dim moved As Boolean = False
        AddHandler page.NextPage, Sub() moved = True
        Using Host(page)
            page.Init()
            ' Nothing is ticked yet, so Next is disabled, and occupied bay 1's panel holds no
            ' item.
            Assert.False(page.btnNext.Enabled)
            Assert.Empty(page.pnl1.Controls) ' only the empty bay is offered
            Dim it = TypeItem(page.pnl3)
            Assert.Equal("CO 0-500ppm", it.cmbGas.Text)
            page.btnNext.PerformClick()
            WaitFor(Function() moved)
        End Using
        ' Exactly one addition is recorded: bay 3 as a DUAL_HCH4 bay whose first gas (ID 1002)
        ' goes on channel 3, with defaults included. SensorCals slot 3 asks for a complete
        ' response curve.
        Dim sa = page.Wizard.Data.SensorAdditions.Single()
        Assert.Equal(3, sa.Index)
        Assert.Equal(BAYTYPE.DUAL_HCH4, sa.Type)
        Assert.Equal(1002, sa.GasChannel1.ID)
        Assert.Equal(3, sa.GasChannel1.ChannelIndex)
        Assert.True(sa.IncludeDefaults)
        Assert.True(page.Wizard.Data.SensorCals(2).Type = ServiceWizard.CalType.CompleteResponseCurve)
    End Sub

    <Fact>
    Public Sub ADualCOH2SSensorChoiceOnAGasProGivesBothGases()
        MakeGasPro()
        Dim wzd As New ServiceWizard
        Dim sel As New PortablesPro.swpSelectGasProSensors(wzd) With {.SelectionType = PortablesPro.swpSelectGasProSensors.SelectType.ReplaceSensor}
        Dim moved As Boolean = False
        AddHandler sel.NextPage, Sub() moved = True
        Using Host(sel)
            sel.Init()
            ' The item is found by bay index anywhere in the page's control tree. Setting
            ' SelectedTag to the dual CO/H2S bay type is what chooses the two-gas sensor.
            Dim it = ServiceWizardsTests.FindAll(Of PortablesPro.SelectSensorTypeItem)(sel).Single(Function(i) i.Index = 1)
            it.Checked = True
            it.cmbSensor.SelectedTag = Harmony.BAYTYPE.DUAL_COH2S
            sel.btnNext.PerformClick()
            WaitFor(Function() moved)
        End Using
        Dim added = wzd.Data.SensorAdditions.Single()
        Assert.Equal("CO", added.GasChannel1.Name)
        Assert.Equal("H2S", added.GasChannel2.Name)
    End Sub

    <Fact>
    Public Sub AddingAGasProSensorPlacesItsGasOnAFreeChannelAndWritesIt()
        Dim d = MakeGasPro()
        Dim wzd As New ServiceWizard
        Dim sel As New PortablesPro.swpSelectGasProSensors(wzd) With {.SelectionType = PortablesPro.swpSelectGasProSensors.SelectType.AddSensor}
        Dim pos As New PortablesPro.swpSelectGasProChannelPos(wzd)
        ' One counter serves both pages: it reaches 1 when the selection page moves on and 2 when
        ' the position page does, so each WaitFor waits for its own page.
        Dim moved As Integer = 0
        AddHandler sel.NextPage, Sub() moved += 1
        AddHandler pos.NextPage, Sub() moved += 1
        Using Host(sel)
            sel.Init()
            Assert.Equal(0, sel.pnl1.Controls.Count)
            TypeItem(sel.pnl4)
            sel.btnNext.PerformClick()
            WaitFor(Function() moved = 1)
        End Using
        ' The gas channel is kept by reference, so the ChannelIndex that the position page sets
        ' can be read afterwards.
        Dim gas = wzd.Data.SensorAdditions.Single().GasChannel1
        Using Host(pos)
            pos.Init()
            ' Only the free channel 5 offers a list, and Next stays disabled until a gas has been
            ' placed.
            Assert.True(pos.cmbChannel5.Visible)
            Assert.False(pos.cmbChannel1.Visible)
            Assert.False(pos.btnNext.Enabled)
            ' The user opens channel 5's list and picks the new gas.
            GetType(System.Windows.Forms.ComboBox).GetMethod("OnDropDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pos.cmbChannel5, {EventArgs.Empty})
            ' OnDropDown is protected on ComboBox, so it is invoked above through reflection to
            ' raise DropDown as opening the list would. Index 0 is then the new gas.
            pos.cmbChannel5.SelectedIndex = 0
            pos.btnNext.PerformClick()
            WaitFor(Function() moved = 2)
        End Using
        Assert.Equal(5, gas.ChannelIndex)

        ' The add page shares the same wizard and is hosted directly. Its Next button turning
        ' visible marks the end of the write, and PageResult tells whether the write succeeded.
        Dim add As New PortablesPro.swpPerformAdd(wzd)
        Using Host(add)
            add.Init()
            WaitFor(Function() add.btnNext.Visible)
        End Using
        Assert.True(add.PageResult)
        Assert.Equal("3", Node(d, "Channel", 5).@Bay)
        Assert.Equal(gas.ID.ToString(), Node(d, "Channel", 5).@SensorID)
        ' The calibration chosen for bay 3 now sits in channel 5's slot.
        Assert.Equal(5, wzd.Data.SensorCals(4).Index)
        ' The calibration is moved into slot 5 and slot 3 (index 2) is emptied, not left as a
        ' copy.
        Assert.Null(wzd.Data.SensorCals(2))
    End Sub
    <Fact>
    Public Sub TetraCalDueWriteFailureOffersRetry()
        Dim d = MakeT3()
        Dim wzd As New ServiceWizard
        wzd.Data.SensorCals(0) = New ServiceWizard.CalSensorDetails With {.Index = 1, .Level = 100, .CalResult = 0}
        wzd.Data.DataContainers(0) = Container(d, 1, 100, 0)
        Dim page As New PortablesPro.swpCalDueDatesTetra(wzd)
        Dim moved As Boolean = False
        AddHandler page.NextPage, Sub() moved = True
        Using Host(page)
            page.Init()
            ' The instrument stops answering before the write.
            Dim x = d.Instrument
            ' Clearing d.Instrument makes the write fail; x keeps the element so it can be put
            ' back for the retry.
            d.Instrument = Nothing
            Using New BoxAnswerer
                page.btnNext.PerformClick()
                WaitFor(Function() page.btnNext.Enabled)
            End Using
            ' After the failure the button reads Retry and NextPage has not been raised. Once the
            ' instrument is restored, the same button writes again and moves on.
            Assert.Equal(AppGlobals.ActiveLanguage.LoadString("Retry"), page.btnNext.Text)
            Assert.False(moved)
            d.Instrument = x
            page.btnNext.PerformClick()
            WaitFor(Function() moved)
        End Using
        Assert.Equal(Today.AddDays(90).ToString("yyyy-MM-dd"), Node(d, "Channel", 1).@CalDue)
    End Sub
    <Fact>
    Public Sub GasProIRHighRangeCalibrationMarksTheChannelCrossCalibrated()
        Dim d = MakeGasPro()
        ' Channel 1 is a dual-range IR methane sensor (%LEL switching to %vol).
        Node(d, "Channel", 1).SetAttributeValue("LELCrossoverThreshold", 5)
        ' GetIDData reads the changed XML back into the device, so the page sees channel 1 as
        ' dual-range.
        d.GetIDData()
        Dim wzd As New ServiceWizard
        wzd.Data.SensorCals(0) = New ServiceWizard.CalSensorDetails With {.Index = 1, .Level = 50, .CalResult = 0}
        wzd.Data.DataContainers(0) = Container(d, 1, 50, 0)
        Dim page As New PortablesPro.swpPerformZeroCalHarmony(wzd) With {.Mode = PortablesPro.swpPerformZeroCalHarmony.ZeroCalMode.HighRangeCal}
        Using Host(page)
            page.Init()
            ' The page is ready when Zero is enabled and the instrument has been put into
            ' high-range mode, shown by DoHighRangeCal "1". After the calibration, DoHighRangeCal
            ' reads "2" and the report data is marked cross-calibrated.
            WaitFor(Function() page.btnZero.Enabled AndAlso d.Instrument.@DoHighRangeCal = "1")
            page.btnZero.PerformClick()
            WaitFor(Function() page.btnZero.Enabled AndAlso page.btnZero.Text = AppGlobals.ActiveLanguage.LoadString("Next"))
            page.Deinit()
        End Using
        Assert.True(wzd.Data.DataContainers(0).IsCrossCal)
        Assert.Equal("2", d.Instrument.@DoHighRangeCal)
    End Sub
    <Fact>
    Public Sub GasProCO2ChannelGetsItsOwnTrueZeroAfterTheOthers()
        Dim d = MakeGasPro()
        ' An IR CO2 sensor in bay 3 on channel 5; clean air holds 0.04 %vol CO2.
        Node(d, "Channel", 5).SetAttributeValue("SensorType", "CO2_IR")
        Node(d, "Channel", 5).SetAttributeValue("Bay", 3)
        ' Each "name=value" pair is split at '=' and written onto channel 5.
        For Each a In {"Gas=CO2", "SensorID=2002", "Range=5", "Units=%Vol", "CleanAir=0.04", "Response=2000", "Alarm1Type=1", "Alarm1=0.5", "Alarm2=1.5"}
            Node(d, "Channel", 5).SetAttributeValue(a.Split("="c)(0), a.Split("="c)(1))
        Next
        d.GetIDData()
        Dim wzd As New ServiceWizard
        Dim n = ServiceRecords.GetRecords(Nothing).Count
        wzd.Data.SensorCals(0) = New ServiceWizard.CalSensorDetails With {.Index = 1, .Level = 50, .Type = ServiceWizard.CalType.UserCal}
        ' Both channels get a zero, but the CO2 channel (slot 5, level 2.5) needs a separate
        ' button, which only this channel makes visible.
        wzd.Data.SensorCals(4) = New ServiceWizard.CalSensorDetails With {.Index = 5, .Level = 2.5, .Type = ServiceWizard.CalType.SetHigh}
        Dim page As New PortablesPro.swpPerformZeroCalHarmony(wzd) With {.Mode = PortablesPro.swpPerformZeroCalHarmony.ZeroCalMode.Zero}
        Using Host(page)
            page.Init()
            Assert.True(page.btnZeroCO2.Visible)
            WaitFor(Function() page.btnZero.Enabled)
            page.btnZero.PerformClick()
            WaitFor(Function() page.btnZeroCO2.Enabled)
            ' After the first zero, only channel 1 has a ZeroADC. Pressing the CO2 zero then gives
            ' channel 5 one and stores a "Zero CO2" record alongside "Zero".
            Assert.Null(Node(d, "Channel", 5).@ZeroADC)
            Assert.NotNull(Node(d, "Channel", 1).@ZeroADC)
            page.btnZeroCO2.PerformClick()
            WaitFor(Function() page.btnNext.Enabled)
            page.Deinit()
        End Using
        Assert.Contains("Zero:true", Recorded(n))
        Assert.Contains("Zero CO2:true", Recorded(n))
        Assert.NotNull(Node(d, "Channel", 5).@ZeroADC)
    End Sub
End Class
