' Stand-in (interim, until the shell area's device model and scan are merged) for the channel data, sidebar and
' Harmony blocks the calibration page reads: channels built from an instrument's <Channel> elements.
Imports System.Xml.Linq
Namespace Renriren.Device
    Public Enum AlarmType
        Descending = 0
        Ascending = 1
        FallingEdge = 0
    End Enum
    Partial Public Class Portable
        Public ReadOnly Property Channels As New List(Of Channel)
        Public ReadOnly Property ChannelCount As Integer
            Get
                Return Channels.Count
            End Get
        End Property
        Public Property DBComms As New DatabaseComms
    End Class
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
        Public Property Xml As XElement
        Public Property Name As String
        Public Property DisplayName As String
        Public Property SensorID As Integer = 1
        Public Property Range As Single
        Public Property RequiredDP As Integer
        Public Property DisplayUnits As Integer
        Public Property Alarm1Type As AlarmType
        Public Property Alarm1Level As Single
        Public Property Alarm2Level As Single
        Public Property BumpTestLevel As Single
        Public Property SerialBumpLimit As Single = 20
        Public Property BumpLimit As Single = 20
        Public Property SerialBumpInterval As Short = 1
        Public Property BumpStabTime As Integer = 5
        Public Property CalDueDate As UInteger
        Public Property BumpDueDate As UInteger
        Public Property BumpDueDateTime As UInteger
        Public Sub ReadFromDevice()
            CalDueDate = Secs(Xml.@CalDue) : BumpDueDate = Secs(Xml.@BumpDue) : BumpDueDateTime = BumpDueDate
        End Sub
        Private Function Secs(s As String) As UInteger
            If s Is Nothing Then Return 0
            Return CUInt((Date.Parse(s) - #1/1/1970#).TotalSeconds)
        End Function
    End Class
    Partial Public Class HarmonyChannel
        Public Property Index As Integer
        Public Property Characterisation As New Characterisation
    End Class
    Public Class Characterisation
        Public Property IRLinearisation As New IRLin
    End Class
    Public Class IRLin
        Public Property LELCrossoverThreshold As Single
    End Class
    Public Class HarmonyOperationalC
        Public Property DualRangeUnits As String = ""
    End Class
    Partial Public Class GasPro
        Public Property HarmonyOperational As New HarmonyOperationalC
    End Class
    Public Class HarmonyIdent
        Public Property PCBVersion As Integer
    End Class
    Public Class HarmonyConf
        Public Property BumpTestIntermittentInterval As Integer = 1
    End Class
    Partial Public Class Harmony
        Public Property HarmonyIdentification As New HarmonyIdent
        Public Property HarmonyConfiguration As New HarmonyConf
        Public Function HarmonyChannelPhysical(i As Integer) As HarmonyChannel
            Return If(i < Channels.Count, CType(Channels(i), HarmonyChannel), Nothing)
        End Function
        Public Function SetProtect() As Boolean
            Return True
        End Function
    End Class
    Partial Public Class TetraBase
        Public Function TetraChannel(i As Integer) As TetraChannel
            Return Channels(i)
        End Function
    End Class
    Public Class DatabaseComms
        Public Function GetLatestSensorBumpTest(serial As String, gas As String, due As UInteger) As List(Of Object)
            Return New List(Of Object)
        End Function
    End Class
End Namespace
Namespace Renriren.Controls
    Public Class DeviceControl
        Public Property Muted As Boolean
        Public Sub HandleMute()
            Muted = Not Muted
        End Sub
    End Class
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
