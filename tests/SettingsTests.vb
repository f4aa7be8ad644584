Imports System.Reflection
Imports Renriren.Controls
Imports ConfigurableConnection

''' <summary>
''' Drives the real settings dialog by showing it and calling its private click handlers through
''' reflection, then checks what it loads into its controls, what OK refuses and what it saves. All
''' tests share the global settings object and the connection file, so values set or saved in one
''' test can carry into later ones; the collection attribute keeps these tests from running in
''' parallel with others in that collection. Each test opens a fresh dialog in a Using block so it
''' is disposed before the next starts.
''' </summary>
<Collection("Connection file")>
Public Class SettingsTests
    ''' <summary>
    ''' Invokes the named non-public instance handler with a Nothing sender and empty event args, as
    ''' a button press would; a misspelled handler name makes GetMethod return Nothing and the
    ''' Invoke call throw.
    ''' </summary>
    Private Shared Sub Click(dlg As Form, handler As String)
        dlg.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Shows the dialog rather than only constructing it, because the tests expect its controls to
    ''' be filled from the settings once it is shown.
    ''' </summary>
    Private Shared Function Opened() As PortablesPro.dlgSettings
        Dim dlg As New PortablesPro.dlgSettings
        dlg.Show()
        Return dlg
    End Function

    <Fact>
    Public Sub OpenLoadsTheSettingsIntoTheControls()
        Dim s = AppGlobals.AppSettings
        s.CompanyName = "Acme Gas" : s.CompanyAddress = "1 Road" & vbLf & "Town" : s.BaudRates = New List(Of String) From {"19200"} : s.MaxLogFiles = 70
        Using dlg = Opened()
            Assert.Equal("Acme Gas", dlg.txtCompany.Text)
            ' The expected text uses Environment.NewLine where the stored address has vbLf, so the
            ' line ending must be converted when the dialog loads.
            Assert.Equal("1 Road" & Environment.NewLine & "Town", dlg.txtAddress.Text)
            Assert.Equal({"19200"}, dlg.lstBaud.CheckedItems.Select(Function(i) i.Text).ToArray())
            Assert.Equal(70D, dlg.nudMaxLogs.Value)
            Assert.Contains("English", dlg.cmbLanguage.Items.Cast(Of String))
            ' OK is expected to start disabled straight after loading, before anything has been
            ' edited.
            Assert.False(dlg.btnOK.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OkRefusesNoComPortWithItsMessageOnTheScanningTab()
        Using dlg = Opened(), box As New BoxAnswerer
            ' An existing folder is used for output so that check passes and validation reaches
            ' the port check under test.
            dlg.txtOutput.Text = IO.Path.GetTempPath()
            dlg.chkAllCOM.Checked = False
            For Each i In dlg.lstCOMPorts.Items : i.Checked = False : Next
            Click(dlg, "btnOK_Click")
            ' Exactly one message is expected, so validation reports only the first failure and
            ' then stops.
            Assert.Equal({PortablesPro.AppGlobalsModule.LoadStr("NoCOMPorts")}, box.Texts.ToArray())
            Assert.Same(dlg.tpScan, dlg.tcSettings.SelectedTab)
        End Using
    End Sub

    <Fact>
    Public Sub OkRefusesAMissingLogoOnTheReportsTab()
        Using dlg = Opened(), box As New BoxAnswerer
            dlg.txtOutput.Text = IO.Path.GetTempPath()
            dlg.chkAllCOM.Checked = True
            dlg.txtLogo.Text = "/no/such/logo.png"
            Click(dlg, "btnOK_Click")
            Assert.Equal({PortablesPro.AppGlobalsModule.LoadStr("NoImageFile")}, box.Texts.ToArray())
            Assert.Same(dlg.tpReporting, dlg.tcSettings.SelectedTab)
        End Using
    End Sub

    <Fact>
    Public Sub OkSavesEverySettingForTheNextStart()
        Using dlg = Opened()
            dlg.txtOutput.Text = IO.Path.GetTempPath()
            dlg.chkAllCOM.Checked = True
            dlg.chkAutoFirst.Checked = True
            dlg.txtCompany.Text = "Saved Ltd"
            ' The first baud item is checked, and the test later expects "9600" among the saved
            ' rates, so it assumes that item is 9600.
            dlg.lstBaud.Items(0).Checked = True
            Click(dlg, "btnOK_Click")
        End Using
        ' A new Settings is read from the same file path, which proves the values were written to
        ' disk and not only held in memory.
        Dim reread As New Settings(AppGlobals.AppSettings.FilePath)
        Assert.Equal("Saved Ltd", reread.CompanyName)
        Assert.True(reread.AutoAcceptFirst)
        Assert.True(reread.ScanAllPorts)
        Assert.Contains("9600", reread.BaudRates)
        Assert.Equal(IO.Path.GetTempPath(), reread.AutoSaveLogsFolder)
    End Sub

    <Fact>
    Public Sub ConnectionSaveWritesThatConnectionAndResetReloadsTheDefaults()
        ' Resets first so a connection saved by an earlier test cannot affect the string checked
        ' below.
        Connection.ResetConnection()
        Using dlg = Opened()
            dlg.HarmonyServer.Text = "lab-server" : dlg.HarmonyDatabase.Text = "H2" : dlg.HarmonyUser.Text = "eng" : dlg.HarmonyPass.Text = "pw"
            Click(dlg, "HarmonyDataSaveButton_Click")
            Assert.Equal("Data Source='lab-server';Initial Catalog='H2';User ID='eng';Password='pw';", Connection.GetHarmonyString())
            Click(dlg, "ResetButton_Click")
            Assert.Equal("dbserver.example\Production", dlg.HarmonyServer.Text)
            Assert.Equal("HarmonyData", dlg.HarmonyDatabase.Text)
        End Using
    End Sub
End Class
