' Stand-in for the framework's stored bump-test lookup: reads the records the calibration tools keep
' (Calibrations.xml in the data folder, written by ToolContainer.WriteData).
Imports System.Xml.Linq

Namespace Renriren.Device
    Partial Public Class DatabaseComms
    End Class

    Partial Public Class UserDatabaseComms
        Inherits DatabaseComms

        ''' <summary>The latest passed bump test of the gas on the instrument that set a due date not before dueSecs:
        ''' {bump type, criteria}; empty when there is none.</summary>
        Public Function GetLatestSensorBumpTest(serial As String, gasName As String, dueSecs As Long) As List(Of Object)
            Dim file As String = IO.Path.Combine(Renriren.Controls.AppGlobals.DataFolder, "Calibrations.xml")
            If Not IO.File.Exists(file) Then Return New List(Of Object)
            Dim due As Date = InstrumentTime.CalcDate(dueSecs).Date
            Dim best = XDocument.Load(file).Root.Elements("Record").Where(Function(r) r.@Serial = serial).
                SelectMany(Function(r) r.Elements("Channel")).
                LastOrDefault(Function(c) c.@Gas = gasName AndAlso c.@BumpType IsNot Nothing AndAlso c.@Result = "BumpResultSuccess" AndAlso Date.Parse(c.@BumpDue).Date >= due)
            If best Is Nothing Then Return New List(Of Object)
            Return New List(Of Object) From {CInt(best.@BumpType), best.@BumpCriteria}
        End Function
    End Class
End Namespace
