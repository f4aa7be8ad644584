' Stand-in (interim, until the shell area's device model and scan are merged) for the channel data, sidebar and
' Harmony blocks the calibration page reads: channels built from an instrument's <Channel> elements.
Imports System.Xml.Linq
Namespace Renriren.Device
    Public Enum AlarmType
        Descending = 0
        Ascending = 1
        FallingEdge = 0
    End Enum
    Partial Public Class Device
        Public Function GasName(i As Integer) As String
            Return CType(Me, Portable).Channels(i - 1).Name
        End Function
        Public Function Unit(i As Integer) As String
            Return "Unit" & CInt(CType(Me, Portable).Channels(i - 1).DisplayUnits)
        End Function
        Public Function Range(i As Integer) As Single
            Return CType(Me, Portable).Channels(i - 1).Range
        End Function
    End Class
    Partial Public Class Channel
        Public Property SerialBumpLimit As Single = 20
        Public Property BumpLimit As Single = 20
        Public Property SerialBumpInterval As Short = 1
        Public Property BumpDueDate As UInteger
        Public Property BumpDueDateTime As UInteger
    End Class
    Partial Public Class Device
        Partial Public Class Harmony
            Partial Public Class ConfigurationData
                Public Property BumpTestIntermittentInterval As Integer = 1
            End Class
        End Class
    End Class
    Partial Public Class Harmony
        Public Function SetProtect() As Boolean
            Return True
        End Function
    End Class
    Partial Public Class DatabaseComms
        Public Function GetLatestSensorBumpTest(serial As String, gas As String, due As UInteger) As List(Of Object)
            Return New List(Of Object)
        End Function
    End Class
End Namespace
Namespace Renriren.Controls
    Public Class SidebarC
        Public Property ActiveControl As New DeviceControl
    End Class
    Public Module SidebarHolder
    End Module
End Namespace
Namespace Renriren.Controls
    Partial Public Class AppGlobals
        Public Shared Property Sidebar As New SidebarC
    End Class
End Namespace
