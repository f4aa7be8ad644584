' Runs a battery service on a GasPro device as a chain of wizard pages: scan, choose a battery
' action, for Restore pick stored data, then carry out the action. Each page's NextPage event is
' handled here and picks the next page with SetPage. The chosen action, and for Restore the
' selected scaler, are copied onto BatteryActionPage before it is shown. That page must therefore
' never be reached without PageAction being set first.
Partial Public Class wzdGasProBattery
    Inherits Renriren.Controls.ServiceWizard

#Region "Enumerations"

    ''' <summary>
    ''' Values returned by BatteryOptionsPage.PageResult and held in BatteryActionPage.PageAction.
    ''' </summary>
    Public Enum BatteryAction
        Initialise
        Extract
        Restore
    End Enum

#End Region

#Region "Class Members - Wizard Pages"

    ''' <summary>
    ''' Each page receives this wizard as its owner when the field is created.
    ''' </summary>
    Private WithEvents ScanPage As New Renriren.Controls.swpCommonScan(Me)
    Private WithEvents BatteryOptionsPage As New swpBatteryOption(Me)
    Private WithEvents BatteryActionPage As New swpBatteryAction(Me)
    Private WithEvents SelectScalerPage As New swpBatterySelectScaler(Me)

#End Region

#Region "New"

    Public Sub New(ByVal pg As pgServicing)
        MyBase.New(pg)
        InitializeComponent()
    End Sub

#End Region

#Region "Properties"

    Public Overrides ReadOnly Property ProcessType As Renriren.Controls.pgServicing.ProcessType
        Get
            Return Renriren.Controls.pgServicing.ProcessType.GasProBattery
        End Get
    End Property

    Public Overrides ReadOnly Property WizardNameID As String
        Get
            Return "ServiceWizard_GasProBattery"
        End Get
    End Property

#End Region

#Region "Page Handling"

    Protected Overrides Function InitPage() As Boolean
        ' The scan only offers GasPro devices, but ScanPage_NextPage still checks the type.
        ScanPage.Filter = New Renriren.Device.DeviceType() {Renriren.Device.DeviceType.GasPro}
        Return SetPage(ScanPage)
    End Function

    Private Sub ScanPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScanPage.NextPage
        ' Because And evaluates both sides, the licence type is read even for ordinary devices.
        If ActiveDevice.IsClandestine() And Not (AppGlobalsModule.LicenseManager.Type = Renriren.Controls.LicenseManager.LicenseType.Clandestine) Then
            CrowconMessageBox(LoadStr("ClandestineInvalidScreen"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            Return
        End If
        If ActiveDevice.Type <> Renriren.Device.DeviceType.GasPro Then
            CrowconMessageBox(LoadStr("UnacceptableDeviceType"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            Return
        End If
        SetPage(BatteryOptionsPage)
    End Sub

    Private Sub BatteryOptionsPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles BatteryOptionsPage.NextPage
        ' Set before branching, though the Restore path overwrites it again in
        ' SelectScalerPage_NextPage.
        BatteryActionPage.PageAction = BatteryOptionsPage.PageResult
        ' Restore first chooses which stored battery data to load.
        If BatteryOptionsPage.PageResult = BatteryAction.Restore Then SetPage(SelectScalerPage) Else SetPage(BatteryActionPage)
    End Sub

    Private Sub SelectScalerPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectScalerPage.NextPage
        BatteryActionPage.PageAction = BatteryAction.Restore
        ' The scaler chosen on the previous page becomes the battery level to restore.
        BatteryActionPage.BatteryLevel = SelectScalerPage.Scaler
        SetPage(BatteryActionPage)
    End Sub

    Private Sub BatteryActionPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles BatteryActionPage.NextPage
        ' Initialise and Restore end by returning to the servicing home page; this handler does
        ' nothing for Extract.
        If BatteryActionPage.PageAction <> BatteryAction.Extract Then
            MyBase.ServicePage.GoHome()
        End If
    End Sub

#End Region

End Class
