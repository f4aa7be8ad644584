' Stand-in for the framework's device and data-store members that only the service pages use: cal due
' dates, default alarm levels, and the calibration report tables (plain XML files in the data folder).
Imports System.Xml.Linq

Namespace Renriren.Device
    Partial Public Class Portable
        ''' <summary>Writes a channel's calibration due date; 1 January 1970 keeps the one it had before its last
        ''' calibration (which set a new one).</summary>
        Public Function SetCalDueDate(ch As Integer, due As Date) As Boolean
            Dim node = ChannelNode(ch)
            If node Is Nothing Then Return False
            node.SetAttributeValue("CalDue", If(due > #1/1/1970#, due.ToString("yyyy-MM-dd"), If(node.@CalDueBefore, node.@CalDue)))
            Channels(ch - 1).ReadFromDevice()
            Return True
        End Function
    End Class

    Public Class HarmonyDatabaseComms
        Inherits GasDatabaseComms
        Public Sub New(type As DeviceType, factory As Object, x As Object)
        End Sub
        ''' <summary>The default alarm settings of a sensor (row of the GasDefaults.xml file shipped beside the
        ''' program), columns by position: 8-10 alarm 1 level/direction/latching, 11-12 alarm 2 level/direction,
        ''' 13 STWA, 14 LTWA. A part code of its own (e.g. "U", "H") wins over the sensor's general row.</summary>
        Public Function GetAlarms(sensorId As Integer, partCode As String) As DataTable
            Dim cols = {"ID", "Name", "SensorName", "BayType", "Range", "Unit", "DP", "PartCode", "Alarm1", "Alarm1Dir", "Alarm1Latch", "Alarm2", "Alarm2Dir", "STWA", "LTWA"}
            Dim t As New DataTable
            For Each c In cols
                t.Columns.Add(c)
            Next
            Dim rows = GasFile().Elements("Gas").Where(Function(a) CInt(a.@ID) = sensorId).
                OrderByDescending(Function(a) a.@PartCode = partCode).ToList()
            For Each a In rows.Take(1)
                t.Rows.Add(cols.Select(Function(c) CObj(If(a.Attribute(c)?.Value, "0"))).ToArray())
            Next
            Return t
        End Function
    End Class

    ''' <summary>The user data store: each table is Data/&lt;table&gt;.xml in the data folder, one Row element per record.</summary>
    Partial Public Class DatabaseComms
        Public Class ReadWriteObject
            Public Enum FieldType
                Int
                Number = Int
                Str
                Text = Str
            End Enum
            Public Property Field As String
            Public Property Value As Object
            Public Property Type As FieldType
            Public Sub New(field As String, value As Object, type As FieldType)
                Me.Field = field : Me.Value = value : Me.Type = type
            End Sub
        End Class
    End Class

    Public Class UserDatabaseComms
        Inherits DatabaseComms

        Public Enum ReportType
            Calibration = 2
        End Enum

        Public Class ReportInfo
            Public Serial, Firmware, Serial2, Firmware2 As String
            Public Type, Type2 As DeviceType
            Public Report As Integer
            Public Created As Date
            Public Key As Integer
        End Class

        Public Shared ReadOnly Property Folder As String
            Get
                Return IO.Path.Combine(Renriren.Controls.AppGlobals.DataFolder, "Data")
            End Get
        End Property

        Public Shared Function LoadTable(table As String) As XElement
            Dim f = IO.Path.Combine(Folder, table & ".xml")
            Return If(IO.File.Exists(f), XElement.Load(f), New XElement("Table"))
        End Function

        ''' <summary>insert: adds a row, giving it the next key in keyField (returned in key). Otherwise
        ''' updates the row whose keyField equals key.</summary>
        Public Function WriteValuesToTable(table As String, values As List(Of ReadWriteObject), ByRef key As Integer, insert As Boolean, keyField As String) As Boolean
            Dim t = LoadTable(table)
            Dim row As XElement
            If insert Then
                key = t.Elements("Row").Select(Function(r) CInt(r.Attribute(keyField))).DefaultIfEmpty(0).Max() + 1
                row = New XElement("Row", New XAttribute(keyField, key))
                t.Add(row)
            Else
                Dim k As Integer = key
                row = t.Elements("Row").FirstOrDefault(Function(r) CInt(r.Attribute(keyField)) = k)
                If row Is Nothing Then Return False
            End If
            For Each v In values
                Sim.Put(row, v.Field, If(v.Value, ""))
            Next
            IO.Directory.CreateDirectory(Folder)
            t.Save(IO.Path.Combine(Folder, table & ".xml"))
            Return True
        End Function

        ''' <summary>The latest passed calibration of the gas on the instrument whose due date is not after
        ''' calDueSecs: CalLevel, PreCal, PostCal, CrossCalLevel; empty when there is none.</summary>
        Public Function GetLatestSensorCalibration(serial As String, gasName As String, calDueSecs As Long) As List(Of Single)
            Dim reports = LoadTable("Reports").Elements("Row").Where(Function(r) r.@DeviceSerial = serial).ToDictionary(Function(r) CInt(r.@ID), Function(r) CLng(r.@Created))
            Dim best = LoadTable(Renriren.Controls.CalDataContainer.ChannelTable).Elements("Row").
                Where(Function(r) r.@GasName = gasName AndAlso r.@Result = "0" AndAlso reports.ContainsKey(CInt(r.@ReportKey)) AndAlso Sim.Num(r, "CalDue") <= calDueSecs).
                OrderByDescending(Function(r) reports(CInt(r.@ReportKey))).FirstOrDefault()
            If best Is Nothing Then Return New List(Of Single)
            Return {"CalLevel", "PreCal", "PostCal", "CrossCalLevel"}.Select(Function(n) CSng(Sim.Num(best, n))).ToList()
        End Function
    End Class
End Namespace
