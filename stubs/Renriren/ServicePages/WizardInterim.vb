' Stand-in for the AppGlobals member the service pages call beyond the shell's (the register checksum).
' (The wizard framework itself is in Service/ServiceWizard.vb.)
Namespace Renriren.Controls
    Partial Public Class AppGlobals
        Public Shared Function GetCRC(bytes As Byte()) As UShort
            Return Renriren.Device.AppGlobals.GetCRC(bytes)
        End Function
    End Class
End Namespace
