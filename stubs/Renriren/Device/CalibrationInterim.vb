' Stand-in (interim, until the areas that own them are merged) for the device members the calibration page
' reads beyond the shell's model: Harmony blocks, the physical channel order, the sidebar item and its mute.
Imports System.Xml.Linq
Namespace Renriren.Device
    Public Enum AlarmType
        Descending = 0
        FallingEdge = 0
        Ascending = 1
        RisingEdge = 1
    End Enum

    Partial Public Class CommsObject
        Public Property DBComms As UserDatabaseComms = New UserDatabaseComms
    End Class

    Partial Public Class Harmony
        ''' <summary>The channel at physical position idx (0-based), Nothing past the last.</summary>
        Public Function HarmonyChannelPhysical(idx As Integer) As HarmonyChannel
            Return If(idx < Channels.Count, TryCast(Channels(idx), HarmonyChannel), Nothing)
        End Function

        ''' <summary>Unlocks the instrument for processes (refused by an instrument that does not answer).</summary>
        Public Function SetProtect() As Boolean
            Return AreYouThere()
        End Function
    End Class

    Partial Public Class TetraBase
        Public Function TetraChannel(idx As Integer) As TetraChannel
            Return CType(Channels(idx), TetraChannel)
        End Function
    End Class
End Namespace

Namespace Renriren.Controls
    ''' <summary>A device's sidebar item: mutes and unmutes its instrument.</summary>
    Public Class DeviceControl
        Public ReadOnly Property Device As Renriren.Device.Portable
        Public Sub New(dev As Renriren.Device.Portable)
            Device = dev
        End Sub
        Public ReadOnly Property Muted As Boolean
            Get
                Return Device IsNot Nothing AndAlso Device.IsMuted
            End Get
        End Property
        Public Sub HandleMute()
            If Muted Then Device.Instrument.SetAttributeValue("Muted", Nothing) Else Device?.Mute()
        End Sub
    End Class

    Public Class SidebarPanel
        Private ReadOnly Items As New Dictionary(Of Renriren.Device.Portable, DeviceControl)
        ''' <summary>The active device's item.</summary>
        Public ReadOnly Property ActiveControl As DeviceControl
            Get
                Dim d = AppGlobals.ActiveDevice
                If d Is Nothing Then Return New DeviceControl(Nothing)
                If Not Items.ContainsKey(d) Then Items(d) = New DeviceControl(d)
                Return Items(d)
            End Get
        End Property
    End Class

    Partial Public Class AppGlobals
        Public Shared ReadOnly Property Sidebar As New SidebarPanel
    End Class
End Namespace
