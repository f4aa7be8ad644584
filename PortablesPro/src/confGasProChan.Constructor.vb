Partial Class confGasProChan
    Inherits Renriren.Controls.ConfigSection

    ''' <summary>
    ''' Created once per instance with the portable device type and Nothing for both other
    ''' arguments.
    ''' </summary>
    Private DBComms As New Renriren.Device.HarmonyDatabaseComms(Renriren.Device.DeviceType.Portable, Nothing, Nothing)
    Private bSuppressGasCombo As Boolean = False
    Public IsInit As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
