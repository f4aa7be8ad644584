' Stand-in for the framework's translation: reads Languages/<name>.xml beside the program
' (<Language><String id="...">text</String></Language>) and sets control texts from it.
Imports System.IO
Imports System.Xml.Linq

Namespace Renriren.Controls
    Public Class Language
        Private ReadOnly Strings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Public ReadOnly Property Name As String

        Public Shared ReadOnly Property Folder As String
            Get
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Languages")
            End Get
        End Property

        Public Sub New(lang As String)
            Name = lang
            Dim file As String = Path.Combine(Folder, lang & ".xml")
            If Not IO.File.Exists(file) Then file = Path.Combine(Folder, "English.xml")
            If Not IO.File.Exists(file) Then Return
            For Each s In XDocument.Load(file).Root.Elements("String")
                Strings(s.@id) = s.Value
            Next
        End Sub

        Public Shared Function GetLanguages() As IEnumerable(Of String)
            If Not Directory.Exists(Folder) Then Return New String() {}
            Return Directory.GetFiles(Folder, "*.xml").Select(Function(f) Path.GetFileNameWithoutExtension(f)).OrderBy(Function(n) n).ToList()
        End Function

        ''' <summary>The text of an id; an unknown id gives the id itself.</summary>
        Public Function LoadString(id As String) As String
            If id Is Nothing Then Return ""
            Dim s As String = Nothing
            Return If(Strings.TryGetValue(id, s), s, id)
        End Function

        ''' <summary>The text of an enum value, looked up as Type_Member, else the member's name.</summary>
        Public Function LoadEnumString(e As Object, b As Boolean) As String
            If e Is Nothing Then Return ""
            Dim id As String = e.GetType().Name & "_" & e.ToString()
            Dim s As String = Nothing
            Return If(Strings.TryGetValue(id, s), s, If(Strings.TryGetValue(e.ToString(), s), s, e.ToString()))
        End Function

        Public Sub SetControl(ctrl As Object, id As String, prefix As String, suffix As String)
            ctrl.Text = prefix & LoadString(id) & suffix
        End Sub

        ''' <summary>Sets the text of every control in the tree that names an Identifier (TxtIdentifier on tab pages).</summary>
        Public Sub Translate(ctrl As Object)
            Dim t = ctrl.GetType()
            Dim idp = If(t.GetProperty("TxtIdentifier"), t.GetProperty("Identifier"))
            If idp IsNot Nothing AndAlso idp.PropertyType Is GetType(String) Then
                Dim id As String = CStr(idp.GetValue(ctrl))
                If Not String.IsNullOrEmpty(id) Then SetControl(ctrl, id, CStr(t.GetProperty("Prefix")?.GetValue(ctrl)), CStr(t.GetProperty("Suffix")?.GetValue(ctrl)))
            End If
            If TypeOf ctrl Is Control Then
                For Each c As Control In CType(ctrl, Control).Controls
                    Translate(c)
                Next
                If CType(ctrl, Control).ContextMenuStrip IsNot Nothing Then Translate(CType(ctrl, Control).ContextMenuStrip)
                If TypeOf ctrl Is ToolStrip Then
                    For Each i As ToolStripItem In CType(ctrl, ToolStrip).Items
                        Translate(i)
                    Next
                End If
            End If
        End Sub

        ''' <summary>Re-translates every open window.</summary>
        Public Sub UpdateControls()
            For Each f As Form In Application.OpenForms
                If TypeOf f Is Dialog Then
                    CType(f, Dialog).InitStrings()
                Else
                    Translate(f)
                End If
            Next
        End Sub
    End Class
End Namespace
