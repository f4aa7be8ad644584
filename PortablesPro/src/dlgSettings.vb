' Lets the user view and change the application settings in a tabbed dialog. The Load handler
' copies AppSettings into the controls, and btnOK_Click checks the input and writes it back.
' InitStrings runs first in Load to fill the theme and language lists, then Load refills the
' language list and uses the licence to show or hide the theme selector and two tab pages. Serial
' ports, baud rates and company report details make the same round trip, with multi-line text
' converted between stored line feeds and on-screen line breaks. Cancel closes without writing
' anything.
Imports Renriren.Controls

Partial Public Class dlgSettings
    Inherits Renriren.Controls.Dialog

    Private Sub dlgSettings_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Image = DarkImage(My.Resources.ic_settings_applications_black_18dp)

        ' Must run before any setting is applied, because it clears and refills cmbTheme and
        ' cmbLanguage; values set on those combos before this call would be wiped.
        InitStrings()

        InitLicensing(Me)

        'Clear down lists
        lstCOMPorts.Items.Clear()
        lstCOMPorts.Columns.Clear()
        lstBaud.Items.Clear()
        lstBaud.Columns.Clear()

        'Get a list of COM Ports
        Dim list As ListViewExItem

        ' Lists only the ports present right now. With none, the list stays empty and OK then
        ' refuses to save unless chkAllCOM is ticked.
        For Each PortName As String In My.Computer.Ports.SerialPortNames
            list = New ListViewExItem(lstCOMPorts, Nothing, Nothing)
            list.AddSubItem(PortName)
            lstCOMPorts.AddItem(list)
        Next

        'Get a list of possible baud rates
        Dim baudList As New List(Of Integer)

        'Add selection of baud rates (these are matched to the difference supported check sensors)
        baudList.Add(9600)
        baudList.Add(14400)
        baudList.Add(19200)
        baudList.Add(28800)
        baudList.Add(38400)

        'Add baud rates to screen
        Dim listB As ListViewExItem

        ' Each rate is shown as its decimal text, such as "19200", which is the form compared with
        ' BaudRates on load and written back to it on save.
        For Each Baud_iterator As Integer In baudList
            listB = New ListViewExItem(lstBaud, Nothing, Nothing)
            listB.AddSubItem(Baud_iterator.ToString())
            lstBaud.AddItem(listB)
        Next

        'Add languges available to combo box
        cmbLanguage.Items.Clear()

        ' Replaces the list that InitStrings built from the language folder files, so the entries
        ' offered come from Language.GetLanguages.
        For Each lang As String In Language.GetLanguages()
            cmbLanguage.Items.Add(lang)
        Next

        'Startup scanning
        chkScanOnStartup.Checked = AppSettings.ScanOnStartup

        'Stop scan when first detector found?
        chkStopScan.Checked = AppSettings.StopScanOnFirst

        'Last used output directory
        txtOutput.Text = AppSettings.AutoSaveLogsFolder

        'Multi-language support
        cmbLanguage.Text = AppSettings.Language

        'Automatically accept first instrument when multiple found
        chkAutoFirst.Checked = AppSettings.AutoAcceptFirst

        'Mute audible alarm when instrument detected.
        chkMuteOnDetect.Checked = AppSettings.MuteOnDetect

        'Disable transitions
        chkDisableTransitions.Checked = AppSettings.DisableTransitions

        'Scan all ports (not just those devices known to be supported)
        chkAllCOM.Checked = AppSettings.ScanAllPorts

        'Keep connection with sensor as much as possible
        chkKeepAlive.Checked = AppSettings.KeepAlive

        'Temperature in Celsius or Fahrenheit?
        radCelsius.Checked = Not AppSettings.TemperatureFahrenheit
        ' The two radios are set from one flag, so exactly one of them ends up checked.
        radFahrenheit.Checked = AppSettings.TemperatureFahrenheit

        'Max number of logs to maintain
        nudMaxLogs.Value = CType(AppSettings.MaxLogFiles, Decimal)

        'Display theme
        cmbTheme.SelectedIndex = If(AppSettings.DarkTheme, 1, 0)

        'Check for updates
        chkUpdate.Checked = AppSettings.CheckForUpdates

        'Company details
        txtCompany.Text = AppSettings.CompanyName
        txtAddress.Text = AppSettings.CompanyAddress
        txtPhone.Text = AppSettings.CompanyPhone
        txtEmail.Text = AppSettings.CompanyEmail
        txtWebsite.Text = AppSettings.CompanyWebsite
        txtLogo.Text = AppSettings.CompanyLogoPath
        txtConformity.Text = AppSettings.CompanyConformity
        txtSignature.Text = AppSettings.EngineerSignaturePath
        chkAutoExport.Checked = AppSettings.AutoExportPDF
        txtPDFFolder.Text = AppSettings.AutoExportPDFPath

        'Cynorel
        If AppLicenseManager.Company = LicenseManager.CompanyType.Cynorel Then
            ' These fields are read here and saved in btnOK_Click under the same licence test, so
            ' other licences never change the stored values.
            txtShipName.Text = AppSettings.CynorelShipName
            txtIMO.Text = AppSettings.CynorelIMO
            txtLocation.Text = AppSettings.CynorelLocation
        End If

        ' The settings hold line feeds only, while a multi-line TextBox needs CR+LF to break
        ' lines. For example, "Unit 1" LF "High St" shows on two lines here, and btnOK_Click turns
        ' CR+LF back into LF before storing.
        txtAddress.Text = txtAddress.Text.Replace(Convert.ToChar(10), Environment.NewLine)
        txtConformity.Text = txtConformity.Text.Replace(Convert.ToChar(10), Environment.NewLine)

        'Select checked com ports
        For i As Integer = 0 To lstCOMPorts.Items.Count - 1
            ' Saved ports that are no longer present have no row to check. Because save rebuilds
            ' COMPorts from checked rows only, those ports are dropped on the next OK.
            Dim item As ListViewExItem = lstCOMPorts.Items(i)
            If AppSettings.COMPorts.Contains(item.Text) Then
                item.Checked = True
            End If
        Next

        'Select baud rates
        For i As Integer = 0 To lstBaud.Items.Count - 1
            ' A listed rate starts checked only when BaudRates holds it, so saving without changes
            ' stores the saved rates that are listed.
            lstBaud.Items(i).Checked = AppSettings.BaudRates.Contains(lstBaud.Items(i).Text)
        Next

        'Don't show again
        chkDontShow.Checked = False

        ' Called after the rows and their checked states are set.
        lstBaud.Populate()
        lstCOMPorts.Populate()

        'Theme selection is hidden for FENMENIX_AG licences
        cmbTheme.Visible = AppLicenseManager.Company <> LicenseManager.CompanyType.FENMENIX_AG
        lblTheme.Visible = AppLicenseManager.Company <> LicenseManager.CompanyType.FENMENIX_AG

        ' The extra details tab is shown only for the one licence company whose fields are loaded
        ' above.
        tcSettings.SetPageVisible(tpCynorel, AppLicenseManager.Company = LicenseManager.CompanyType.Cynorel)

        'Local debug only
        tcSettings.SetPageVisible(tpConnections, False)

        ' The connections page is shown only for Engineer or Service licences where both Company
        ' and DefaultOEM are Renriren_Detection. For everyone else it stays hidden by the line
        ' above.
        If (LicenseManager.Company = LicenseManager.CompanyType.Renriren_Detection And LicenseManager.DefaultOEM = LicenseManager.CompanyType.Renriren_Detection And LicenseManager.Type = LicenseManager.LicenseType.Engineer) Or (LicenseManager.Company = LicenseManager.CompanyType.Renriren_Detection And LicenseManager.DefaultOEM = LicenseManager.CompanyType.Renriren_Detection And LicenseManager.Type = LicenseManager.LicenseType.Service) Then
            'Load connection strings for portables
            tcSettings.SetPageVisible(tpConnections, True)

            'Populate connection strings
            PopulateConnections()
        End If

    End Sub

    Private Sub PopulateConnections()
        ' A fixed folder that does not depend on Language.Folder or AppSettings.
        Dim LocalData As Object = "C:\ProgramData\Renriren\Portables-Pro"

        'Process settings XML file
        Dim xdoc As XElement = XDocument.Load(LocalData & "\Settings.XAML").Root

        ' Each value is read along Root/Connections/ConnectionStrings/<section>/<field>. When an
        ' element is absent, .Value on the empty sequence gives Nothing and the text box shows
        ' empty. XDocument.Load throws if the file is missing or is not well-formed XML.
        CommonServiceRepairServer.Text = xdoc.<Connections>.<ConnectionStrings>.<CommonServiceRepair>.<DataSource>.Value
        CommonServiceRepairDatabase.Text = xdoc.<Connections>.<ConnectionStrings>.<CommonServiceRepair>.<InitialCatalog>.Value
        CommonServiceRepairUser.Text = xdoc.<Connections>.<ConnectionStrings>.<CommonServiceRepair>.<UserID>.Value
        CommonServiceRepairPass.Text = xdoc.<Connections>.<ConnectionStrings>.<CommonServiceRepair>.<Password>.Value

        XGardServer.Text = xdoc.<Connections>.<ConnectionStrings>.<XGardIQ>.<DataSource>.Value
        XGardDatabase.Text = xdoc.<Connections>.<ConnectionStrings>.<XGardIQ>.<InitialCatalog>.Value
        XGardUser.Text = xdoc.<Connections>.<ConnectionStrings>.<XGardIQ>.<UserID>.Value
        XGardPass.Text = xdoc.<Connections>.<ConnectionStrings>.<XGardIQ>.<Password>.Value

        HarmonyServer.Text = xdoc.<Connections>.<ConnectionStrings>.<HarmonyData>.<DataSource>.Value
        HarmonyDatabase.Text = xdoc.<Connections>.<ConnectionStrings>.<HarmonyData>.<InitialCatalog>.Value
        HarmonyUser.Text = xdoc.<Connections>.<ConnectionStrings>.<HarmonyData>.<UserID>.Value
        HarmonyPass.Text = xdoc.<Connections>.<ConnectionStrings>.<HarmonyData>.<Password>.Value

        ' Same four fields as the sections above, read from the EFACS section.
        EFACSServerText.Text = xdoc.<Connections>.<ConnectionStrings>.<EFACS>.<DataSource>.Value
        EFACSDatabaseText.Text = xdoc.<Connections>.<ConnectionStrings>.<EFACS>.<InitialCatalog>.Value
        EFACSUserText.Text = xdoc.<Connections>.<ConnectionStrings>.<EFACS>.<UserID>.Value
        EFACSPassText.Text = xdoc.<Connections>.<ConnectionStrings>.<EFACS>.<Password>.Value
    End Sub

    ''' <summary>
    ''' Overrides the base dialog's InitStrings, which runs first. Load calls this before it applies
    ''' any setting.
    ''' </summary>
    Public Overrides Sub InitStrings()
        MyBase.InitStrings()

        'Populate theme options
        cmbTheme.Items.Clear()
        ' The order matters: index 0 is light and index 1 is dark, matching the mapping in Load
        ' and in btnOK_Click.
        cmbTheme.Items.Add(LoadStr("Light"))
        cmbTheme.Items.Add(LoadStr("Dark"))

        'Populate language options
        cmbLanguage.Items.Clear()
        Dim langpath As String = Language.Folder

        Dim di As New IO.DirectoryInfo(langpath)
        Dim fiArr As IO.FileInfo() = di.GetFiles("*.xml")
        Dim fri As IO.FileInfo
        For Each fri In fiArr
            ' Each file name loses ".xml", so "en.xml" becomes "en". Load clears this list again
            ' and refills it.
            cmbLanguage.Items.Add(fri.Name.Replace(".xml", ""))
        Next

    End Sub

    Private Sub btnOutput_Click(sender As System.Object, e As System.EventArgs) Handles btnOutput.Click
        ' Opens at the saved folder rather than at any unsaved path typed into txtOutput.
        dlgFolder.SelectedPath = AppSettings.AutoSaveLogsFolder

        If (dlgFolder.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            txtOutput.Text = dlgFolder.SelectedPath
        End If
    End Sub

    Private Sub chkAllCOM_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAllCOM.CheckedChanged
        ' Greys out the port list when every port is scanned. Checked rows keep their state and
        ' are still saved. Setting chkAllCOM in Load fires this only when the value actually
        ' changes.
        lstCOMPorts.Enabled = Not chkAllCOM.Checked
    End Sub

    ''' <summary>
    ''' Runs the checks in order: log folder, PDF folder (only with auto-export), ports (unless all
    ''' ports), baud rates, logo, then signature. The first failure shows a message, switches to the
    ''' tab holding the field, focuses it and returns before any setting is written.
    ''' </summary>
    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        'Check directory exists
        If Not System.IO.Directory.Exists(txtOutput.Text) Then
            CrowconMessageBox(Me, LoadStr("NoOutputFolder"), LoadStr("Information"), MessageBoxButtons.OK, My.Resources.ic_warning_amber_18dp, False, "")
            ' The tab indices 0, 1 and 3 must follow the page order, or the jump lands away from
            ' the field that failed.
            tcSettings.SelectedIndex = 0
            txtOutput.Focus()
            Return
        End If

        ' The PDF folder is checked only when auto-export is on, so a stale path is accepted while
        ' it is off.
        If chkAutoExport.Checked Then
            If Not System.IO.Directory.Exists(txtPDFFolder.Text) Then
                CrowconMessageBox(Me, LoadStr("NoOutputFolder"), LoadStr("Information"), MessageBoxButtons.OK, My.Resources.ic_warning_amber_18dp, False, "")

                tcSettings.SelectedIndex = 3
                txtPDFFolder.Focus()

                Return
            End If
        End If

        'Minimum COM port
        If chkAllCOM.Checked = False And lstCOMPorts.CheckedItems.Count = 0 Then
            ' When chkAllCOM is ticked, an empty port selection is allowed.
            CrowconMessageBox(Me, LoadStr("NoCOMPorts"), LoadStr("Information"), MessageBoxButtons.OK, My.Resources.ic_warning_amber_18dp, False, "")
            tcSettings.SelectedIndex = 1
            lstCOMPorts.Focus()
            Return
        End If

        ' Unlike ports, at least one baud rate is always required.
        If lstBaud.CheckedItems.Count = 0 Then
            CrowconMessageBox(Me, LoadStr("NoBaudRates"), LoadStr("Information"), MessageBoxButtons.OK, My.Resources.ic_warning_amber_18dp, False, "")
            tcSettings.SelectedIndex = 1
            lstBaud.Focus()
            Return
        End If

        'Check folder and image files exist
        If txtLogo.Text <> "" Then
            ' An empty logo path is accepted. Only a non-empty path that names no existing file is
            ' rejected.
            If Not System.IO.File.Exists(txtLogo.Text) Then
                CrowconMessageBox(Me, LoadStr("NoImageFile"), LoadStr("Information"), MessageBoxButtons.OK, My.Resources.ic_warning_amber_18dp, False, "")
                tcSettings.SelectedIndex = 3
                txtLogo.Focus()
                Return
            End If
        End If
        If txtSignature.Text <> "" Then
            If Not System.IO.File.Exists(txtSignature.Text) Then
                CrowconMessageBox(Me, LoadStr("NoImageFile"), LoadStr("Information"), MessageBoxButtons.OK, My.Resources.ic_warning_amber_18dp, False, "")
                tcSettings.SelectedIndex = 3
                txtSignature.Focus()
                Return
            End If
        End If

        'Save settings...
        'Save Settings
        AppSettings.ScanOnStartup = chkScanOnStartup.Checked
        AppSettings.AutoSaveLogsFolder = txtOutput.Text
        AppSettings.StopScanOnFirst = chkStopScan.Checked
        AppSettings.Language = Me.cmbLanguage.Text
        AppSettings.AutoAcceptFirst = chkAutoFirst.Checked
        AppSettings.MuteOnDetect = chkMuteOnDetect.Checked
        AppSettings.DisableTransitions = chkDisableTransitions.Checked
        AppSettings.ScanAllPorts = chkAllCOM.Checked
        AppSettings.KeepAlive = chkKeepAlive.Checked
        AppSettings.TemperatureFahrenheit = radFahrenheit.Checked
        ' Convert.ToInt32 rounds a fractional Decimal to the nearest integer, with ties going to
        ' even; for example, 2.5 becomes 2.
        AppSettings.MaxLogFiles = Convert.ToInt32(nudMaxLogs.Value)
        ' Any index other than 1, including -1 when nothing is selected, stores the light theme.
        AppSettings.DarkTheme = cmbTheme.SelectedIndex = 1

        ' Cleared first so the stored list equals exactly the checked rows, with no leftovers from
        ' earlier saves.
        AppSettings.COMPorts.Clear()
        For Each item As ListViewExItem In lstCOMPorts.CheckedItems
            AppSettings.COMPorts.Add(item.Text)
        Next

        AppSettings.BaudRates.Clear()
        For Each item As ListViewExItem In lstBaud.CheckedItems
            ' Rates are stored as the row text, so they stay strings such as "38400" and match the
            ' Contains test in Load.
            AppSettings.BaudRates.Add(item.Text)
        Next

        AppSettings.CompanyName = txtCompany.Text
        ' Reverses the conversion done in Load, so the stored address keeps bare line feeds.
        AppSettings.CompanyAddress = txtAddress.Text.Replace(Environment.NewLine, Convert.ToChar(10))
        AppSettings.CompanyPhone = txtPhone.Text
        AppSettings.CompanyEmail = txtEmail.Text
        AppSettings.CompanyWebsite = txtWebsite.Text
        AppSettings.CompanyLogoPath = txtLogo.Text
        AppSettings.CompanyConformity = txtConformity.Text.Replace(Environment.NewLine, Convert.ToChar(10))
        AppSettings.EngineerSignaturePath = txtSignature.Text
        AppSettings.AutoExportPDF = chkAutoExport.Checked
        AppSettings.AutoExportPDFPath = txtPDFFolder.Text
        AppSettings.CheckForUpdates = chkUpdate.Checked

        ' Only this licence company has the extra fields, so other licences leave the stored
        ' values untouched.
        If AppLicenseManager.Company = LicenseManager.CompanyType.Cynorel Then
            AppSettings.CynorelShipName = txtShipName.Text
            AppSettings.CynorelIMO = txtIMO.Text
            AppSettings.CynorelLocation = txtLocation.Text
        End If

        ' Called only after every AppSettings field above has been assigned.
        AppSettings.SaveSettings()

        ' chkDontShow starts unchecked on each load, so this reset happens only when the user
        ' ticks it during this visit.
        If chkDontShow.Checked Then
            AppSettings.ResetDontShow()
        End If

        'Set language if changed
        SetLanguage(AppSettings.Language)

        'Return to Login Screen
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without touching AppSettings, so every edit made in the dialog is discarded.
    ''' </summary>
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnLogo_Click(sender As Object, e As EventArgs) Handles btnLogo.Click
        ' dlgOpen is shared with btnSignature_Click, so the extension and filter are set again on
        ' each click.
        dlgOpen.DefaultExt = "jpg"
        dlgOpen.Filter = LoadStr("Filter_Images") & " (*.jpg, *.png, *.bmp)|*.jpg;*.png;*.bmp"

        ' Only a confirmed choice replaces the path. Cancelling the file dialog keeps the previous
        ' text.
        If (dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            txtLogo.Text = dlgOpen.FileName
        End If
    End Sub

    Private Sub btnSignature_Click(sender As Object, e As EventArgs) Handles btnSignature.Click
        dlgOpen.DefaultExt = "jpg"
        dlgOpen.Filter = LoadStr("Filter_Images") & " (*.jpg, *.png, *.bmp)|*.jpg;*.png;*.bmp"

        If (dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            txtSignature.Text = dlgOpen.FileName
        End If
    End Sub

End Class
