Imports Renriren.Device
Imports Renriren.Controls

Public Class ShellTests
    ''' <summary>
    ''' Filters a new Simulator.Scan() by instrument class and takes the first match; LINQ's First
    ''' throws InvalidOperationException if the scan has none of type T.
    ''' </summary>
    Private Shared Function Found(Of T As Portable)() As T
        Return Simulator.Scan().OfType(Of T).First()
    End Function

    ''' <summary>Shows pgSummary for dev in a window and returns the family view it chose.</summary>
    Friend Shared Function ShowSummary(dev As Portable, host As Form) As Control
        ' The page fills the host, which is sized and shown before the device is set and Init
        ' runs; each caller then casts the result to the family view it expects, so a failed cast
        ' means Init chose another view.
        Dim pg As New PortablesPro.pgSummary With {.Dock = DockStyle.Fill}
        host.Size = New Size(1100, 800)
        host.Controls.Add(pg)
        host.Show()
        pg.SetDevice(dev)
        pg.Init()
        ' The indexer throws if Init left tlpDetails empty.
        Return pg.tlpDetails.Controls(0)
    End Function

    <Fact>
    Public Sub T4SummaryShowsTheInstrumentsBays()
        Using host As New Form
            Dim v = CType(ShowSummary(Found(Of T4)(), host), PortablesPro.sumT4)
            Assert.Equal("T4-204518", v.lblDeviceSerial.Text)
            Assert.Equal("3.0.7", v.lblDeviceVersion.Text)
            Assert.Equal("CO", v.pnlBay3.lblHeader.Text)
            ' The unit comes from the resource string, so this assertion follows the localized
            ' text rather than a fixed "ppm".
            Assert.Equal("0 - 500 " & PortablesPro.AppGlobalsModule.LoadStr("UnitPPM"), v.pnlBay3.lblLine1.Text)
            Assert.EndsWith("▼", v.pnlBay2.lblLine2.Text)
            ' H2S has a STEL, but its bay type is not one the Summary shows TWA values for.
            Assert.False(v.pnlBay1.lblLine6.Visible)
            ' The date shows as day, three-letter month and four-digit year.
            Assert.Equal("15/Apr/2027", v.pnlBay4.lblLine4.Text)
        End Using
    End Sub

    <Fact>
    Public Sub GasProSummaryPlacesTheDualSensorByBoard()
        Using host As New Form
            Dim v = CType(ShowSummary(Found(Of GasPro)(), host), PortablesPro.sumGasPro)
            Assert.Equal("SO2", v.pnlBay11.lblHeader.Text)
            Assert.Equal("H2S", v.pnlDual.lblHeader.Text)
            Assert.Equal("Cl2", v.pnlBay21.lblHeader.Text)
            Assert.Equal("CO2", v.pnlBay3.lblHeader.Text)
            ' Contains pins the range and its one decimal place but not what follows it.
            Assert.Contains("0 - 100.0", v.pnlBay3.lblLine1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub T3SummaryShowsTheTetraChannels()
        Using host As New Form
            Dim v = CType(ShowSummary(Found(Of T3)(), host), PortablesPro.sumT3)
            Assert.Equal("T3-100234", v.lblDeviceSerial.Text)
            Assert.Equal("H2S", v.pnlBay4.lblHeader.Text)
            Assert.Equal("5.0 ppm ▲", v.pnlBay4.lblLine2.Text)
            Assert.True(v.pnlBay3.lblLine6.Visible)
            Assert.False(v.pnlBay1.lblLine6.Visible)
            ' Shown again while a refresh runs, the page still gets its colour image back.
            Dim colour = v.pnlDevice.BackgroundImage
            v.btnRefresh.PerformClick()
            ' Init runs while the refresh started by the click is still in progress; WaitFor pumps
            ' messages until the refresh button is enabled again.
            v.Init()
            WaitFor(Function() v.btnRefresh.Enabled)
            Assert.Same(colour, v.pnlDevice.BackgroundImage)
        End Using
    End Sub

    <Fact>
    Public Sub RefreshReReadsTheInstrument()
        Dim t4 = Found(Of T4)()
        Using host As New Form
            Dim v = CType(ShowSummary(t4, host), PortablesPro.sumT4)
            ' The first Channel element is edited in place, so the next refresh reads the new
            ' Alarm1 value.
            Dim el = t4.Instrument.Elements("Channel")(0)
            Dim old = el.@Alarm1
            el.@Alarm1 = "7.5"
            Try
                v.btnRefresh.PerformClick()
                WaitFor(Function() v.btnRefresh.Enabled)
                Assert.StartsWith("7.5 ", v.pnlBay1.lblLine2.Text)
            Finally
                el.@Alarm1 = old
                t4.GetIDData()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub HoveringASensorRingHighlightsItsBays()
        Using host As New Form
            Dim v = CType(ShowSummary(Found(Of GasPro)(), host), PortablesPro.sumGasPro)
            ' OnMouseEnter is protected on Control, so reflection calls it directly and raises
            ' MouseEnter without a real mouse pointer.
            Dim enter = GetType(Control).GetMethod("OnMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            enter.Invoke(v.prcSensor1, {EventArgs.Empty})
            ' And on Booleans evaluates both sides, so both bays must be highlighted.
            Assert.True(v.pnlBay11.Highlight And v.pnlDual.Highlight)
            Assert.False(v.pnlBay21.Highlight)
            Assert.False(v.prcSensor1.DontDraw)
            GetType(Control).GetMethod("OnMouseLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(v.prcSensor1, {EventArgs.Empty})
            ' Or fails the test if either bay is still highlighted after the mouse leaves.
            Assert.False(v.pnlBay11.Highlight Or v.pnlDual.Highlight)
        End Using
    End Sub

    <Fact>
    Public Sub CopyPutsTheSerialOnTheClipboard()
        Using host As New Form
            Dim v = CType(ShowSummary(Found(Of GasPro)(), host), PortablesPro.sumGasPro)
            v.cmiCopy.PerformClick()
            ' GP-310077 is also the serial that StartTests expects for the third instrument it
            ' finds.
            Assert.Equal("GP-310077", Clipboard.GetText())
        End Using
    End Sub
End Class
