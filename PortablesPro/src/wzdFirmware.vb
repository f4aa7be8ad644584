''' <summary>
''' Routes firmware servicing by device type: once a device is scanned, a GasPro goes to the
''' main-board replacement wizard made in each constructor, and any other type continues through the
''' base firmware flow.
''' </summary>
Public Class wzdFirmware
    Inherits Renriren.Controls.wzdFirmware

    Private WithEvents ReplaceBoardWizard As wzdReplaceHarmonyMainBoard

    Public Sub New()
        MyBase.New()

        ReplaceBoardWizard = New wzdReplaceHarmonyMainBoard(Me)
        InitializeComponent()

    End Sub

    Public Sub New(ByVal pg As pgServicing)
        MyBase.New(pg)

        ReplaceBoardWizard = New wzdReplaceHarmonyMainBoard(Me)
        InitializeComponent()
    End Sub

    Protected Overrides Sub ScanPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs)
        If ActiveDevice.Type = Renriren.Device.DeviceType.GasPro Then
            ' A clandestine GasPro continues only under the GASCalClients licence type; otherwise
            ' a message is shown and the step stops here.
            If ActiveDevice.IsClandestine And LicenseManager.Type <> LicenseManager.LicenseType.GASCalClients Then
                CrowconMessageBox(LoadStr("ClandestineInvalidScreen"))
                Exit Sub
            End If
            ReplaceBoardWizard.WizardInit()
        Else
            MyBase.ScanPage_NextPage(sender, e)
        End If
    End Sub

End Class
