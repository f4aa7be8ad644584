' Wizard page that removes the sensors in the bays listed in the wizard's SensorRemoveIndices,
' running the device writes on a background worker. Init resets the progress bar, hides the next
' button, locks the home button and starts the worker. The worker clears each channel's sensor
' link and disables the bay, then clears the gas standard and resets alarms to standard. Any
' failed write ends the work early, leaving the result false. On completion the page records the
' outcome, and the button then either advances or reruns Init as a retry.
Imports System.ComponentModel
Imports Renriren.Device
Imports Renriren.Device.Harmony

Public Class swpPerformRemove
    Inherits Crowcon.Controls.ServiceWizardPage

    ''' <summary>
    ''' Set only when the worker completes; btnNext_Click reads it to choose between advancing and
    ''' retrying.
    ''' </summary>
    Public PageResult As Boolean

    Public Sub New(wzd As Crowcon.Controls.ServiceWizard)
        MyBase.New(wzd)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub Init()
        Dim removes As List(Of Integer) = Me.Wizard.Data.SensorRemoveIndices

        prgRemove.Value = 0
        prgRemove.Max = removes.Count
        prgRemove.Text = ""
        btnNext.Visible = False
        LockHomeButton(True)

        ' Runs again on each retry; the next button stays hidden until completion, so a second run
        ' cannot start while one is active.
        bgwRemove.RunWorkerAsync()
    End Sub

    Private Sub bgwRemove_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwRemove.DoWork
        ' Starts false so that every early Return below reports failure.
        e.Result = False
        Dim removes As List(Of Integer) = Me.Wizard.Data.SensorRemoveIndices
        For Each [rem] As Integer In removes


            Select Case ActiveDevice.Type
                Case DeviceType.HXG3, DeviceType.Tetra, DeviceType.T4, DeviceType.GasPro
                    ' Indices are 1-based, so removal index 1 addresses Bays(0).
                    Dim bay As HarmonyBay = ActiveDevice.Bays([rem] - 1)
                    For i As Integer = 1 To 2
                        If bay.Channel(i) IsNot Nothing Then
                            bay.Channel(i).Characterisation.SensorID = 0
                            bay.Channel(i).Bay = Nothing
                            ' Update the channel to the portable
                            If Not (bay.Channel(i).Characterisation.WriteToDevice(Nothing, Nothing)) Then
                                Return
                            End If
                        End If
                    Next
                    ' Reset the bay info
                    Dim wasPID As Boolean = (bay.SensorType = BAYTYPE.PID)
                    bay.SensorType = BAYTYPE.Disabled
                    bay.ChannelAID = 0
                    bay.ChannelBID = 0
                    If Not bay.WriteToDevice(Nothing, Nothing) Then
                        Return
                    End If

                    ' One step per bay, sent only after that bay's write succeeds.
                    bgwRemove.ReportProgress(0)

                    ' deal with PID
                    If (ActiveDevice.IsClandestine And wasPID) Then
                        If Not ActiveDevice.SetProcessState(FeatureType.Device, DeviceFeatureState.PIDDisabled) Then
                            Return
                        End If
                    End If
            End Select
        Next

        ' Reached even when no bay was processed, such as for an empty list or a device type not
        ' handled above.
        If Not ActiveDevice.SetProcessState(FeatureType.Service, DeviceServiceState.GasStandardClear) Then
            Return
        End If


        ' Set the unit to use standard factory defaults.
        If Not ActiveDevice.SetProcessState(FeatureType.Alarm, DeviceServiceState.AlarmClearToStandard) Then
            Return
        End If
        e.Result = True
    End Sub

    Private Sub bgwRemove_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwRemove.RunWorkerCompleted
        LockHomeButton(False)
        ' AndAlso skips reading Result when the worker threw, because Result raises an exception
        ' in that case.
        Dim ok As Boolean = e.Error Is Nothing AndAlso CBool(e.Result)
        If ok Then
            prgRemove.Text = LoadStr("Completed")
            btnNext.Text = LoadStr("Next")
            AddWizardEvent(True, "Write")
        Else
            prgRemove.Text = LoadStr("FailedConfiguringDevice")
            btnNext.Text = LoadStr("Retry")
            AddWizardEvent(False, "Write")
        End If
        PageResult = ok
        btnNext.Visible = True
        ' Fills the bar whatever number of steps was reported, including after a failure.
        prgRemove.Value = prgRemove.Max
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If PageResult Then
            OnNextPage()
        Else
            ' A retry starts again from the first listed index, including bays that were already
            ' cleared.
            Init()
        End If
    End Sub

    Private Sub bgwRemove_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bgwRemove.ProgressChanged
        prgRemove.Value += 1
    End Sub
End Class
