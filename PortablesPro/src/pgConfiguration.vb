' Hosts the device-specific configuration page inside the shared configuration screen. The first
' Init picks a page class by Device.Type, sets up strings and licensing, then inits the page and
' places it in pnlSections under the vertical scrollbar. Later Init calls reuse that page and
' re-initialise it only when ActiveDevice?.IsClandestine() is True; a Nothing device counts as
' False.
Imports Renriren.Device
Imports Renriren.Controls

Public Class pgConfiguration
    Inherits Renriren.Controls.pgConfiguration
    Public Overrides Sub Init()
        MyBase.Init()
        If (Not First) Then
            If (ActiveDevice?.IsClandestine()) Then 'No need to Re-initialize If the configuration page is selected
                ActiveConfigPage.Init()
                Exit Sub
            End If
        Else
            Select Case Device.Type
                Case DeviceType.GasPro
                    ActiveConfigPage = New pgGasProConfiguration()
                Case DeviceType.T4
                    ActiveConfigPage = New pgT4Configuration()
                Case DeviceType.T3
                    ActiveConfigPage = New pgT3Configuration()
            End Select

            Me.InitStrings()

            Me.InitLicensing()

            ActiveConfigPage.SetDevice(Device)
            ActiveConfigPage.Init()
            pnlSections.Controls.Add(ActiveConfigPage)
            ' Sizing to the panel before anchoring all four sides makes the page follow later
            ' panel resizes.
            ActiveConfigPage.Size = pnlSections.Size
            ActiveConfigPage.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            scrVertical.Control = ActiveConfigPage
            First = False
        End If
    End Sub

End Class
