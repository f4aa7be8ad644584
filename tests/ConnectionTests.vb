Imports ConfigurableConnection

' The library keeps Settings.XAML at a fixed path; under Mono it lands below the working folder.
<Collection("Connection file")>
Public Class ConnectionTests
    ''' <summary>
    ''' Both tests use this one file, and sharing a collection keeps them from running at the same
    ''' time. The create test deletes it first so that it starts with no file.
    ''' </summary>
    Private Const File As String = "C:\ProgramData\Renriren\Portables-Pro\Settings.XAML"

    ''' <summary>
    ''' With no file, Create writes the four default strings. The common one is checked in full and
    ''' the others by catalog name. After a Harmony save, a second Create must leave the file as it
    ''' is.
    ''' </summary>
    <Fact>
    Public Sub CreateMakesTheFourDefaultsAndLeavesAnExistingFileAlone()
        If IO.File.Exists(File) Then IO.File.Delete(File)
        Connection.CreateConnectionFile()
        Assert.Equal("Data Source='dbserver.example\Production';Initial Catalog='CommonServiceRepair';User ID='temp';Password='';", Connection.GetCommonString())
        Assert.Contains("Initial Catalog='XGardIQ'", Connection.GetXgardString())
        Assert.Contains("Initial Catalog='HarmonyData'", Connection.GetHarmonyString())
        Assert.Contains("Initial Catalog='EFACS_spoof LIVE'", Connection.GetEFACSString())

        Connection.SaveHarmonyString("lab", "Harmony2", "eng", "pw")
        Connection.CreateConnectionFile()
        ' A saved string comes back as Data Source, Initial Catalog, User ID and Password, each
        ' value in single quotes.
        Assert.Equal("Data Source='lab';Initial Catalog='Harmony2';User ID='eng';Password='pw';", Connection.GetHarmonyString())
    End Sub

    ''' <summary>
    ''' A single quote inside a value is doubled when saved, and an empty password gives
    ''' Password=''. ResetConnection then restores the default common and EFACS strings.
    ''' </summary>
    <Fact>
    Public Sub SaveDoublesQuotesAndResetRestoresTheDefaults()
        ' Create runs first so the saves have a file to change; an existing file is left as it is.
        Connection.CreateConnectionFile()
        Connection.SaveCommonString("srv", "db", "o'neil", "p'w")
        Connection.SaveXGardString("x", "xg", "u", "")
        Connection.SaveEFACSString("e", "ef", "u2", "s")
        Assert.Equal("Data Source='srv';Initial Catalog='db';User ID='o''neil';Password='p''w';", Connection.GetCommonString())
        Assert.Equal("Data Source='x';Initial Catalog='xg';User ID='u';Password='';", Connection.GetXgardString())
        Assert.Equal("Data Source='e';Initial Catalog='ef';User ID='u2';Password='s';", Connection.GetEFACSString())

        Connection.ResetConnection()
        Assert.Contains("Initial Catalog='CommonServiceRepair';User ID='temp'", Connection.GetCommonString())
        Assert.Contains("Data Source='dbserver.example\Production';Initial Catalog='EFACS_spoof LIVE'", Connection.GetEFACSString())
    End Sub
End Class
