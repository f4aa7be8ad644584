' Stand-in for the framework's stored bump-test lookup: reads the records the calibration tools keep in the
' user database (ToolContainer.WriteData: the Reports table and the bump containers' table).
Imports System.Xml.Linq

Namespace Renriren.Device
    Partial Public Class UserDatabaseComms
        Inherits DatabaseComms

        ''' <summary>The latest passed bump test of the gas on the instrument that set a due date not before dueSecs:
        ''' {bump type, criteria}; empty when there is none.</summary>
        Public Function GetLatestSensorBumpTest(serial As String, gasName As String, dueSecs As Long) As List(Of Object)
            Dim due As Date = InstrumentTime.CalcDate(dueSecs).Date
            Dim reports = LoadTable("Reports").Elements("Row").Where(Function(r) r.@DeviceSerial = serial).Select(Function(r) r.@ID).ToList()
            Dim best = LoadTable(Renriren.Controls.BumpDataContainer.ChannelTable).Elements("Row").
                LastOrDefault(Function(c) reports.Contains(c.@ReportKey) AndAlso c.@GasName = gasName AndAlso c.@Result = CStr(CInt(Harmony.CAL_RESULT.BumpResultSuccess)) AndAlso InstrumentTime.CalcDate(CLng(Sim.Num(c, "BumpDue"))).Date >= due)
            If best Is Nothing Then Return New List(Of Object)
            Return New List(Of Object) From {CInt(best.@BumpType), best.@BumpCriteria}
        End Function
    End Class
End Namespace
