Imports Renriren.Controls
Imports LicenseType = Renriren.Controls.LicenseManager.LicenseType
Imports LicenseAction = Renriren.Controls.LicenseManager.LicenseAction

Public Class FrameworkBaseTests
    <Fact>
    Public Sub LicensingDisablesOrHidesWhatTheLicenceDoesNotCover()
        Assert.Equal(LicenseType.None, Renriren.Controls.AppGlobalsModule.AppLicenseManager.Type)
        Dim page As New Renriren.Controls.Page
        Dim write As New Renriren.Controls.Button With {.LicenseType = LicenseType.Professional, .LicenseAction = LicenseAction.Disable}
        Dim raw As New Renriren.Controls.Label With {.LicenseType = LicenseType.EVT_Raw, .LicenseAction = LicenseAction.Hide}
        Dim free As New Renriren.Controls.CheckBox With {.LicenseType = LicenseType.All, .LicenseAction = LicenseAction.Disable}
        Dim warnOnly As New Renriren.Controls.TextBox With {.LicenseType = LicenseType.Elite, .LicenseAction = LicenseAction.None}
        page.Controls.AddRange({write, raw, free, warnOnly})
        page.Show()
        page.Init()
        Assert.False(write.Enabled)
        Assert.False(raw.Visible)
        Assert.True(free.Enabled)
        Assert.True(warnOnly.Enabled And warnOnly.Visible)
    End Sub

    <Fact>
    Public Sub SetLanguageTranslatesTheOpenWindowFromTheLanguageFile()
        Using f As New Form
            Dim lbl As New Renriren.Controls.Label With {.Identifier = "AlarmOne", .Suffix = ":"}
            Dim untouched As New Renriren.Controls.Label With {.Text = "as designed"}
            f.Controls.AddRange({lbl, untouched})
            f.Show()
            PortablesPro.AppGlobalsModule.SetLanguage("English")
            Assert.Equal("Alarm 1:", lbl.Text)
            Assert.Equal("as designed", untouched.Text)
            Assert.Equal("Alarm 1", PortablesPro.AppGlobalsModule.LoadStr("AlarmOne"))
            Assert.Equal("NoSuchId", PortablesPro.AppGlobalsModule.LoadStr("NoSuchId"))
        End Using
    End Sub
End Class
