' Stand-in for the framework's device model. No serial port is opened: each device object is a
' simulated instrument whose state is the <Instrument> element read from the instruments file
' (Simulator.vb). Reads copy from that element, writes change it for the run.
Imports System.Xml.Linq

Namespace Renriren.Device
    ''' <summary>Base of everything that talks to an instrument.</summary>
    Partial Public Class CommsObject
        Public Property Type As DeviceType
        Public Property Serial As String = ""
        Public Property Version As String = ""
        ''' <summary>The simulated instrument's state (Nothing for a virtual device: a stored configuration).</summary>
        Public Property Instrument As XElement
        Public Property DBComms As UserDatabaseComms = New UserDatabaseComms
    End Class

    Partial Public Class Device
        Inherits CommsObject
        ''' <summary>The Harmony platform as seen through the class Device (files that import both Renriren and
        ''' Renriren.Device write Device.Harmony); the top-level Harmony derives from it.</summary>
        Partial Public Class Harmony
            Inherits Portable
        End Class
    End Class

    Partial Public Class Portable
        Inherits Device
        Public ReadOnly Property IsVirtual As Boolean
            Get
                Return Instrument Is Nothing
            End Get
        End Property
    End Class

    ''' <summary>The Harmony platform (T4 and Gas-Pro).</summary>
    Partial Public Class Harmony
        Inherits Device.Harmony
        ''' <summary>The channel at physical position idx (0-based), Nothing past the last.</summary>
        Public Function HarmonyChannelPhysical(idx As Integer) As HarmonyChannel
            Return If(idx < Channels.Count, TryCast(Channels(idx), HarmonyChannel), Nothing)
        End Function

        ''' <summary>Unlocks the instrument for processes (refused by an instrument that does not answer).</summary>
        Public Function SetProtect() As Boolean
            Return AreYouThere()
        End Function
    End Class

    Partial Public Class T4
        Inherits Harmony
    End Class

    Partial Public Class GasPro
        Inherits Harmony
    End Class

    ''' <summary>The Tetra platform (T3).</summary>
    Partial Public Class TetraBase
        Inherits Portable
        Public Function TetraChannel(idx As Integer) As TetraChannel
            Return CType(Channels(idx), TetraChannel)
        End Function

        ''' <summary>The instrument's clock (as GetDateTime).</summary>
        Public ReadOnly Property DeviceTime As Date
            Get
                Return GetDateTime()
            End Get
        End Property
    End Class

    Partial Public Class T3
        Inherits TetraBase
    End Class

    Partial Public Class Channel
    End Class

    Partial Public Class HarmonyChannel
        Inherits Channel
    End Class

    Partial Public Class TetraChannel
        Inherits Channel
    End Class

    Partial Public Class HarmonyBay
    End Class
End Namespace
