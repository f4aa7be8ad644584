' Reads a Harmony device's data on a background worker and moves a progress bar one step for each
' successful read, then offers Next or Retry. Init hides the button, resets the bar and locks the
' home button before it starts the worker. DoWork reads in a fixed order and leaves Result False
' at the first failed read. RunWorkerCompleted unlocks home, sets PageResult and shows the button,
' whose click either moves on or calls Init again.
Imports System.ComponentModel
Imports Renriren.Controls
Imports Renriren.Device

Public Class swpExtractConfig
    Public PageResult As Boolean
    ''' <summary>
    ''' Stays 0 unless a Harmony4 extraction reaches the battery state-of-health read.
    ''' </summary>
    Public BatteryAgeScaler As Single = 0
    Public LanguageName As String
    Public mbComms As DeviceDataObject

    Public Sub New(ByVal wzd As ServiceWizard)
        MyBase.New(wzd)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub Init()

        btnNext.Visible = False
        prgExtract.Value = 0
        ' The maximum is fixed, but the number of progress reports depends on the device's bay and
        ' channel counts; completion fills the bar to Max whatever the count.
        prgExtract.Max = 18
        prgExtract.Text = ""
        LockHomeButton(True)
        bgwExtract.RunWorkerAsync()

    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If PageResult = True Then
            OnNextPage()
        Else
            ' The button is only visible after the worker has completed, so restarting it here
            ' does not meet a busy worker.
            Init()
        End If
    End Sub

    Private Sub bgwExtract_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwExtract.DoWork

        e.Result = False

        ' If ActiveDevice is not a Harmony, DirectCast throws; the worker passes the exception to
        ' e.Error and the page shows failure.
        Dim harm As Harmony = DirectCast(ActiveDevice, Harmony)

        If harm.Identification.ReadFromDevice = True Then
            '1
            bgwExtract.ReportProgress(0)

            If harm.Configuration.ReadFromDevice = True Then
                '2
                bgwExtract.ReportProgress(0)

                ' Clandestine devices add one extra read and one extra progress step.
                If harm.IsClandestine = True Then
                    If harm.IRTempLearn.ReadFromDevice = False Then
                        Exit Sub '2a
                    Else
                        bgwExtract.ReportProgress(0)
                    End If
                End If

                For Each bay As HarmonyBay In harm.Bays
                    '3
                    If bay.ReadFromDevice = False Then
                        Exit Sub
                    Else
                        bgwExtract.ReportProgress(0)
                    End If
                Next

                For Each channel As HarmonyChannel In harm.Channels
                    '4
                    If channel.ReadFromDevice = False Then
                        Exit Sub
                    Else
                        bgwExtract.ReportProgress(0)

                        ' Each channel gives up to three steps, so 2 bays and 4 channels on a
                        ' non-clandestine device give 2 + 2 + 12 = 16 reports.
                        If channel.Characterisation.ReadFromDevice = False Then
                            Exit Sub
                        Else
                            bgwExtract.ReportProgress(0)

                            If channel.Characterisation.ReadCalibrationData = False Then
                                Exit Sub
                            Else
                                bgwExtract.ReportProgress(0)

                                If harm.Type = DeviceType.Harmony4 Then

                                    ' VB's And and Or evaluate both sides; the test passes for
                                    ' sensor 1026 at any version, or sensor 1004 from version 1.25
                                    ' up.
                                    If (harm.HarmonyIdentification.SoftwareVersion >= 1.25 And channel.SensorID = 1004) _
                                    Or channel.SensorID = 1026 Then
                                        If channel.ReadCrossCalIndex = False Then
                                            Exit Sub
                                        End If
                                    End If

                                End If
                            End If
                        End If
                    End If
                Next

                If ActiveDevice.Type = DeviceType.Harmony4 Then
                    BatteryAgeScaler = CSng(harm.GetProcessValue(FeatureType.BatterySoH))
                    ' A low reading only shows a notice; extraction continues.
                    If BatteryAgeScaler <= 50.0 Then
                        MessageBox.Show("The current battery has depreciated and should be replaced.", "Battery Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    If harm.HarmonyConfiguration.ReadSplashImages = False Then
                        Exit Sub
                    End If
                End If

                e.Result = True
            End If
        End If

    End Sub

    Private Sub bgwExtract_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwExtract.ProgressChanged
        ' The percentage passed is always 0, so each report just adds one step.
        prgExtract.Value += 1
    End Sub

    Private Sub bgwExtract_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwExtract.RunWorkerCompleted
        LockHomeButton(False)
        ' AndAlso matters because reading Result after the worker threw raises an exception.
        If e.Error Is Nothing AndAlso e.Result = True Then
            prgExtract.Text = LoadStr("Completed")
            btnNext.Text = LoadStr("Next")
        Else
            prgExtract.Text = LoadStr("ExtractDataFailed")
            btnNext.Text = LoadStr("Retry")
        End If

        PageResult = e.Error Is Nothing AndAlso CBool(e.Result)
        prgExtract.Value = prgExtract.Max
        btnNext.Visible = True
    End Sub

End Class
