' Stand-in for the framework's sidebar device item (DeviceControl) and the few AppGlobals members the service
' pages call. (The wizard framework itself is in Service/ServiceWizard.vb.)
Namespace Renriren.Controls
    Partial Public Class AppGlobals
        Public Shared Function GetCRC(bytes As Byte()) As UShort
            Return Renriren.Device.AppGlobals.GetCRC(bytes)
        End Function
    End Class
End Namespace
