' Stand-in for the framework's settings store: an XML file of <section><key>value</key></section>.
Namespace Renriren.Device
    Public Class XmlDocument
        Inherits System.Xml.XmlDocument

        Public ReadOnly Property FilePath As String

        Public Sub New(path As String)
            FilePath = path
            If IO.File.Exists(path) Then
                Load(path)
            Else
                AppendChild(CreateElement("Settings"))
            End If
        End Sub

        Public Function GetSetting(section As String, key As String, Optional def As String = "") As String
            Dim n = DocumentElement.SelectSingleNode(section & "/" & key)
            Return If(n Is Nothing, def, n.InnerText)
        End Function

        Public Sub SaveSetting(section As String, key As String, value As String)
            SetSetting(section, key, value)
            SaveFile()
        End Sub

        Protected Sub SetSetting(section As String, key As String, value As String)
            Dim s = DocumentElement.SelectSingleNode(section)
            If s Is Nothing Then s = DocumentElement.AppendChild(CreateElement(section))
            Dim n = s.SelectSingleNode(key)
            If n Is Nothing Then n = s.AppendChild(CreateElement(key))
            n.InnerText = value
        End Sub

        Protected Sub SaveFile()
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FilePath))
            Save(FilePath)
        End Sub
    End Class
End Namespace
