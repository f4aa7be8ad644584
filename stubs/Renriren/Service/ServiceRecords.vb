' Stand-in for the framework's service-record store (a database table in the product): the records are
' kept as plain XML in ServiceRecords.xml under AppGlobals.DataFolder.
Imports System.Xml.Linq

Namespace Renriren.Controls
    Public Class ServiceRecords
        Public Shared ReadOnly Property FileName As String
            Get
                Return IO.Path.Combine(AppGlobals.DataFolder, "ServiceRecords.xml")
            End Get
        End Property

        Private Shared Function Load() As XDocument
            If IO.File.Exists(FileName) Then Return XDocument.Load(FileName)
            Return New XDocument(New XElement("ServiceRecords"))
        End Function

        ''' <summary>Appends one record: when, which instrument, which wizard, what was done and whether it worked.</summary>
        Public Shared Sub Add(dev As Renriren.Device.Portable, wizard As String, action As String, success As Boolean)
            Dim doc = Load()
            doc.Root.Add(New XElement("Record",
                New XAttribute("Time", Now.ToString("s")),
                New XAttribute("Serial", If(dev?.Serial, "")),
                New XAttribute("Type", If(dev Is Nothing, "", AppGlobalsModule.GetFriendlyName(dev.Type))),
                New XAttribute("Wizard", If(wizard, "")),
                New XAttribute("Action", If(action, "")),
                New XAttribute("Success", success)))
            IO.Directory.CreateDirectory(AppGlobals.DataFolder)
            doc.Save(FileName)
        End Sub

        ''' <summary>The records of one instrument (all when serial is Nothing), oldest first.</summary>
        Public Shared Function GetRecords(serial As String) As List(Of XElement)
            Return Load().Root.Elements("Record").Where(Function(r) serial Is Nothing OrElse r.@Serial = serial).ToList()
        End Function
    End Class
End Namespace
