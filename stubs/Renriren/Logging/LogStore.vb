' Stand-in for the framework's stored-log database: each downloaded data log is a plain XML file in
' <data folder>/Logs: <StoredLog type serial downloaded><DataLog .../><RawEvents><Event>csv bytes</Event></RawEvents></StoredLog>.
Imports System.Xml.Linq

Namespace Renriren.Controls
    Public Class LogStore
        Public Shared ReadOnly Property Folder As String
            Get
                Return IO.Path.Combine(AppGlobals.DataFolder, "Logs")
            End Get
        End Property

        ''' <summary>Stores a downloaded data log with the instrument's raw event records; a log with no
        ''' session is not stored. Returns the file, or Nothing.</summary>
        Public Shared Function Save(type As Renriren.Device.DeviceType, serial As String, dataLog As XElement, rawEvents As IEnumerable(Of String)) As String
            If dataLog Is Nothing OrElse Not dataLog.Elements("Session").Any() Then Return Nothing
            IO.Directory.CreateDirectory(Folder)
            Dim file As String = IO.Path.Combine(Folder, String.Format("{0}_{1}_{2:yyyyMMddHHmmssfff}.xml", type, String.Join("_", serial.Split(IO.Path.GetInvalidFileNameChars())), Now))
            Dim x As New XElement("StoredLog", New XAttribute("type", FamilyName(type)), New XAttribute("serial", serial), New XAttribute("downloaded", Now.ToString("s")),
                                  New XElement(dataLog), New XElement("RawEvents", rawEvents.Select(Function(r) New XElement("Event", r))))
            x.Save(file)
            Return file
        End Function

        ''' <summary>The family's first declared name (a value several spellings share names itself ambiguously).</summary>
        Private Shared Function FamilyName(type As Renriren.Device.DeviceType) As String
            Return GetType(Renriren.Device.DeviceType).GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static).First(Function(f) f.GetValue(Nothing).Equals(type)).Name
        End Function

        ''' <summary>The stored logs, newest first.</summary>
        Public Shared Function List() As List(Of String)
            If Not IO.Directory.Exists(Folder) Then Return New List(Of String)
            Return IO.Directory.GetFiles(Folder, "*.xml").OrderByDescending(Function(f) IO.File.GetLastWriteTimeUtc(f)).ThenByDescending(Function(f) f).ToList()
        End Function
    End Class
End Namespace
