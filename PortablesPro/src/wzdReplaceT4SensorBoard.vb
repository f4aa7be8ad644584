Imports Renriren.Device

Public Class wzdReplaceT4SensorBoard
    'Summary
    'When replacing the sensor board on a T4 we want to:
    '1. Remove the existing board
    '2. Replace with the new sensor board
    '3. Re-adopt the sensor
    '4. Configure the new sensor board 
    'The easiest way to do this is to put our existing CommonWizard
    'into an info page then re-use the sensor reconnection part of it
    'This also has the benefit of being able to support calibration on the
    'devices if they are calibratable with this REMA


    Private WithEvents ActionPage As New swpInfoPage(Me)
    Private WithEvents ScanPage As New Renriren.Controls.swpCommonScan(Me)
    Private WithEvents SensorActionWizard As New wzdAddReplaceCommon(Me)

    Public Overrides ReadOnly Property ProcessType As Renriren.Controls.pgServicing.ProcessType
        Get
            Return Renriren.Controls.pgServicing.ProcessType.ReplaceSensorBoard
        End Get
    End Property

    Sub New(ByVal pg As pgServicing)
        MyBase.New(pg)
        InitializeComponent()
    End Sub

    Public Overrides ReadOnly Property WizardNameID() As String
        Get
            Return "ServiceWizard_ReplaceSensorBoard"
        End Get
    End Property

    Protected Overrides Function InitPage() As Boolean
        'Start of with the action page
        ActionPage.InfoText = LoadStr("EnsureSensorBoardReplaced") & Environment.NewLine & _
                            LoadStr("ReferToServiceManual")
        ' SetPage's result is returned, so a failure to show the info page reaches the base
        ' wizard.
        Return SetPage(ActionPage)
    End Function

    Private Sub ActionPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActionPage.NextPage
        ' The filter is set before the scan page is shown, so only this board type is offered.
        ScanPage.Filter = {Renriren.Device.DeviceType.FlexorA4BoardType} 'We want a single Flexor sensor
        SetPage(ScanPage)
    End Sub

    Private Sub ScanPage_NextPage(sender As Object, e As EventArgs) Handles ScanPage.NextPage
        ' The shared add/replace wizard takes over from here to re-adopt and configure the sensor
        ' board found by the scan.
        SensorActionWizard.WizardInit()
    End Sub

End Class
