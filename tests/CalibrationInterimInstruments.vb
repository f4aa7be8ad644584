' Interim (until the shell area's scan is merged): builds a simulated instrument of a family for the tests.
Imports System.Xml.Linq
Imports Renriren.Device
Public Module TempInstruments
    Public Function Make(fam As String) As Portable
        Dim x = XElement.Parse("<Instrument Family='" & fam & "' Serial='S1'><Channel Name='H2S' Range='100' Baseline='1020' Response='12' ZeroADC='1000' Sensitivity='10' Alarm1='10' BumpTestLevel='25'/><Channel Name='CO' Range='500' Baseline='1000' Response='10' ZeroADC='1000' Sensitivity='10' Alarm1='30' BumpTestLevel='100'/></Instrument>")
        Dim d As Portable = If(fam = "T3", New T3 With {.Type = DeviceType.T3}, If(fam = "T4", CType(New T4 With {.Type = DeviceType.T4}, Portable), New GasPro With {.Type = DeviceType.GasPro}))
        d.Instrument = x
        Dim i = 1
        For Each c In x.Elements("Channel")
            Dim ch As Channel = If(fam = "T3", New TetraChannel, CType(New HarmonyChannel With {.Index = i}, Channel))
            ch.Xml = c : ch.Name = c.@Name : ch.DisplayName = c.@Name : ch.Range = CSng(c.@Range) : ch.Alarm1Level = CSng(c.@Alarm1) : ch.BumpTestLevel = CSng(c.@BumpTestLevel)
            d.Channels.Add(ch) : i += 1
        Next
        Return d
    End Function
End Module
