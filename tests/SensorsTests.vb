Imports System.Xml.Linq
Imports Renriren.Device
Imports Renriren.Controls
Imports BAYTYPE = Renriren.Device.Device.Harmony.BAYTYPE

Public Class SensorsTests
    ''' <summary>Hosts the family page in a window and runs its read.</summary>
    Private Shared Function Open(Of P As {ConfigPage, New})(d As Portable) As P
        ' A main form is created once, at the size used for the hosting windows, so pages find
        ' AppGlobals.MainForm set.
        If AppGlobals.MainForm Is Nothing Then AppGlobals.MainForm = New frmMain With {.Size = New Size(1400, 900)}
        AppGlobals.ActiveDevice = d
        Dim pg As New P
        ' The order matters: the device is set, the page is hosted in a shown window and only then
        ' Init starts its read; the page is enabled again once the read ends.
        pg.SetDevice(d)
        Dim f As New Form With {.Width = 1400, .Height = 900}
        pg.Dock = DockStyle.Fill
        f.Controls.Add(pg)
        f.Show()
        pg.Init()
        WaitFor(Function() pg.Enabled)
        Return pg
    End Function

    ''' <summary>Closes the progress dialog once it shows a result, and keeps that result.</summary>
    Private Shared Function CloseProgressWhenDone() As Func(Of dlgProgress)
        ' The timer polls the open progress dialogs and keeps the first one that reports a result.
        Dim seen As dlgProgress = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' The open forms are copied to a list because closing a dialog
                               ' changes Application.OpenForms while it is being walked.
                               For Each p In Application.OpenForms.OfType(Of dlgProgress)().ToList()
                                   If p.Success.HasValue Then seen = p : t.Stop() : p.Close()
                               Next
                           End Sub
        t.Start()
        ' The lambda reads the captured dialog when called, so it must be called after the write;
        ' before a result appears it returns Nothing.
        Return Function() seen
    End Function

    <Fact>
    Public Sub T4_OpenReadsBaysAndChannels()
        Dim d = MakeT4()
        ' The channel's SensorType is changed in the instrument data before the page opens, so the
        ' page's read must pick it up.
        Node(d, "Channel", 1).SetAttributeValue("SensorType", "FacePlate")
        Dim pg = Open(Of pgT4Sensors)(d)
        Assert.Equal("H2S", pg.ChanSection.cmbGas1.Text)
        Assert.Equal(5D, pg.ChanSection.nudOne1.Value)
        Assert.Equal(2, pg.BaySection.cmbBay1.SelectedIndex) ' FacePlate
        Assert.False(pg.ChanSection.cmbGas3.Visible)
        ' A fresh read leaves the channel section unchanged.
        Assert.False(pg.ChanSection.IsChanged)
    End Sub

    <Fact>
    Public Sub T4_BayChangeShowsChannelAndGasFillsDefaults()
        Dim d = MakeT4()
        Dim pg = Open(Of pgT4Sensors)(d)
        pg.BaySection.cmbBay3.SelectedIndex = 2 ' IR
        Assert.True(pg.ChanSection.cmbGas3.Visible)
        ' The controls are numbered from 1 and the bays from 0: cmbBay3 sets HarmonyBay(2).
        Assert.Equal(BAYTYPE.IR, d.HarmonyBay(2).SensorType)
        ' Bay 3 lists the IR gases whose name starts with CO.
        Assert.Equal({"CO2"}, pg.ChanSection.cmbGas3.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
        pg.ChanSection.cmbGas3.SelectedIndex = 0
        Assert.Contains("5.00", pg.ChanSection.txtRange3.Text)
        Assert.Equal(365D, pg.ChanSection.nudCalInterval3.Value)
        ' Characterisation changes are indexed by 1-based channel number; picking CO2 marks
        ' channel 3 and gives ID 2002.
        Assert.True(pg.ChanSection.IsCharacterisationChanged(3))
        Assert.Equal(2002, pg.ChanSection.GetCharacterisationID(3))
    End Sub

    <Fact>
    Public Sub T4_GasCalIntervalInSecondsBecomesDays()
        Dim pg = Open(Of pgT4Sensors)(MakeT4())
        pg.BaySection.cmbBay3.SelectedIndex = 1 ' Combustible: CO (interval stored in seconds)
        Dim co = pg.ChanSection.cmbGas3.Items.Cast(Of Object).First(Function(i) i.ToString() = "CO")
        pg.ChanSection.cmbGas3.SelectedItem = co
        ' The gas's calibration interval is stored in seconds and shown in days.
        Assert.Equal(180D, pg.ChanSection.nudCalInterval3.Value)
    End Sub

    <Fact>
    Public Sub T4_CorrectionFactorPickerFollowsValueBothWays()
        Dim pg = Open(Of pgT4Sensors)(MakeT4())
        Dim c = pg.ChanSection
        ' The picker has one entry per known factor plus a trailing Custom entry.
        Assert.Equal(T4.CorrectionFactors4P75.Count + 1, c.cmbFactor.Items.Count)
        c.nudFactor4.Value = 1.6D
        Assert.Equal("Propane", c.cmbFactor.Text)
        c.nudFactor4.Value = 1.3D
        ' 1.3 matches no known factor, so the picker falls back to its last entry.
        Assert.Equal(c.cmbFactor.Items.Count - 1, c.cmbFactor.SelectedIndex) ' Custom
        ' Picker positions follow the dictionary's key order, so the key's index selects the
        ' matching entry.
        c.cmbFactor.SelectedIndex = T4.CorrectionFactors4P75.Keys.ToList().IndexOf(1.7F)
        Assert.Equal(1.7D, c.nudFactor4.Value)
    End Sub

    <Fact>
    Public Sub T4_WriteBehindLicenceGateThenReRead()
        Dim d = MakeT4()
        Dim pg = Open(Of pgT4Sensors)(d)
        pg.BaySection.cmbBay3.SelectedIndex = 2
        pg.ChanSection.cmbGas3.SelectedIndex = 0
        pg.ChanSection.nudOne1.Value = 7D
        ' What bgwWrite does past its licence check: bays, characterisations, channels, end of session.
        pg.BaySection.TryToDataStructure()
        pg.ChanSection.TryToDataStructure()
        ' Each bay, each changed characterisation and each channel is written, then the end of the
        ' session is sent, in that order.
        For Each b As HarmonyBay In d.Bays
            Assert.True(b.WriteToDevice(Nothing, Nothing))
        Next
        For i = 1 To 4
            If pg.ChanSection.IsCharacterisationChanged(i) Then Assert.True(d.SetGasCharacterisation(i, pg.ChanSection.GetCharacterisationID(i), Nothing))
        Next
        For Each ch As HarmonyChannel In d.Channels
            Assert.True(ch.WriteToDevice(Nothing, Nothing))
        Next
        Assert.True(d.SetProcessState(FeatureType.WriteEndSession, 1))
        Assert.Equal("IR", Node(d, "Bay", 3).@SensorType)
        Assert.Equal("2002", Node(d, "Channel", 3).@SensorID)
        Assert.Equal("5", Node(d, "Channel", 3).@Range)
        Assert.Equal("7", Node(d, "Channel", 1).@Alarm1)
        Dim again = Open(Of pgT4Sensors)(MakeT4From(d))
        Assert.Equal("CO2", again.ChanSection.cmbGas3.Text)
        Assert.Equal(7D, again.ChanSection.nudOne1.Value)
    End Sub

    Private Shared Function MakeT4From(d As T4) As T4
        ' The new T4 shares the written Instrument element, so GetIDData and a new page read back
        ' what was written.
        Dim n As New T4 With {.Type = DeviceType.T4, .Instrument = d.Instrument}
        n.GetIDData()
        Return n
    End Function

    <Fact>
    Public Sub T4_AlarmOneLatchingIsReadAndWritten()
        Dim d = MakeT4()
        Node(d, "Channel", 2).SetAttributeValue("Alarm1Latching", 1)
        Dim pg = Open(Of pgT4Sensors)(d)
        ' Latching set on channel 2 shows as the Latched entry of cmbOneLatch2.
        Assert.Equal(1, pg.ChanSection.cmbOneLatch2.SelectedIndex) ' Latched
        pg.ChanSection.cmbOneLatch1.SelectedIndex = 1
        pg.ChanSection.TryToDataStructure()
        ' Channels(0) holds channel 1, the one whose latching was just edited.
        Assert.True(d.Channels(0).WriteToDevice())
        Assert.Equal(1, Open(Of pgT4Sensors)(MakeT4From(d)).ChanSection.cmbOneLatch1.SelectedIndex)
    End Sub

    <Fact>
    Public Sub T4_ARefusedBayWriteShowsTheInstrumentsBayTypeAgain()
        ' Built with Instrument rather than MakeT4, so this write does not succeed.
        Dim d = CType(Instrument("T4"), T4)
        Dim pg = Open(Of pgT4Sensors)(d)
        pg.BaySection.cmbBay3.SelectedIndex = 2 ' IR, not written
        Dim result = CloseProgressWhenDone()
        pg.WriteToActive()
        Assert.False(result().Success)
        WaitFor(Function() pg.Enabled)
        ' After the failed write the page reads the bay again and shows the instrument's
        ' Combustible bay with CO, not the IR choice.
        Assert.Equal(BAYTYPE.Combustible, d.HarmonyBay(2).SensorType)
        Assert.Equal("CO", pg.ChanSection.cmbGas3.Text)
    End Sub

    <Fact>
    Public Sub T4_WriteWithoutLicenceIsRefused()
        Dim d = MakeT4()
        Dim pg = Open(Of pgT4Sensors)(d)
        pg.ChanSection.nudOne1.Value = 8D
        Dim result = CloseProgressWhenDone()
        pg.WriteToActive()
        Assert.False(result().Success)
        ' The refused write leaves the instrument's Alarm1 at its old value.
        Assert.Equal("5", Node(d, "Channel", 1).@Alarm1)
    End Sub

    <Fact>
    Public Sub T4_SaveNamedCopyThenLoadIntoAnotherPage()
        Dim d = MakeT4()
        Dim pg = Open(Of pgT4Sensors)(d)
        pg.ChanSection.nudOne1.Value = 9D
        pg.ChanSection.nudCalInterval1.Value = 725D
        Assert.True(pg.WriteCopyToDatabase("T4 copy"))
        ' The copy is saved under its name and reopened from the device store by that same name.
        Dim copy = DeviceFactory.Open("T4 copy")
        Assert.Equal(9.0F, copy.Channels(0).Alarm1Level)
        ' Opening the copy, and loading its channels into the live unit's page.
        Dim virt = Open(Of pgT4Sensors)(copy)
        Assert.Equal(9D, virt.ChanSection.nudOne1.Value)
        Dim other = Open(Of pgT4Sensors)(MakeT4())
        ' LoadConfig copies the stored values into a live unit's page and marks the section
        ' changed, so they can be written.
        other.LoadConfig(copy)
        Assert.Equal(9D, other.ChanSection.nudOne1.Value)
        Assert.Equal(725D, other.ChanSection.nudCalInterval1.Value)
        Assert.True(other.ChanSection.IsChanged)
    End Sub

    <Fact>
    Public Sub T4_VirtualCopyWritesToTheDataStore()
        Dim pg0 = Open(Of pgT4Sensors)(MakeT4())
        Assert.True(pg0.WriteCopyToDatabase("T4 store"))
        Dim copy = DeviceFactory.Open("T4 store")
        Dim pg = Open(Of pgT4Sensors)(copy)
        pg.ChanSection.nudTwo1.Value = 12D
        Dim result = CloseProgressWhenDone()
        pg.WriteToActive()
        ' Writing to a stored copy goes to the device store and succeeds; reopening the copy shows
        ' the new Alarm2 level.
        Assert.True(result().Success)
        Assert.Equal(12.0F, DeviceFactory.Open("T4 store").Channels(0).Alarm2Level)
    End Sub

    <Fact>
    Public Sub TheScannedHarmonyInstrumentsShowEveryBayAndGasUnchanged()
        Dim t4 = Open(Of pgT4Sensors)(Simulator.Scan().OfType(Of T4).First())
        Dim gp = Open(Of pgGasProSensors)(Simulator.Scan().OfType(Of GasPro).First())
        Assert.Equal("H2S", gp.ChanSection.txtName2.Text)
        For i = 1 To 4
            ' The GasPro section exposes cmbBay(i), while the T4 bay section is indexed directly;
            ' every bay must show a choice past the first entry.
            Assert.True(gp.BaySection.cmbBay(i).SelectedIndex > 0 AndAlso t4.BaySection(i).SelectedIndex > 0)
        Next
        Dim g = gp.ChanSection, c = t4.ChanSection
        ' Five GasPro channels, then four T4 channels, as the simulator supplies them.
        Assert.Equal({"SO2", "H2S", "Cl2", "CO2", "ETO", "H2S", "O2", "CO", "CH4"},
                     New Control() {g.cmbGas1, g.cmbGas2, g.cmbGas3, g.cmbGas4, g.cmbGas5, c.cmbGas1, c.cmbGas2, c.cmbGas3, c.cmbGas4}.Select(Function(x) x.Text))
        Assert.False(g.IsChanged OrElse c.IsChanged)
    End Sub

    <Fact>
    Public Sub T4_GasGroupFitsItsRowsAndTheAlarmsShowBelowIt()
        Dim c = Open(Of pgT4Sensors)(Simulator.Scan().OfType(Of T4).First()).ChanSection
        ' Layout check: the gas table ends above the alarm table, and the alarm table ends inside
        ' the section.
        Assert.True(c.tlpGas.Bottom <= c.tlpAlarm.Top AndAlso c.tlpAlarm.Bottom <= c.Height)
    End Sub

    <Fact>
    Public Sub GasPro_OpenReadsAndVirtualBayChangeFillsChannels()
        Dim d = MakeGasPro()
        Dim pg = Open(Of pgGasProSensors)(d)
        Assert.Equal(20D, pg.ChanSection.nudOne1.Value)
        ' The bay type is shown but cannot be changed on a real unit.
        Assert.False(pg.BaySection.cmbBay(1).Enabled) ' a real unit keeps its bays
        Assert.True(pg.BaySection.TryToDataStructure()) ' bay types its lists do not offer are kept
        Assert.True(pg.WriteCopyToDatabase("GP copy"))
        Dim copy = DeviceFactory.Open("GP copy")
        Dim v = Open(Of pgGasProSensors)(copy)
        ' On a stored copy the bays can be edited.
        Assert.True(v.BaySection.cmbBay(2).Enabled)
        v.BaySection.cmbBay(2).SelectedIndex = 1 ' NO2
        ' Bays(1) backs cmbBay(2), and its ChannelAID of 2 makes Channels(ch - 1) the second
        ' channel.
        Dim ch = CType(copy.Bays(1), HarmonyBay).ChannelAID
        Assert.Equal(2, ch)
        Assert.True(v.ChanSection.cmbGas2.Visible)
        v.ChanSection.cmbGas2.SelectedIndex = 0
        Assert.Equal("NO2", v.ChanSection.txtName2.Text)
        ' Choosing the gas fills its calibration interval and bump level defaults.
        Assert.Equal(90D, v.ChanSection.nudCalInterval2.Value)
        Assert.Equal(10D, v.ChanSection.nudBumpLevel2.Value)
        Dim result = CloseProgressWhenDone()
        v.WriteToActive()
        Assert.True(result().Success)
        Dim stored = DeviceFactory.Open("GP copy")
        Assert.Equal(BAYTYPE.NO2, CType(stored.Bays(1), HarmonyBay).SensorType)
        Assert.Equal("NO2", CType(stored.Channels(ch - 1), HarmonyChannel).DisplayName)
    End Sub

    <Fact>
    Public Sub GasPro_WriteBehindLicenceGateSendsCharacterisation()
        Dim d = MakeGasPro()
        Dim pg = Open(Of pgGasProSensors)(d)
        pg.ChanSection.nudOne1.Value = 2D
        pg.ChanSection.TryToDataStructure()
        Assert.True(d.SetGasCharacterisation(5, 1006, Nothing))
        For Each ch As HarmonyChannel In d.Channels
            Assert.True(ch.WriteToDevice())
        Next
        Assert.True(d.SetProcessState(FeatureType.Purge, 1))
        Assert.Equal("2", Node(d, "Channel", 1).@Alarm1)
        Assert.Equal("1006", Node(d, "Channel", 5).@SensorID)
        ' SensorID 1006 is written both on the channel and on its nested Characterisation element.
        Assert.Equal("1006", Node(d, "Channel", 5).Element("Characterisation").@SensorID)
    End Sub

    <Fact>
    Public Sub T3_OpenEditWriteBehindGateAndReRead()
        Dim d = MakeT3()
        Dim pg = Open(Of pgT3Sensors)(d)
        Assert.Equal("CO", pg.ChanSection.txtGas1.Text)
        Assert.Equal(30D, pg.ChanSection.nudOne1.Value)
        pg.ChanSection.nudOne1.Value = 35D
        pg.ChanSection.txtGas2.Text = "SO2"
        pg.ChanSection.chkBumpEnable1.Checked = Not pg.ChanSection.chkBumpEnable1.Checked
        Assert.True(pg.ChanSection.IsCharacterisationChanged(2))
        pg.ChanSection.TryToDataStructure()
        ' Although 0 is passed here, after the writes channel 2 holds SensorID 1005 and Range 20,
        ' following the edit of its gas to SO2.
        Assert.True(d.SetGasCharacterisation(2, 0, Nothing))
        For Each ch As TetraChannel In d.Channels
            Assert.True(ch.WriteToDevice())
        Next
        Assert.Equal("35", Node(d, "Channel", 1).@Alarm1)
        Assert.Equal(pg.ChanSection.chkBumpEnable1.Checked.ToString(), Node(d, "Channel", 1).@BumpEnable)
        Assert.Equal("1005", Node(d, "Channel", 2).@SensorID)
        Assert.Equal("20", Node(d, "Channel", 2).@Range)
        ' A new T3 on the same Instrument element re-reads what was written.
        Dim n As New T3 With {.Type = DeviceType.T3, .Instrument = d.Instrument}
        n.GetIDData()
        Dim again = Open(Of pgT3Sensors)(n)
        Assert.Equal(35D, again.ChanSection.nudOne1.Value)
        Assert.Equal("SO2", again.ChanSection.txtGas2.Text)
    End Sub
    ''' <summary>Opens the side bar's Sensors page for the device and waits for the family page's read.</summary>
    Private Shared Function OpenHost(d As Portable) As pgSensors
        If AppGlobals.MainForm Is Nothing Then AppGlobals.MainForm = New frmMain With {.Size = New Size(1400, 900)}
        AppGlobals.ActiveDevice = d
        Dim pg As New pgSensors
        pg.SetDevice(d)
        Dim f As New Form With {.Width = 1400, .Height = 900}
        pg.Dock = DockStyle.Fill
        f.Controls.Add(pg)
        f.Show()
        pg.Init()
        ' The host is enabled once its family page has been created, so the wait targets the
        ' family page's read.
        WaitFor(Function() pg.ActiveConfigPage.Enabled)
        Return pg
    End Function

    <Fact>
    Public Sub SensorsPageHostsTheFamilyPage()
        Assert.IsType(Of pgT3Sensors)(OpenHost(MakeT3()).ActiveConfigPage)
        Assert.IsType(Of pgT4Sensors)(OpenHost(MakeT4()).ActiveConfigPage)
        Dim gp = OpenHost(MakeGasPro())
        Assert.IsType(Of pgGasProSensors)(gp.ActiveConfigPage)
        Assert.Equal("Sensors", gp.HeaderID)
        ' A second Init leaves a single family page in pnlSections.
        gp.Init() ' a second Init keeps the page
        Assert.Equal(1, gp.pnlSections.Controls.Count)
    End Sub

    <Fact>
    Public Sub T3_SaveCopyAndLoadThroughTheSensorsPage()
        Dim host = OpenHost(MakeT3())
        ' The host's family page is typed as a T3 page so its channel controls can be edited
        ' before SaveCopy.
        Dim pg As pgT3Sensors = host.ActiveConfigPage
        pg.ChanSection.nudTwo1.Value = 150D
        Assert.True(host.SaveCopy("T3 copy"))
        Dim copy = DeviceFactory.Open("T3 copy")
        Assert.Equal(150.0F, copy.Channels(0).Alarm2Level)
        Dim other = OpenHost(MakeT3())
        other.LoadFrom(copy)
        Assert.Equal(150D, CType(other.ActiveConfigPage, pgT3Sensors).ChanSection.nudTwo1.Value)
        ' LoadFrom on the host passes the copy to its family page, which marks the channel section
        ' changed.
        Assert.True(CType(other.ActiveConfigPage, pgT3Sensors).ChanSection.IsChanged)
    End Sub
    <Fact>
    Public Sub GasPro_TankProOffersPIDWithItsCorrectionFactor()
        Dim d = MakeGasPro()
        ' The TankPro attribute is set before the page opens so that its bay lists apply.
        d.Instrument.SetAttributeValue("TankPro", 1)
        Dim pg = Open(Of pgGasProSensors)(d)
        ' The bays of a real unit are locked, so the bay is changed on a stored copy.
        Assert.True(pg.WriteCopyToDatabase("GP tank"))
        Dim v = Open(Of pgGasProSensors)(DeviceFactory.Open("GP tank"))
        ' With the TankPro bay list, index 0 is PID; choosing it shows the PID correction factor
        ' and offers VOC alone.
        v.BaySection.cmbBay(3).SelectedIndex = 0 ' PID (no IR, no empty bay on a TankPro)
        Assert.True(v.ChanSection.nudPIDCorrection4.Visible)
        Assert.Equal({"VOC"}, v.ChanSection.cmbGas4.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
        v.ChanSection.cmbGas4.SelectedIndex = 0
        Assert.Contains("ppm", v.ChanSection.txtRange4.Text)
    End Sub
End Class
