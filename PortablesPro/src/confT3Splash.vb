' Edits the device's second splash screen: an enable flag and two text lines. Init seeds the
' controls from the device's configuration, LoadConfig refills them from a given device, and
' ToDataStructure writes them back. Typing in either text box updates the matching line of the
' preview panel.
Partial Public Class confT3Splash
    Inherits Renriren.Controls.ConfigSection

    Private CustomBitmap As Bitmap = Nothing
    Private ScrollOffset As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    Private ReadOnly Property Harmony As Renriren.Device.Harmony
        Get
            ' CType raises InvalidCastException if the section's device is not a Harmony.
            Return CType(MyBase.Device, Renriren.Device.Harmony)
        End Get
    End Property

    Public Overrides Sub Init()
        MyBase.Init()
        chkEnabled.PartnerLabel = lblEnabled
        ' Any nonzero stored value shows as checked, so a stored 2 is saved back as 1.
        chkEnabled.InitValue(Harmony.HarmonyConfiguration.Splash2Enable <> 0, False)
        txtHeader.InitValue(Harmony.HarmonyConfiguration.Splash2Line1, Nothing)
        txtInfo.InitValue(Harmony.HarmonyConfiguration.Splash2Line2, Nothing)
    End Sub

    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)
        ' Copy config to check box controls
        Dim t4 As Renriren.Device.T4 = CType(dev, Renriren.Device.T4)

        ' Reads from the passed device, which must be a T4, rather than from the Harmony property.
        chkEnabled.Checked = (t4.HarmonyConfiguration.Splash2Enable <> 0)
        txtHeader.Text = t4.HarmonyConfiguration.Splash2Line1
        txtInfo.Text = t4.HarmonyConfiguration.Splash2Line2
    End Sub

    Public Overrides Sub ToDataStructure()
        ' Copy config from check box controls
        With Me.Harmony.HarmonyConfiguration

            .Splash2Enable = CShort(IIf(chkEnabled.Checked, 1, 0))
            .Splash2Line1 = txtHeader.Text
            .Splash2Line2 = txtInfo.Text

        End With
    End Sub

    Private Sub txtHeader_TextChanged(sender As Object, e As EventArgs) Handles txtHeader.TextChanged
        ' LoadConfig's Text assignments also land here when they change the text, so the preview
        ' follows loaded values.
        pnlScreen.Line1 = txtHeader.Text
    End Sub

    Private Sub txtInfo_TextChanged(sender As Object, e As EventArgs) Handles txtInfo.TextChanged
        pnlScreen.Line2 = txtInfo.Text
    End Sub
End Class
