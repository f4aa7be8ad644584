Imports Renriren.Controls

Public Class FrameworkBaseTests
    <Fact>
    Public Sub SetLanguageTranslatesTheOpenWindowFromTheLanguageFile()
        Using f As New Form
            Dim lbl As New Renriren.Controls.Label With {.Identifier = "AlarmOne", .Suffix = ":"}
            Dim untouched As New Renriren.Controls.Label With {.Text = "as designed"}
            f.Controls.AddRange({lbl, untouched})
            ' The form is shown before SetLanguage runs, so its labels belong to an open window
            ' when the translation is applied.
            f.Show()
            PortablesPro.AppGlobalsModule.SetLanguage("English")
            ' Only the label carrying an Identifier is translated, with its Suffix appended, and
            ' an identifier missing from the language file comes back from LoadStr unchanged.
            Assert.Equal("Alarm 1:", lbl.Text)
            Assert.Equal("as designed", untouched.Text)
            Assert.Equal("Alarm 1", PortablesPro.AppGlobalsModule.LoadStr("AlarmOne"))
            Assert.Equal("NoSuchId", PortablesPro.AppGlobalsModule.LoadStr("NoSuchId"))
        End Using
    End Sub
End Class
