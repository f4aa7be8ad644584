Imports System.Reflection
Imports System.Xml.Linq
Imports Renriren.Device
Imports Renriren.Controls

''' <summary>The Calibration page: live chart, chart options, and the zero, calibrate and bump-test tools, driven
''' from behind the licence check on a simulated instrument.</summary>
Public Class CalibrationTests
    ''' <summary>A simulated instrument of the family, its page built and shown.</summary>
    Private Function OpenPage(dev As Portable, ByRef form As Form) As PortablesPro.pgCalibrate
        ' ActiveDevice is set before the page is built, so globals that read it, such as the
        ' sidebar's ActiveControl used by the mute test, refer to this same instrument.
        AppGlobals.ActiveDevice = dev
        Dim pg As New PortablesPro.pgCalibrate With {.Dock = DockStyle.Fill}
        pg.SetDevice(dev)
        ' The form is handed back through form so each test can dispose it when it finishes; Init
        ' runs only once the page is on a shown form.
        form = New Form With {.Size = New Size(1000, 700)}
        form.Controls.Add(pg)
        form.Show()
        pg.Init()
        Return pg
    End Function

    ''' <summary>The tool page on show in the container.</summary>
    Private Shared Function Shown(c As ToolContainer) As ToolPage
        ' Without a licence the tool's tab is off the tab control: shown on its own, its pages tell which one is up.
        c.Pages(0).Parent.Visible = True
        ' Single throws when no tool page or more than one is visible, so each call also checks
        ' that exactly one page of the tool is up.
        Return c.Pages.Single(Function(p) p.Visible)
    End Function

    Private Shared Function Field(Of T)(o As Object, name As String) As T
        ' Reads a private instance field named "_" plus name, matched without regard to case, e.g.
        ' "chrtGas" finds _chrtGas; if no field matches, GetField gives Nothing and the call fails
        ' with a NullReferenceException.
        Return CType(o.GetType().GetField("_" & name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase).GetValue(o), T)
    End Function

    ''' <summary>The channel rows the last tool run stored in the table.</summary>
    Private Shared Function LastRun(table As String) As List(Of XElement)
        Dim rows = UserDatabaseComms.LoadTable(table).<Row>.ToList()
        ' All rows of one run share a ReportKey, and the last row's key picks out the latest run;
        ' an empty table yields an empty list, because Last is only reached inside the filter.
        Return rows.Where(Function(r) r.@ReportKey = rows.Last().@ReportKey).ToList()
    End Function

    ''' <summary>Starts a tool and ticks its channels: Start page, then the channels page.</summary>
    Private Shared Sub StartTool(c As ToolContainer)
        ' Each click moves the container on, so Shown is asked again for the channels page; a cast
        ' fails if the expected page is not the one up. Every channel stays ticked as offered.
        Click(CType(Shown(c), ToolStart).btnStart)
        Click(CType(Shown(c), ToolPageChannels).btnNext)
    End Sub

    <Fact>
    Public Sub LiveChartGetsAPointPerInUseChannelOnEachRead()
        Dim f As Form = Nothing
        Dim dev As Portable = Instrument("T4")
        Dim pg = OpenPage(dev, f)
        Dim gas = Field(Of DataVisualization.Charting.Chart)(pg, "chrtGas")
        Dim before As Integer = gas.Series(0).Points.Count
        ' Waiting for two points more than the page already had proves that at least two reads
        ' have been plotted.
        WaitFor(Function() gas.Series(0).Points.Count >= before + 2)
        Dim n As Integer = gas.Series(0).Points.Count
        For i = 0 To dev.ChannelCount - 1
            ' Every in-use channel's series holds the same n points and has a visible colour.
            Assert.Equal(n, gas.Series(i).Points.Count)
            Assert.NotEqual(Color.Transparent, gas.Series(i).Color)
        Next
        ' The series just after the last channel (index ChannelCount) stays transparent, i.e. it
        ' is not drawn.
        Assert.Equal(Color.Transparent, gas.Series(dev.ChannelCount).Color)
        f.Dispose()
    End Sub

    <Theory>
    <InlineData("T3")>
    <InlineData("T4")>
    <InlineData("GasPro")>
    Public Sub CalibrateSendsTheEnteredLevelAndWritesResultAndDueDate(family As String)
        Dim f As Form = Nothing
        Dim dev As Portable = Instrument(family)
        Dim pg = OpenPage(dev, f)
        Dim c As ToolContainer = pg.CaliContainer
        ' In calibration the level page comes straight after the channels page; only the first
        ' channel's level is entered here.
        StartTool(c)
        Dim lvl = CType(Shown(c), PortablesPro.ToolPageLevel)
        lvl.lvlItem1.GasLevel = 15
        Click(lvl.btnContinue)
        Click(CType(Shown(c), PortablesPro.ToolPageButtons).btnA)
        WaitFor(Function() TypeOf Shown(c) Is PortablesPro.ToolPageComplete)
        Dim x As XElement = dev.Instrument.Elements("Channel").First()
        ' The level entered, 15, is written to the first Channel element as CalLevel "15", and
        ' CalDue moves 180 days ahead.
        Assert.Equal("15", x.@CalLevel)
        Assert.Equal(Now.AddDays(180).ToString("yyyy-MM-dd"), x.@CalDue)
        Click(CType(Shown(c), PortablesPro.ToolPageComplete).btnFinish)
        ' Finish takes the tool back to its Start page.
        WaitFor(Function() TypeOf Shown(c) Is ToolStart)
        f.Dispose()
    End Sub

    <Theory>
    <InlineData("T3")>
    <InlineData("T4")>
    <InlineData("GasPro")>
    Public Sub ZeroTakesTheCleanAirReadingAsTheNewZeroAndShowsEachResult(family As String)
        Dim f As Form = Nothing
        Dim dev As Portable = Instrument(family)
        Dim pg = OpenPage(dev, f)
        Dim c As ToolContainer = pg.ZeroContainer
        StartTool(c)
        ' Zero has no level or buttons page: once started it runs straight through to the Complete
        ' page.
        WaitFor(Function() TypeOf Shown(c) Is PortablesPro.ToolPageComplete)
        For Each x In dev.Instrument.Elements("Channel")
            ' Each channel's new ZeroADC equals its Baseline attribute, the reading the simulated
            ' instrument gives in clean air.
            Assert.Equal(x.@Baseline, x.@ZeroADC)
        Next
        Dim done = CType(Shown(c), PortablesPro.ToolPageComplete)
        Assert.Equal("Passed", done.resItem1.Result)
        Assert.True(done.resItem2.Visible)
        Assert.Equal(Color.ForestGreen, pg.cdevZero.prcBay1.GradientColorA)
        Click(done.btnFinish)
        ' Unlike the calibrate and bump tests, the Start page is checked at once here, without a
        ' wait.
        Assert.IsType(Of ToolStart)(Shown(c))
        f.Dispose()
    End Sub

    <Theory>
    <InlineData("T3")>
    <InlineData("T4")>
    <InlineData("GasPro")>
    Public Sub BumpTestWritesTheIntervalAndBumpDueAndStoresTheResults(family As String)
        Dim f As Form = Nothing
        Dim dev As Portable = Instrument(family)
        Dim pg = OpenPage(dev, f)
        Dim c As ToolContainer = pg.BumpContainer
        StartTool(c)
        ' In the bump test the buttons page comes before the level page, the reverse of
        ' calibration.
        Click(CType(Shown(c), PortablesPro.ToolPageButtons).btnA)
        Dim lvl = CType(Shown(c), PortablesPro.ToolPageLevel)
        ' The level page opens pre-filled with the channel's BumpTestLevel, converted to Decimal
        ' to compare.
        Assert.Equal(CDec(dev.Channels(0).BumpTestLevel), lvl.lvlItem1.GasLevel)
        Click(lvl.btnContinue)
        Dim interval = CType(Shown(c), PortablesPro.ToolPageInterval)
        interval.nudInterval.Value = 30
        Click(interval.btnGo)
        WaitFor(Function() TypeOf Shown(c) Is PortablesPro.ToolPageComplete)
        Dim x As XElement = dev.Instrument.Elements("Channel").First()
        ' An interval of 30 is stored as BumpInterval "30", and BumpDue becomes 30 days from now.
        Assert.Equal(Now.AddDays(30).ToString("yyyy-MM-dd"), x.@BumpDue)
        Assert.Equal("30", x.@BumpInterval)
        Assert.Equal("Passed", CType(Shown(c), PortablesPro.ToolPageComplete).resItem1.Result)
        Click(CType(Shown(c), PortablesPro.ToolPageComplete).btnFinish)
        WaitFor(Function() TypeOf Shown(c) Is ToolStart)
        ' The stored result is the integer value of BumpResultSuccess, written as text in the
        ' first row of the latest run.
        Assert.Equal(CInt(Harmony.CAL_RESULT.BumpResultSuccess).ToString(), LastRun(BumpDataContainer.ChannelTable).First().@Result)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ChartOptionsHideAChannelSaveItsColourAndSetTheHistory()
        Dim f As Form = Nothing
        Dim dev As Portable = Instrument("T4")
        Dim pg = OpenPage(dev, f)
        Dim gas = Field(Of DataVisualization.Charting.Chart)(pg, "chrtGas")
        ' Check boxes are numbered from 1 and series from 0, so unticking chkGas2 hides series 1
        ' by making it transparent.
        Field(Of Renriren.Controls.CheckBox)(pg, "chkGas2").Checked = False
        Assert.Equal(Color.Transparent, gas.Series(1).Color)
        Dim box = Field(Of ColourBox)(pg, "colChan1")
        box.ForeColor = Color.FromArgb(255, 1, 2, 3)
        ' The colour handler is invoked through reflection with the box as sender; colChan1 drives
        ' series 0.
        pg.GetType().GetMethod("colChan_ColorChanged", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(pg, {box, EventArgs.Empty})
        Assert.Equal(Color.FromArgb(255, 1, 2, 3).ToArgb(), gas.Series(0).Color.ToArgb())
        ' Settings are reloaded from the settings file, which proves the colour was saved and is
        ' not only held in memory; ChartGasColour is indexed from 1.
        Dim saved As New Settings(AppGlobals.AppSettings.FilePath)
        Assert.Equal(Color.FromArgb(255, 1, 2, 3).ToArgb(), saved.ChartGasColour(1).ToArgb())
        Field(Of Renriren.Controls.NumericUpDown)(pg, "nudSecs").Value = 120
        Assert.Equal(120, AppGlobals.AppSettings.ChartHistory)
        WaitFor(Function() gas.ChartAreas(0).AxisX.Minimum > 0)
        ' With 120 seconds of history, the axis minimum (an OLE Automation date) lies about 120
        ' seconds back; the 2-second margin either side allows for timing.
        Assert.InRange(Date.FromOADate(gas.ChartAreas(0).AxisX.Minimum), Now.AddSeconds(-122), Now.AddSeconds(-118))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub MuteButtonOnThePictureMutesAndUnmutesTheInstrument()
        Dim f As Form = Nothing
        Dim pg = OpenPage(Instrument("T4"), f)
        ' The test compares against the starting state, so it holds whether or not the instrument
        ' begins muted.
        Dim was As Boolean = AppGlobals.Sidebar.ActiveControl.Muted
        Click(pg.cdevCal.btnMute)
        Assert.NotEqual(was, AppGlobals.Sidebar.ActiveControl.Muted)
        ' A second click restores the starting state.
        Click(pg.cdevCal.btnMute)
        Assert.Equal(was, AppGlobals.Sidebar.ActiveControl.Muted)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub CalibrationWithNoGasFailsThatChannelAndMakesItDueNow()
        Dim f As Form = Nothing
        Dim dev As Portable = Instrument("T4")
        Dim pg = OpenPage(dev, f)
        Dim c As ToolContainer = pg.CaliContainer
        StartTool(c)
        Dim lvl = CType(Shown(c), PortablesPro.ToolPageLevel)
        ' Channel 1 gets no gas (level 0) and channel 2 gets 100; the remaining channels keep
        ' their defaults.
        lvl.lvlItem1.GasLevel = 0
        lvl.lvlItem2.GasLevel = 100
        Click(lvl.btnContinue)
        Click(CType(Shown(c), PortablesPro.ToolPageButtons).btnA)
        WaitFor(Function() TypeOf Shown(c) Is PortablesPro.ToolPageComplete)
        Dim done = CType(Shown(c), PortablesPro.ToolPageComplete)
        Assert.Equal("Failed: no gas detected", done.resItem1.Result)
        Assert.False(done.resItem1.Success)
        Assert.True(done.resItem2.Success)
        ' The failed channel's bay on the picture turns Firebrick, where a passed zero shows
        ' ForestGreen.
        Assert.Equal(Color.Firebrick, pg.cdevCal.prcBay1.GradientColorA)
        Click(done.btnFinish)
        WaitFor(Function() TypeOf Shown(c) Is ToolStart)
        Dim chans = dev.Instrument.Elements("Channel").ToList()
        ' The failed channel becomes due today, while the passed channel 2 is due in 180 days.
        Assert.Equal(Now.ToString("yyyy-MM-dd"), chans(0).@CalDue)
        Assert.Equal(Now.AddDays(180).ToString("yyyy-MM-dd"), chans(1).@CalDue)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub MaintainKeepsEachPassedChannelsDueDateAndTheServiceWizardFindsTheCalibration()
        Dim f As Form = Nothing
        Dim dev As Portable = Instrument("T4")
        ' Due dates are captured before the run, so they can be compared with the dates
        ' afterwards.
        Dim due = dev.Instrument.Elements("Channel").Select(Function(x) x.@CalDue).ToList()
        Dim pg = OpenPage(dev, f)
        Dim c As ToolContainer = pg.CaliContainer
        StartTool(c)
        Dim lvl = CType(Shown(c), PortablesPro.ToolPageLevel)
        For Each item In {lvl.lvlItem1, lvl.lvlItem2, lvl.lvlItem3, lvl.lvlItem4}
            item.GasLevel = 10
        Next
        Click(lvl.btnContinue)
        Click(CType(Shown(c), PortablesPro.ToolPageButtons).btnA)
        WaitFor(Function() TypeOf Shown(c) Is PortablesPro.ToolPageComplete)
        Dim done = CType(Shown(c), PortablesPro.ToolPageComplete)
        Assert.True({done.resItem1, done.resItem2, done.resItem3, done.resItem4}.All(Function(r) r.Success))
        ' Choosing Maintain on the Complete page leaves each passed channel's CalDue as it was.
        done.radMaintain.Checked = True
        Click(done.btnFinish)
        WaitFor(Function() TypeOf Shown(c) Is ToolStart)
        Assert.Equal(due, dev.Instrument.Elements("Channel").Select(Function(x) x.@CalDue).ToList())
        ' The calibration is still stored: the database finds it by serial, channel name and the
        ' unchanged due date.
        Assert.NotEmpty(dev.DBComms.GetLatestSensorCalibration(dev.Serial, dev.Channels(0).Name, dev.Channels(0).CalDueDate))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub AFailedReadLeavesAGapAndIsLogged()
        Dim f As Form = Nothing
        Dim dev As Portable = Instrument("T4")
        ' With Present set to "false" the simulated instrument fails its reads, and the page logs
        ' each failure to Log.txt in DataFolder.
        dev.Instrument.SetAttributeValue("Present", "false")
        Dim pg = OpenPage(dev, f)
        Dim points = Field(Of DataVisualization.Charting.Chart)(pg, "chrtGas").Series(0).Points
        Dim log As String = IO.Path.Combine(AppGlobals.DataFolder, "Log.txt")
        ' WaitFor polls until the failure has been written, because reads happen on the page's own
        ' timing.
        WaitFor(Function() IO.File.Exists(log) AndAlso IO.File.ReadAllText(log).Contains("Failed retrieving output values."))
        ' Only the empty point the page starts with: nothing is plotted for the failed reads.
        Assert.True(points.Count = 1 AndAlso points(0).IsEmpty)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ABumpOfSomeChannelsCanTakeTheOthersLatestStoredBump()
        Dim f As Form = Nothing
        Dim dev As Portable = Instrument("T4")
        Dim pg = OpenPage(dev, f)
        Dim c As ToolContainer = pg.BumpContainer
        For run = 1 To 2
            Click(CType(Shown(c), ToolStart).btnStart)
            Dim chans = CType(Shown(c), ToolPageChannels)
            ' The second run leaves out the third channel's box (Controls(2), counted from 0).
            If run = 2 Then CType(chans.flpChannels.Controls(2), System.Windows.Forms.CheckBox).Checked = False
            Click(chans.btnNext)
            Click(CType(Shown(c), PortablesPro.ToolPageButtons).btnA)
            Click(CType(Shown(c), PortablesPro.ToolPageLevel).btnContinue)
            Click(CType(Shown(c), PortablesPro.ToolPageInterval).btnGo)
            WaitFor(Function() TypeOf Shown(c) Is PortablesPro.ToolPageComplete)
            Dim done = CType(Shown(c), PortablesPro.ToolPageComplete)
            ' chkExisting asks that channels not bumped in this run take their latest stored bump.
            done.chkExisting.Checked = True
            Click(done.btnFinish)
            WaitFor(Function() TypeOf Shown(c) Is ToolStart)
        Next
        ' The latest run still holds a row with Index 3: a passed CO bump with the "> 30"
        ' criterion, carried over from run 1.
        Dim co = LastRun(BumpDataContainer.ChannelTable).Single(Function(x) x.@Index = "3")
        Assert.Equal("CO", co.@GasName)
        Assert.Equal(CInt(Harmony.CAL_RESULT.BumpResultSuccess).ToString(), co.@Result)
        Assert.Equal("> 30", co.@BumpCriteria)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub WithNoLicenceTheToolTabsAreHiddenAndShowingThePageAgainKeepsOneSetOfPages()
        Dim f As Form = Nothing
        Dim pg = OpenPage(Instrument("T4"), f)
        Dim tabs = CType(pg.GetType().GetField("tcTools", BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.FlattenHierarchy).GetValue(pg), Renriren.Controls.TabControl)
        ' Without a licence the tool tab control has no pages and is hidden.
        Assert.Equal(0, tabs.TabPages.Count)
        Assert.False(tabs.Visible)
        pg.Init()
        ' After a second Init, the zero tab holds exactly as many tool pages as the container has,
        ' so showing the page again adds none.
        Dim zero = CType(pg.GetType().GetField("tpZero", BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.FlattenHierarchy).GetValue(pg), Renriren.Controls.TabPage)
        Assert.Equal(pg.ZeroContainer.Pages.Count, zero.Controls.OfType(Of ToolPage).Count())
        f.Dispose()
    End Sub
End Class
