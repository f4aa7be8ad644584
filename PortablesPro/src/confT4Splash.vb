' Edits a device's second splash screen: an enable flag and two text lines. Init and LoadConfig
' fill the controls from a Harmony configuration, ToDataStructure writes them back, and each text
' edit is mirrored to the pnlScreen preview.
Partial Public Class confT4Splash
    Inherits Crowcon.Controls.ConfigSection
    Private CustomBitmap As Bitmap = Nothing
    Private ScrollOffset As Integer = 0

    ''' <summary>
    ''' CType throws InvalidCastException if the bound Device is not a Harmony, so every member that
    ''' uses this property needs a Harmony device.
    ''' </summary>
    Private ReadOnly Property Harmony As Crowcon.Device.Harmony
        Get
            Return CType(Device, Crowcon.Device.Harmony)
        End Get
    End Property

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        chkEnabled.PartnerLabel = lblEnabled
        ' Any nonzero Splash2Enable counts as enabled, so a stored 2 shows as checked.
        chkEnabled.InitValue(Harmony.HarmonyConfiguration.Splash2Enable <> 0, False)
        txtHeader.InitValue(Harmony.HarmonyConfiguration.Splash2Line1, Nothing)
        txtInfo.InitValue(Harmony.HarmonyConfiguration.Splash2Line2, Nothing)
    End Sub

    Public Overrides Sub LoadConfig(dev As Crowcon.Device.Device)
        ' Reads from the passed device rather than the bound one, and the cast fails unless it is
        ' a T4.
        Dim t4Device As Crowcon.Device.T4 = CType(dev, Crowcon.Device.T4)

        chkEnabled.Checked = t4Device.HarmonyConfiguration.Splash2Enable <> 0
        txtHeader.Text = t4Device.HarmonyConfiguration.Splash2Line1
        txtInfo.Text = t4Device.HarmonyConfiguration.Splash2Line2
    End Sub

    Public Overrides Sub ToDataStructure()
        With Harmony.HarmonyConfiguration
            ' Stores exactly 1 or 0, so a loaded 2 is saved back as 1.
            .Splash2Enable = CShort(If(chkEnabled.Checked, 1, 0))
            .Splash2Line1 = txtHeader.Text
            .Splash2Line2 = txtInfo.Text
        End With
    End Sub


    Private Sub txtHeader_TextChanged(sender As Object, e As EventArgs) Handles txtHeader.TextChanged
        ' Updates only the preview; the configuration changes only in ToDataStructure.
        pnlScreen.Line1 = txtHeader.Text
    End Sub

    Private Sub txtInfo_TextChanged(sender As Object, e As EventArgs) Handles txtInfo.TextChanged
        pnlScreen.Line2 = txtInfo.Text
    End Sub

End Class
