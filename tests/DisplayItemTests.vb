Imports PortablesPro

Public Class DisplayItemTests
    <Fact>
    Public Sub StarburstLightsTheSegmentsOfItsCharacter()
        ' DarkPixels measures each character on the same 24 by 36 white control, so the three
        ' counts can be compared directly.
        Dim sb As New Starburst With {.Size = New Size(24, 36), .BackColor = Color.White}
        sb.Character = " "
        Dim blank As Integer = DarkPixels(sb)
        sb.Character = "8"
        Dim eight As Integer = DarkPixels(sb)
        sb.Character = "1"
        Dim one As Integer = DarkPixels(sb)
        Assert.Equal(0, blank)
        ' A blank lights nothing, and "8" must darken more pixels than "1", which itself must
        ' darken some.
        Assert.True(eight > one AndAlso one > 0, $"8 lit {eight}, 1 lit {one}")
    End Sub

    <Fact>
    Public Sub T4ScreenScrollsALongLineAndPadsAShortOne()
        Dim screen As New T4Screen
        ' With the timer stopped, the three reflected calls below are the only scroll steps, so
        ' the shown characters are predictable.
        screen.tmrScroll.Stop()
        screen.Line1 = "Calibrate"
        screen.Line2 = "ok"
        ' tmrScroll_Tick is private, so it is found by reflection and invoked with the (sender,
        ' EventArgs) pair a timer handler takes.
        Dim tick = GetType(T4Screen).GetMethod("tmrScroll_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For i = 1 To 3
            tick.Invoke(screen, {Nothing, EventArgs.Empty})
        Next
        ' Two ticks of lead-in, then the first line moves on by one character a tick.
        Assert.Equal("A", screen.sb11.Character)
        ' The cells show upper case although the lines were set in mixed case, and "ok" has only
        ' two characters, so the line's third cell is padded with a space.
        Assert.Equal("O", screen.sb21.Character)
        Assert.Equal(" ", screen.sb23.Character)
    End Sub

    <Fact>
    Public Sub StabilityIsStableOnlyInsideTheThresholdBand()
        Dim dial As New Stability With {.MinValue = -100, .MaxValue = 100, .ThresholdPercent = 10}
        ' Transitions are switched off so each assigned Value can be read back at once; the
        ' setting lives in shared application settings.
        PortablesPro.AppGlobalsModule.AppSettings.DisableTransitions = True
        ' On a -100 to 100 dial with a 10 percent threshold, 5 lies inside the stable band and -30
        ' outside it.
        dial.Value = 5
        Assert.True(dial.IsStable)
        dial.Value = -30
        Assert.False(dial.IsStable)
        ' 500 is beyond MaxValue, so the value read back is clamped to 100.
        dial.Value = 500
        Assert.Equal(100.0F, dial.Value)
    End Sub

    <Fact>
    Public Sub ProgItemFillsOnStopAndSkipsTimingWhenContinuous()
        Dim item As New ProgItem
        item.Init("CO")
        item.StartProg(20)
        Dim max As Integer = item.prgBar.Max
        ' Both ranges fit a maximum of about 1000 × (seconds + 10): 20 gives 30000 here and 300
        ' gives 310000 below.
        Assert.InRange(max, 30000, 31000)
        item.StopProg()
        Assert.Equal(item.prgBar.Max, item.prgBar.Value)
        ' While Continuous is set, StartProg leaves Max untouched, so the 1 passed here does not
        ' change it.
        item.Continuous = True
        item.StartProg(1)
        Assert.Equal(max, item.prgBar.Max)
        item.Continuous = False
        item.StartProg(300)
        Assert.InRange(item.prgBar.Max, 310000, 311000)
    End Sub

    <Fact>
    Public Sub LevelItemKeepsTheLevelInsideItsSetupRange()
        Dim item As New LevelItem
        ' Setup's arguments reach nudLevel as one decimal place and a maximum of 50, so 25.5 is
        ' kept exactly.
        item.Setup(1, 0, 50)
        item.GasLevel = 25.5D
        Assert.Equal(25.5D, item.GasLevel)
        Assert.Equal(1, item.nudLevel.DecimalPlaces)
        Assert.Equal(50D, item.nudLevel.Maximum)
    End Sub

    <Fact>
    Public Sub ResultItemColoursASuccessGreenAndAFailureInTheErrorColour()
        Dim item As New ResultItem
        item.Success = True
        Assert.Equal(Color.ForestGreen, item.lblResult.ForeColor)
        ' A failure takes the active colour theme's error colour rather than a fixed colour.
        item.Success = False
        Assert.Equal(PortablesPro.AppGlobalsModule.ActiveColourTheme.ErrorText, item.lblResult.ForeColor)
    End Sub
End Class
