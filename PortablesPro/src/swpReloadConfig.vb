' Reloads a stored device configuration onto the connected instrument in a background worker, then
' lets the user go on or retry. Init resets the progress bar, fills the language table once, locks
' the home button and starts the worker. DoWork points the stored configuration at the connected
' device's comms and checks the board version on HAR_LIFE_V2. It then writes identification,
' configuration, the optional language, bays and per-channel data, followed by model-specific
' process values, and stops at the first failed step. ProgressChanged moves the bar, and
' RunWorkerCompleted sets PageResult, which btnNext uses to choose between the next page and
' another Init.
Imports Renriren.Controls

Imports Renriren.Device

Public Class swpReloadConfig
    Inherits Renriren.Controls.ServiceWizardPage

    ''' <summary>
    ''' Set only by RunWorkerCompleted: True makes btnNext advance, False makes it rerun Init.
    ''' </summary>
    Public PageResult As Boolean
    ''' <summary>
    ''' Not assigned within this class; DoWork writes it to process memory on HAR_LIFE devices.
    ''' </summary>
    Public BatteryAgeScaler As Single
    ''' <summary>
    ''' Set by DoWork when a fresh read of a HAR_LIFE_V2 board version differs from the stored one.
    ''' </summary>
    Private BoardVersionIssue As Boolean = False

    ''' <summary>
    ''' Maps the sixth character of the part number to a language name that matches the database
    ''' language names.
    ''' </summary>
    Private LanguageDictionary As New Dictionary(Of String, String)

    Public Sub New(ByVal wzd As ServiceWizard)
        MyBase.New(wzd)

        'This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub Init()
        btnNext.Visible = False

        ' The bar moves one step per ReportProgress call, and the completion handler fills it
        ' either way.
        prgReload.Value = 0
        prgReload.Max = 17


        prgReload.Text = ""

        ' Init runs again on each retry, so this guard stops Dictionary.Add from throwing on
        ' duplicate keys.
        If LanguageDictionary.Count = 0 Then
            LanguageDictionary.Add("A", "English")
            LanguageDictionary.Add("B", "American")
            LanguageDictionary.Add("C", "French")
            LanguageDictionary.Add("D", "Dutch")
            LanguageDictionary.Add("E", "German")
            LanguageDictionary.Add("F", "Polish")
            LanguageDictionary.Add("G", "Italian")
            LanguageDictionary.Add("H", "Spanish")
            LanguageDictionary.Add("I", "BrazilianPortuguese")
            LanguageDictionary.Add("J", "LatinUSSpanish")
        End If

        ' The home button stays locked until RunWorkerCompleted unlocks it.
        LockHomeButton(True)

        bgwReload.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Returns the ID of the database language whose name matches the part-number language, or 1
    ''' when none matches; with duplicate names the last match wins.
    ''' </summary>
    Private Function DetermineLanaguageID() As Int16
        Dim harm As Harmony = Wizard.Data.Config

        Dim Languages As List(Of LanguageInfo) = harm.GasDBComms.GetLanguages
        Dim LanguageString As String = GetLanguageString(harm)

        DetermineLanaguageID = 1

        For Each Language As LanguageInfo In Languages
            If Language.Name = LanguageString Then
                DetermineLanaguageID = Language.ID
            End If
        Next


    End Function


    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If PageResult Then
            OnNextPage()
        Else
            Init()
        End If
    End Sub

    Private Function GetLanguageString(harm As Harmony) As String
        ' Needs at least six characters; e.g. a part number whose sixth character is "C" gives
        ' "French", and an unmapped letter gives "English".
        Dim language = harm.HarmonyIdentification.PartNumber.Substring(5, 1)
        Dim result As String = Nothing
        If LanguageDictionary.TryGetValue(language, result) Then
            Return result
        Else
            Return "English"
        End If
    End Function

    Private Sub bgwReload_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwReload.DoWork
        ' Every Exit Sub leaves Result False, so only the full chain of successful writes reports
        ' success.
        e.Result = False

        Dim harm As Harmony = Wizard.Data.Config

        ' Copying the live device's comm settings makes the stored configuration's writes go to
        ' the connected device.
        harm.COMPort = ActiveDevice.COMPort
        harm.ModbusAddress = ActiveDevice.ModbusAddress
        harm.MBComms = ActiveDevice.MBComms
        harm.DBComms = ActiveDevice.DBComms

        If harm.Type = DeviceType.HAR_LIFE_V2 Then
            Dim dInitial As Harmony.IdentificationData = harm.HarmonyIdentification

            ' A separate object reads the device so the stored identification, and its board
            ' version, are not overwritten; a failed read aborts.
            Dim tempHar As New Harmony
            tempHar.COMPort = ActiveDevice.COMPort
            tempHar.ModbusAddress = ActiveDevice.ModbusAddress
            tempHar.MBComms = ActiveDevice.MBComms
            tempHar.DBComms = ActiveDevice.DBComms


            If tempHar.HarmonyIdentification.ReadFromDevice() Then

                Dim dLatest As Harmony.IdentificationData = tempHar.HarmonyIdentification
                If dInitial.BoardVersion <> dLatest.BoardVersion Then
                    BoardVersionIssue = True
                End If

            Else
                Exit Sub
            End If

        End If

        ' Identification and configuration are written before any language, bay or channel data.
        If harm.Identification.WriteToDevice(Nothing, Nothing) Then
            bgwReload.ReportProgress(0)
            If harm.Configuration.WriteToDevice(Nothing, Nothing) Then
                bgwReload.ReportProgress(0)

                ' The language is written only when the stored configuration flags a selected
                ' language.
                If harm.HarmonyConfiguration.SelectedLanguage Then

                    harm.Language = harm.GasDBComms.GetLanguage(DetermineLanaguageID())
                    If Not harm.Language.WriteToDevice(Nothing, Nothing) Then
                        Exit Sub
                    End If

                End If

                For Each Bay As HarmonyBay In harm.Bays
                    If Not Bay.WriteToDevice(Nothing, Nothing) Then Exit Sub
                    bgwReload.ReportProgress(0)
                Next

                For Each chan As HarmonyChannel In harm.Channels

                    If Not chan.WriteToDevice(Nothing, Nothing) Then Exit Sub

                    bgwReload.ReportProgress(0)

                    ' Due dates come from the channel's stored values and are applied after
                    ' characterisation and calibration data are written.
                    Dim BumpDateTime As Date = AppGlobals.CalcDate(chan.BumpDueDate)
                    Dim CalDateValue As Date = AppGlobals.CalcDate(chan.CalDueDate)

                    If Not chan.Characterisation.WriteToDevice(Nothing, Nothing) Then Exit Sub

                    bgwReload.ReportProgress(0)

                    If Not chan.Characterisation.WriteCalibrationData() Then Exit Sub
                    bgwReload.ReportProgress(0)

                    If Not harm.SetCalDueDate(chan.Index, CalDateValue) Then Exit Sub
                    If Not harm.SetBumpDueDate(chan.Index, BumpDateTime) Then Exit Sub

                    If harm.Type = DeviceType.HAR_LIFE Then
                        ' Cross-calibration data is written only for firmware 1.25 or later and
                        ' sensor IDs 1004 or 1026.
                        If harm.HarmonyIdentification.SoftwareVersion >= 1.25 And (chan.SensorID = 1004 Or chan.SensorID = 1026) Then
                            If Not chan.WriteCrossCal Then Exit Sub
                        End If
                        'RPO25 28/03/19 - Includes check to stop learn from remaining active on a restore
                        If ActiveDevice.IsClandestine Then
                            If Not harm.IRTempLearn.WriteToDevice(Nothing, Nothing) Then Exit Sub
                        End If
                    End If

                    ' Rereads the channel after all its writes so the in-memory channel reflects
                    ' the device.
                    If Not chan.ReadFromDevice Then Exit Sub

                Next

                If ActiveDevice.IsClandestine Then
                    If Not ActiveDevice.SetProcessState(FeatureType.SyncAO, 0) Then Exit Sub
                End If

                'RPO25 28/03/19
                'Set splash screen as an extra precaution
                If ActiveDevice.Type = DeviceType.HAR_LIFE Then
                    If Not harm.HarmonyConfiguration.SetSplash(1, harm.HarmonyConfiguration.Splash1Image) Then Exit Sub
                    If Not harm.HarmonyConfiguration.SetSplash(2, harm.HarmonyConfiguration.Splash2Image) Then Exit Sub

                    'RPO27 22/04/19 - Set battery age scaler in process memory
                    If Not harm.SetProcessValue(FeatureType.BatteryAgeScaler, BatteryAgeScaler) Then Exit Sub
                End If


                ' The stored configuration becomes ActiveDevice only after pausing sampling,
                ' setting D2045 and rereading ID data all succeed.
                If harm.SetProcessState(FeatureType.PauseSampling, 1) Then
                    If harm.SetProcessState(FeatureType.D2045, 1) Then
                        If harm.GetIDData() Then
                            ActiveDevice = harm
                            e.Result = True
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub bgwReload_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwReload.ProgressChanged
        ' Each report adds one step; the percentage passed is ignored.
        prgReload.Value += 1
    End Sub

    Private Sub bgwReload_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwReload.RunWorkerCompleted
        LockHomeButton(False)
        ' AndAlso keeps e.Result from being read when DoWork threw, because reading it then raises
        ' an exception.
        If e.Error Is Nothing AndAlso e.Result = True Then
            prgReload.Text() = LoadStr("Completed")
            btnNext.Text = LoadStr("Next")
            Me.PageResult = True

            ' The board-version warning appears only after a successful reload.
            If BoardVersionIssue Then
                CrowconMessageBox("Board version has changed." & Environment.NewLine & "Please exit this process and navigate to the sensor replacement section then select the appropriate sensors.", "Board Version Mismatch", MessageBoxButtons.OK, Nothing, False, "")
            End If
        Else
            prgReload.Text = LoadStr("FailedConfiguringDevice")
            btnNext.Text = LoadStr("Retry")
            Me.PageResult = False
        End If
        prgReload.Value = prgReload.Max
        btnNext.Visible = True
    End Sub
End Class
