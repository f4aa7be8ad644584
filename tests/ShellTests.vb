Imports Renriren.Device

Public Class ShellTests
    <Fact>
    Public Sub ScanFindsTheInstrumentsOfTheFileAsObjectsOfTheirFamily()
        Dim devs = Simulator.Scan().ToList()
        Assert.Equal({"T3", "T4", "GasPro"}, devs.Select(Function(d) d.GetType().Name).ToArray())
        Dim gp = CType(devs(2), GasPro)
        Assert.Equal(DeviceType.GasPro, gp.Type)
        Assert.Equal("GP-310077", gp.Serial)
        Assert.Equal(5, gp.Channels.Count)
        Assert.Same(gp.Bays(0), CType(gp.Channels(1), HarmonyChannel).HarmonyBay)
        Assert.Equal("UnitPercentLEL", gp.Unit(3))
        Assert.Same(devs(0), Simulator.Scan().First())
    End Sub
End Class
