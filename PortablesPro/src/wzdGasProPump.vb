' Runs a GasPro pump calibration wizard in two pages. The scan page, limited to GasPro devices,
' picks the device. Checks on that device decide whether the pump calibration page opens.
' Finishing that page returns to the service home page. The wizard reports itself as the GasPro
' pump calibration process.
Imports System.Runtime.InteropServices.Marshal

Imports Renriren.Device
Imports Renriren.Controls.LicenseManager

Public Partial Class wzdGasProPump
    Inherits Renriren.Controls.ServiceWizard

    Private WithEvents ScanPage As Renriren.Controls.swpCommonScan
    Private WithEvents PumpPage As swpPerformPumpCal

    ''' <summary>
    ''' Initialises a new instance of the wzdGasProPump class.
    ''' </summary>
    ''' <param name="pg"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pg As pgServicing)
        MyBase.New(pg)

        ScanPage = New Renriren.Controls.swpCommonScan(Me)
        PumpPage = New swpPerformPumpCal(Me)

        InitializeComponent()
    End Sub

    Public Overrides ReadOnly Property ProcessType() As Renriren.Controls.pgServicing.ProcessType
        Get
            Return pgServicing.ProcessType.GasProPumpCalibration
        End Get
    End Property

    Public Overrides ReadOnly Property WizardNameID() As String
        Get
            Return "ServiceWizard_GasProPump"
        End Get
    End Property

    Protected Overrides Function InitPage() As Boolean
        ' The scan offers only GasPro devices, but the next-page handler still checks the type
        ' before it casts.
        ScanPage.Filter = New DeviceType() {DeviceType.GasPro}
        Return SetPage(ScanPage)
    End Function

    ''' <summary>
    ''' Each failed check shows a message and exits without changing page. The checks run in order:
    ''' licence, then device type, then pump fitted. This order means the cast to GasPro happens
    ''' only after the type check has passed.
    ''' </summary>
    Private Sub ScanPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScanPage.NextPage
        ' Enough license to continue ?
        If ActiveDevice.IsClandestine And LicenseManager.Type < LicenseType.F5420 Then
            CrowconMessageBox(LoadStr("ClandestineInvalidScreen"))
            Exit Sub
        End If

        ' Valid device type ?
        If ActiveDevice.Type <> DeviceType.GasPro Then
            CrowconMessageBox(LoadStr("UnacceptableDeviceType"))
            Exit Sub
        End If

        ' Valid device ?
        If CType(ActiveDevice, GasPro).HarmonyConfiguration.Pumped = 0 Then
            ' No pump fitted.
            CrowconMessageBox(LoadStr("NoPumpFitted"))
            Exit Sub
        End If

        ' All check out. Continue.
        SetPage(PumpPage)
    End Sub

    Private Sub PumpPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpPage.NextPage
        ' Finishing the pump calibration ends the wizard by going to the service home page, not
        ' back to the scan page.
        ServicePage.GoHome()

    End Sub

End Class
