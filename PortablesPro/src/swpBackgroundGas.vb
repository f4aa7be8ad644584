' A wizard page lets the user choose whether the device is zeroed on ambient air or on nitrogen,
' and stores that choice in PageResult before moving on. Init resets both option controls, fills
' their descriptions with the unit and gas levels, and hides the ambient option on clandestine
' devices. Each click handler sets PageResult (True for nitrogen, False for ambient) and advances
' the wizard.
Imports Renriren.Device

Public Class swpBackgroundGas
    Inherits Crowcon.Controls.ServiceWizardPage

    Public PageResult As Boolean = False

    Public Sub New(ByVal wzd As Crowcon.Controls.ServiceWizard)
        MyBase.New(wzd)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        srvAmbient.Init()
        srvNitrogen.Init()

    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        srvAmbient.Init()
        srvNitrogen.Init()

        Dim GasPro As GasPro = ActiveDevice
        Dim strNewAmbientGas As String = LoadStr("UnitPercentVol")
        Dim strNewZero As String = "0.00"
        Dim strNewGasLevel As String = "---"
        ' Takes the ambient level from the first thermal bay only; if there is no thermal bay, the
        ' ambient description shows "---".
        For Each Bay As HarmonyBay In GasPro.Bays
            If Bay.SensorType = Harmony.BAYTYPE.Thermal Then
                strNewGasLevel = Bay.Channel(1).AmbientGasLevel.ToString("N2")
                Exit For
            End If
        Next
        ' On these devices only the nitrogen option stays visible, so PageResult can only become
        ' True.
        If GasPro.IsClandestine Then
            lblCO2Zero.Text = "CO2 PPM has been selected. You must zero this sensor on Nitrogen."
            srvAmbient.Visible = False
        End If

        srvNitrogen.Description = srvNitrogen.Description.Replace("[LEVEL]", strNewZero).Replace("[UNIT]", strNewAmbientGas)
        srvAmbient.Description = srvAmbient.Description.Replace("[LEVEL]", strNewGasLevel).Replace("[UNIT]", strNewAmbientGas)

    End Sub

    Private Sub srvAmbient_Clicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles srvAmbient.Clicked
        PageResult = False
        OnNextPage()
    End Sub

    Private Sub srvNitrogen_Clicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles srvNitrogen.Clicked
        PageResult = True
        OnNextPage()
    End Sub

End Class
