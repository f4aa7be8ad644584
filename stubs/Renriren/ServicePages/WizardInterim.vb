' Stand-in for the framework's service wizard (ServiceWizard, ServiceWizardPage, the shared Data, pgServicing):
' the few members the service pages call, until the service-wizards area's full version is merged.
Namespace Renriren.Controls
    Public Class pgServicing
        Inherits Page
        Public Enum ProcessType
            None
            Home
            FINISH
            FinalFunctionCheck = FINISH
            BumpTestOnly = FINISH
        End Enum
    End Class

    Public Class ServiceWizard
        Inherits UserControl

        Public Enum CalType
            ZERO = 0
            UserCal = 0
            Check = 0
            BumpTestOnly = 0
            FullCalibration = 0
            SPAN = 1
            IdealCal = 1
            SetHigh = 1
            CompleteResponseCurve = 1
            BumpTest = 1
        End Enum

        Public Enum CalResultType
            InProgress = -1
        End Enum

        Public Class AddSensorDetails
            Public Index As Integer
            Public Type As Renriren.Device.Harmony.BAYTYPE
            Public IncludeDefaults As Boolean
            Public GasChannel1 As Renriren.Device.GasDatabaseComms.GasItem
            Public GasChannel2 As Renriren.Device.GasDatabaseComms.GasItem
            Public ReadOnly Property GasChannel(c As Integer) As Renriren.Device.GasDatabaseComms.GasItem
                Get
                    Return If(c = 1, GasChannel1, If(c = 2, GasChannel2, Nothing))
                End Get
            End Property
        End Class

        Public Class CalSensorDetails
            Public Index As Integer
            Public SensorDetailsIndex As Integer
            Public IsDual As Boolean
            Public Type As CalType
            Public Level As Single
            Public CalNow As Boolean = True
            Public CalResult As Integer = CalResultType.InProgress
            Public ZeroResult As Integer
            Public ZeroADC As Single
            Public ADCThreshold As Single
            Public ZeroGas As Single
        End Class

        Public Class ServiceData
            Public SensorAdditions As New List(Of AddSensorDetails)
            Public SensorCals(4) As CalSensorDetails
            Public SensorRemoveIndices As New List(Of Integer)
            Public DataContainers(4) As CalDataContainer
            Public ReportInfo As Renriren.Device.UserDatabaseComms.ReportInfo
            Public Config As Renriren.Device.Portable
        End Class

        Public Property Data As New ServiceData
        Public Overridable ReadOnly Property ProcessType As pgServicing.ProcessType
            Get
                Return pgServicing.ProcessType.None
            End Get
        End Property
        Public ReadOnly Property Events As New List(Of String)
        Public Sub AddWizardEvent(success As Boolean, action As String)
            Events.Add(action & ":" & success)
        End Sub
    End Class

    Public Class ServiceWizardPage
        Inherits UserControl
        Public ReadOnly Property Wizard As ServiceWizard
        Public Property Abort As Boolean
        Public Event NextPage As EventHandler
        Public Sub New()
        End Sub
        Public Sub New(wzd As ServiceWizard)
            Wizard = wzd
        End Sub
        Public Overridable Sub InitStrings()
            AppGlobals.ActiveLanguage.Translate(Me)
        End Sub
        Public Sub LoadString()
            AppGlobals.ActiveLanguage.Translate(Me)
        End Sub
        Protected ReadOnly Property ActiveDevice As Renriren.Device.Portable
            Get
                Return AppGlobals.ActiveDevice
            End Get
        End Property
        Public Overridable Sub Deinit()
        End Sub
        Public Overridable Sub Init()
            Abort = False
            AppGlobals.ActiveLanguage.Translate(Me)
            AppGlobals.LicenseManager.Apply(Me)
        End Sub
        Protected Sub OnNextPage()
            RaiseEvent NextPage(Me, EventArgs.Empty)
        End Sub
        Protected Sub LockHomeButton(lock As Boolean)
        End Sub
        Public Sub AddWizardEvent(success As Boolean, action As String)
            Wizard.AddWizardEvent(success, action)
        End Sub
    End Class
End Namespace

Namespace Renriren.Controls
    ''' <summary>A device's item in the sidebar (interim): mute of the instrument's sounder.</summary>
    Public Class DeviceControl
        Inherits UserControl
        Public ReadOnly Property Device As Renriren.Device.Portable
        Public ReadOnly Property Muted As Boolean
        Public Sub New(dev As Renriren.Device.Portable)
            Device = dev
        End Sub
        Public Sub HandleMute()
            _Muted = Not _Muted
            If Device?.Instrument IsNot Nothing Then Device.Instrument.SetAttributeValue("Muted", If(_Muted, 1, 0))
        End Sub
    End Class

    Public Class SidebarPanel
        Inherits Panel
        Public Property ActiveControl As DeviceControl
    End Class

    Partial Public Class AppGlobals
        Public Shared ReadOnly Property Sidebar As New SidebarPanel
        Public Shared Function GetCRC(bytes As Byte()) As UShort
            Return Renriren.Device.AppGlobals.GetCRC(bytes)
        End Function
    End Class
End Namespace
