' Stand-in for the framework's sidebar device item (DeviceControl) and the few AppGlobals members the service
' pages call. (The wizard framework itself is in Service/ServiceWizard.vb.)
Namespace Renriren.Controls
    ''' <summary>A device's item in the sidebar (interim): mute of the instrument's sounder.</summary>
    Public Class DeviceControl
        Inherits UserControl
        Public ReadOnly Property Device As Renriren.Device.Portable
        Public ReadOnly Property Muted As Boolean
        Public Sub New()
        End Sub
        Public Sub New(dev As Renriren.Device.Portable)
            Device = dev
        End Sub
        Public Sub HandleMute()
            _Muted = Not _Muted
            If Device?.Instrument IsNot Nothing Then Device.Instrument.SetAttributeValue("Muted", If(_Muted, 1, 0))
        End Sub
    End Class

    Partial Public Class AppGlobals
        Public Shared Function GetCRC(bytes As Byte()) As UShort
            Return Renriren.Device.AppGlobals.GetCRC(bytes)
        End Function
    End Class
End Namespace
