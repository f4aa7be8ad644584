' Stand-in for the framework's device model (the simulated instruments): the base classes.
Namespace Renriren.Device
    Partial Public Class Device
        Public Property Type As DeviceType
        Public Property Serial As String = ""
        Public Property Version As String = ""
        Public Property IsVirtual As Boolean
    End Class

    Partial Public Class Portable
        Inherits Device
    End Class
End Namespace
