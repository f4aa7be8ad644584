' Hosts a device-specific sensor page inside the section panel, building it only on the first Init
' call.
Imports Renriren.Controls
Imports Renriren.Datalog
Imports Renriren.Datalog.DatalogData
Imports Renriren.Device

Public Class pgSensors
    Inherits Renriren.Controls.pgConfiguration
    Public Overrides ReadOnly Property HeaderID As String
        Get
            Return "Sensors"
        End Get
    End Property

    Public Overrides Sub Init()
        MyBase.Init()
        If First Then

            ' Picks the page class from the device type; the page gets the device before its own
            ' Init runs.
            Select Case Device.Type
                Case DeviceType.GasPro
                    ActiveConfigPage = New pgGasProSensors
                Case DeviceType.T3
                    ActiveConfigPage = New pgT3Sensors
                Case DeviceType.T4
                    ActiveConfigPage = New pgT4Sensors

            End Select

            InitStrings()

            ActiveConfigPage.SetDevice(Device)
            ActiveConfigPage.Init()

            pnlSections.Controls.Add(ActiveConfigPage)

            ' Starting at the panel size, the four-side anchor then keeps the page filling the
            ' panel as it resizes.
            ActiveConfigPage.Size = pnlSections.Size
            ActiveConfigPage.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top

            scrVertical.Control = ActiveConfigPage
            ' Later Init calls skip this setup, so no second page is added.
            First = False

        End If


    End Sub

End Class
