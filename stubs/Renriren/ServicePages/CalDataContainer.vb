' Stand-in for the framework's calibration report data: one channel's results of a calibration run,
' written by the cal-due pages as a row of the report's channel table.
Namespace Renriren.Controls
    Partial Public Class CalDataContainer
        Public Const ChannelTable As String = "ReportChannels"
        Public TableName As String = ChannelTable

        ''' <summary>This channel's fields, in the order the report's checksum takes them.</summary>
        Public Function GetReadWriteCollection() As List(Of Renriren.Device.DatabaseComms.ReadWriteObject)
            Dim n = Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Number, t = Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Text
            Return New List(Of Renriren.Device.DatabaseComms.ReadWriteObject) From {
                New Renriren.Device.DatabaseComms.ReadWriteObject("GasName", GasName, t),
                New Renriren.Device.DatabaseComms.ReadWriteObject("GasUnit", GasUnit, t),
                New Renriren.Device.DatabaseComms.ReadWriteObject("Range", Range, n),
                New Renriren.Device.DatabaseComms.ReadWriteObject("AlarmOne", AlarmOne, n),
                New Renriren.Device.DatabaseComms.ReadWriteObject("AlarmTwo", AlarmTwo, n),
                New Renriren.Device.DatabaseComms.ReadWriteObject("CalLevel", CalLevel, n),
                New Renriren.Device.DatabaseComms.ReadWriteObject("PreCal", PreCal, n),
                New Renriren.Device.DatabaseComms.ReadWriteObject("PostCal", PostCal, n),
                New Renriren.Device.DatabaseComms.ReadWriteObject("IsCrossCal", If(IsCrossCal, 1, 0), n),
                New Renriren.Device.DatabaseComms.ReadWriteObject("CrossCalGas", CrossCalGas, t),
                New Renriren.Device.DatabaseComms.ReadWriteObject("CrossCalLevel", CrossCalLevel, n),
                New Renriren.Device.DatabaseComms.ReadWriteObject("CalDue", Renriren.Device.AppGlobals.CalcSecs(CalDue), n),
                New Renriren.Device.DatabaseComms.ReadWriteObject("Result", CInt(Result), n)}
        End Function
    End Class
End Namespace
