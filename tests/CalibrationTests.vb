Imports System.Reflection
Imports System.Xml.Linq
Imports Renriren.Device
Imports Renriren.Controls

''' <summary>The Calibration page: live chart, chart options, and the zero, calibrate and bump-test tools, driven
''' from behind the licence check on a simulated instrument.</summary>
Public Class CalibrationTests
    ''' <summary>A simulated instrument of the family, its page built and shown.</summary>
    Private Function OpenPage(dev As Portable, ByRef form As Form) As PortablesPro.pgCalibrate
        AppGlobals.ActiveDevice = dev
        Dim pg As New PortablesPro.pgCalibrate With {.Dock = DockStyle.Fill}
        pg.SetDevice(dev)
        form = New Form With {.Size = New Size(1000, 700)}
        form.Controls.Add(pg)
        form.Show()
        pg.Init()
        Return pg
    End Function

    Private Shared Sub Click(c As Control)
        c.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Sub WaitFor(cond As Func(Of Boolean), Optional secs As Integer = 20)
        Dim until As Date = Now.AddSeconds(secs)
        While Not cond() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(cond(), "timed out")
    End Sub

    Private Shared Function Field(Of T)(o As Object, name As String) As T
        Return CType(o.GetType().GetField("_" & name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase).GetValue(o), T)
    End Function

    ''' <summary>Starts a tool and ticks its channels: Start page, then the channels page.</summary>
    Private Shared Sub StartTool(c As ToolContainer)
        Click(CType(c.CurrentPage, ToolStart).btnStart)
        Click(CType(c.CurrentPage, ToolPageChannels).btnNext)
    End Sub

    <Fact>
    Public Sub LiveChartGetsAPointPerInUseChannelOnEachRead()
        Dim f As Form = Nothing
        Dim dev As Portable = TempInstruments.Make("T4")
        Dim pg = OpenPage(dev, f)
        Dim gas = Field(Of DataVisualization.Charting.Chart)(pg, "chrtGas")
        Dim before As Integer = gas.Series(0).Points.Count
        WaitFor(Function() gas.Series(0).Points.Count >= before + 2)
        Dim n As Integer = gas.Series(0).Points.Count
        For i = 0 To dev.ChannelCount - 1
            Assert.Equal(n, gas.Series(i).Points.Count)
            Assert.NotEqual(Color.Transparent, gas.Series(i).Color)
        Next
        Assert.Equal(Color.Transparent, gas.Series(dev.ChannelCount).Color)
        f.Dispose()
    End Sub

    <Theory>
    <InlineData("T3")>
    <InlineData("T4")>
    <InlineData("GasPro")>
    Public Sub CalibrateSendsTheEnteredLevelAndWritesResultAndDueDate(family As String)
        Dim f As Form = Nothing
        Dim dev As Portable = TempInstruments.Make(family)
        Dim pg = OpenPage(dev, f)
        Dim c As ToolContainer = pg.CaliContainer
        StartTool(c)
        Dim lvl = CType(c.CurrentPage, PortablesPro.ToolPageLevel)
        lvl.lvlItem1.GasLevel = 25
        Click(lvl.btnContinue)
        Click(CType(c.CurrentPage, PortablesPro.ToolPageButtons).btnA)
        WaitFor(Function() TypeOf c.CurrentPage Is PortablesPro.ToolPageComplete)
        Dim x As XElement = dev.Instrument.Descendants("Channel").First()
        Assert.Equal("25", x.@CalLevel)
        Assert.Equal(Now.AddDays(180).ToString("yyyy-MM-dd"), x.@CalDue)
        Click(CType(c.CurrentPage, PortablesPro.ToolPageComplete).btnFinish)
        WaitFor(Function() TypeOf c.CurrentPage Is ToolStart)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ZeroTakesTheCleanAirReadingAsTheNewZeroAndShowsEachResult()
        Dim f As Form = Nothing
        Dim dev As Portable = TempInstruments.Make("T3")
        Dim pg = OpenPage(dev, f)
        Dim c As ToolContainer = pg.ZeroContainer
        StartTool(c)
        WaitFor(Function() TypeOf c.CurrentPage Is PortablesPro.ToolPageComplete)
        Dim x As XElement = dev.Instrument.Descendants("Channel").First()
        Assert.Equal("1020", x.@ZeroADC)
        Dim done = CType(c.CurrentPage, PortablesPro.ToolPageComplete)
        Assert.Equal("Passed", done.resItem1.Result)
        Assert.True(done.resItem2.Visible)
        Click(done.btnFinish)
        Assert.IsType(Of ToolStart)(c.CurrentPage)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub BumpTestWritesTheIntervalAndBumpDueAndStoresTheResults()
        Dim f As Form = Nothing
        Dim dev As Portable = TempInstruments.Make("T4")
        Dim pg = OpenPage(dev, f)
        Dim c As ToolContainer = pg.BumpContainer
        StartTool(c)
        Click(CType(c.CurrentPage, PortablesPro.ToolPageButtons).btnA)
        Dim lvl = CType(c.CurrentPage, PortablesPro.ToolPageLevel)
        Assert.Equal(25D, lvl.lvlItem1.GasLevel)
        Click(lvl.btnContinue)
        Dim interval = CType(c.CurrentPage, PortablesPro.ToolPageInterval)
        interval.nudInterval.Value = 30
        Click(interval.btnGo)
        WaitFor(Function() TypeOf c.CurrentPage Is PortablesPro.ToolPageComplete)
        Dim x As XElement = dev.Instrument.Descendants("Channel").First()
        Assert.Equal(Now.AddDays(30).ToString("yyyy-MM-dd"), x.@BumpDue)
        Assert.Equal("30", x.@BumpInterval)
        Assert.Equal("Passed", CType(c.CurrentPage, PortablesPro.ToolPageComplete).resItem1.Result)
        Click(CType(c.CurrentPage, PortablesPro.ToolPageComplete).btnFinish)
        WaitFor(Function() TypeOf c.CurrentPage Is ToolStart)
        Dim rec = XDocument.Load(IO.Path.Combine(AppGlobals.DataFolder, "Calibrations.xml")).Root.Elements("Record").Last()
        Assert.Equal("BumpResultSuccess", rec.Element("Channel").@Result)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ChartOptionsHideAChannelSaveItsColourAndSetTheHistory()
        Dim f As Form = Nothing
        Dim dev As Portable = TempInstruments.Make("T4")
        Dim pg = OpenPage(dev, f)
        Dim gas = Field(Of DataVisualization.Charting.Chart)(pg, "chrtGas")
        Field(Of Renriren.Controls.CheckBox)(pg, "chkGas2").Checked = False
        Assert.Equal(Color.Transparent, gas.Series(1).Color)
        Dim box = Field(Of ColourBox)(pg, "colChan1")
        box.ForeColor = Color.FromArgb(255, 1, 2, 3)
        pg.GetType().GetMethod("colChan_ColorChanged", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(pg, {box, EventArgs.Empty})
        Assert.Equal(Color.FromArgb(255, 1, 2, 3).ToArgb(), gas.Series(0).Color.ToArgb())
        Dim saved As New Settings(IO.Path.Combine(AppGlobals.DataFolder, "AppSettings.xml"))
        Assert.Equal(Color.FromArgb(255, 1, 2, 3).ToArgb(), saved.ChartGasColour(1).ToArgb())
        Field(Of Renriren.Controls.NumericUpDown)(pg, "nudSecs").Value = 120
        Assert.Equal(120, AppGlobals.AppSettings.ChartHistory)
        WaitFor(Function() gas.ChartAreas(0).AxisX.Minimum > 0)
        Assert.InRange(Date.FromOADate(gas.ChartAreas(0).AxisX.Minimum), Now.AddSeconds(-122), Now.AddSeconds(-118))
        f.Dispose()
    End Sub
End Class
