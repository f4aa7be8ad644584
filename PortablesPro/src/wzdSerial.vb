Imports Renriren.Controls
''' <summary>
''' Sets an instrument's serial number: scan, enter the serial, write it and read it back. With no
''' instrument connected, a default T4 or Gas-Pro record is made first (swpHarmonyDeviceType) and
''' the serial is stored with it.
''' </summary>
Public Class wzdSerial : Inherits Renriren.Controls.ServiceWizard
    WithEvents ScanPage As New swpCommonScan(Me)
    WithEvents DeviceTypePage As New swpHarmonyDeviceType(Me)
    WithEvents SerialPage As New swpSerialNumber(Me)

    Public Sub New(ByVal pg As pgServicing)
        MyBase.New(pg)
    End Sub

    Public Overrides ReadOnly Property ProcessType() As Renriren.Controls.pgServicing.ProcessType
        Get
            Return Renriren.Controls.pgServicing.ProcessType.SetSerial
        End Get
    End Property

    Public Overrides ReadOnly Property WizardNameID() As String
        Get
            Return "ServiceWizard_SetSerial"
        End Get
    End Property

    Protected Overrides Function InitPage() As Boolean
        If Renriren.Device.Portable.ScanInstruments().Count = 0 Then Return SetPage(DeviceTypePage)
        Return SetPage(ScanPage)
    End Function

    Private Sub ScanPage_NextPage(ByVal sender As Object, ByVal e As EventArgs) Handles ScanPage.NextPage
        SetPage(SerialPage)
    End Sub

    Private Sub DeviceTypePage_NextPage(ByVal sender As Object, ByVal e As EventArgs) Handles DeviceTypePage.NextPage
        SetPage(SerialPage)
    End Sub

    Private Sub SerialPage_NextPage(ByVal sender As Object, ByVal e As EventArgs) Handles SerialPage.NextPage
        GoHome()
    End Sub
End Class
