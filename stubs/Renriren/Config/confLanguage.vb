' Stand-in for the framework's confLanguage: the configuration section that picks the instrument's language.
Namespace Renriren.Controls
    ''' <summary>
    ''' Init lists the semicolon-separated Available languages (else Language.GetLanguages), adds
    ''' the current name and selects it; ToDataStructure stores the combo's text as new LanguageData
    ''' keeping Available.
    ''' </summary>
    Public Class confLanguage
        Inherits ConfigSection

        Public ReadOnly cmbLanguage As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 200, .Name = "cmbLanguage"}

        Public Sub New()
            Dim flow As New System.Windows.Forms.FlowLayoutPanel With {.Dock = DockStyle.Fill, .Padding = New Padding(4)}
            Padding = New Padding(HeaderWidth, 0, 0, 0)
            flow.Controls.Add(cmbLanguage)
            Controls.Add(flow)
        End Sub

        Private ReadOnly Property Portable As Renriren.Device.Portable
            Get
                Return CType(Device, Renriren.Device.Portable)
            End Get
        End Property

        ''' <summary>Lists the languages the instrument can show and selects its current one.</summary>
        Public Overrides Sub Init()
            MyBase.Init()
            Dim lang = Portable.Language
            Dim names As IEnumerable(Of String) = lang.Available.Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
            If Not names.Any() Then names = Language.GetLanguages()
            cmbLanguage.Items.Clear()
            cmbLanguage.Items.AddRange(names.Union({lang.Name}).ToArray())
            cmbLanguage.InitValue(cmbLanguage.Items.IndexOf(lang.Name), 0)
        End Sub

        Public ReadOnly Property LanguageChanged As Boolean
            Get
                Return cmbLanguage.IsChanged
            End Get
        End Property

        ''' <summary>The language picked, as the device's language data.</summary>
        Public Function GetLanguage() As Renriren.Device.LanguageData
            Return New Renriren.Device.LanguageData(Portable) With {.Name = cmbLanguage.Text, .Available = Portable.Language.Available}
        End Function

        Public Overrides Sub ToDataStructure()
            Portable.Language = GetLanguage()
        End Sub
    End Class
End Namespace
