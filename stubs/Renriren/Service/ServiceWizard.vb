' Stand-in for the framework's servicing page and wizard base: pgServicing (the Service page that shows one
' wizard at a time), ServiceWizard (a chain of pages, nested wizards share the parent's Data) and
' ServiceWizardPage (one step of a wizard).
Namespace Renriren.Controls
    Public Class pgServicing
        Inherits Page

        ''' <summary>One value per tool; the spellings the home tiles, pgServicing and the wizards use for one
        ''' tool share it.</summary>
        Public Enum ProcessType
            None = 0
            Home = 1
            Item = 2
            Apply = 3
            Auto = 4
            NormalProcess = 5
            SetSerial = 6
            Firmware = 7
            Calibration = 8
            PerformCalibration = 8
            SensorSwap = 9
            ReplaceSensor = 9
            AddSensor = 10
            RemoveSensor = 11
            HarmonyMainboard = 12
            ReplaceHarmonyCPU = 12
            wzdReplaceMainBoard = 12
            ReplaceBoard = 12
            SensorBoard = 13
            ReplaceT4SensorBoard = 13
            ReplaceSensorBoard = 13
            GasProBatteryCal = 14
            ReplaceBattery = 14
            GasProBattery = 14
            GasProPumpCal = 15
            ServicePump = 15
            GasProPumpCalibration = 15
            FullBump = 16
            Configuration = 17
            FINISH = 18
            FinalFunctionCheck = 19
            BumpTestOnly = 20
            History = 21
        End Enum

        Private ReadOnly btnHome As New Button With {.Identifier = "HomePage", .Dock = DockStyle.Top, .Height = 32, .Name = "btnHome"}
        Private ReadOnly pnlContent As New System.Windows.Forms.Panel With {.Dock = DockStyle.Fill, .Name = "pnlContent"}

        Public Property HomePage As ServiceWizard
        ''' <summary>The top-level wizard on screen.</summary>
        Public ReadOnly Property CurrentWizard As ServiceWizard

        Public Sub New()
            Controls.Add(pnlContent)
            Controls.Add(btnHome)
            AddHandler btnHome.Click, Sub() GoHome()
        End Sub

        ''' <summary>Shows wizard w in place of the current one and starts it; Nothing keeps the current one.</summary>
        Public Function SetPage(w As ServiceWizard) As Boolean
            If w Is Nothing Then Return False
            If _CurrentWizard IsNot Nothing AndAlso _CurrentWizard IsNot w Then pnlContent.Controls.Remove(_CurrentWizard)
            _CurrentWizard = w
            w.Dock = DockStyle.Fill
            If Not pnlContent.Controls.Contains(w) Then pnlContent.Controls.Add(w)
            LockHomeButton(False)
            w.WizardInit()
            Return True
        End Function

        Public Sub GoHome()
            SetPage(HomePage)
        End Sub

        Public Sub LockHomeButton(lock As Boolean)
            If btnHome.InvokeRequired Then
                btnHome.Invoke(Sub() btnHome.Enabled = Not lock)
            Else
                btnHome.Enabled = Not lock
            End If
        End Sub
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
            Passed = 0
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

        ''' <summary>What a wizard chain shares: the instrument configuration and the sensors chosen on its pages.</summary>
        Public Class ServiceData
            Public SensorAdditions As New List(Of AddSensorDetails)
            Public SensorCals(4) As CalSensorDetails
            Public SensorRemoveIndices As New List(Of Integer)
            Public DataContainers(4) As CalDataContainer
            Public ReportInfo As Renriren.Device.UserDatabaseComms.ReportInfo
            Public Config As Renriren.Device.Portable
        End Class

        Private ReadOnly _Data As New ServiceData
        Private ReadOnly _ParentWizard As ServiceWizard
        Private ReadOnly _ServicePage As pgServicing
        Private ReadOnly History As New List(Of ServiceWizardPage)
        Private _CurrentPage As ServiceWizardPage

        Public Sub New()
        End Sub

        Public Sub New(pg As pgServicing)
            _ServicePage = pg
        End Sub

        Public Sub New(wzd As ServiceWizard)
            _ParentWizard = wzd
        End Sub

        Public ReadOnly Property ParentWizard As ServiceWizard
            Get
                Return _ParentWizard
            End Get
        End Property

        Public ReadOnly Property ServicePage As pgServicing
            Get
                Return If(_ParentWizard IsNot Nothing, _ParentWizard.ServicePage, _ServicePage)
            End Get
        End Property

        ''' <summary>Shared with the parent wizard.</summary>
        Public ReadOnly Property Data As ServiceData
            Get
                Return If(_ParentWizard IsNot Nothing, _ParentWizard.Data, _Data)
            End Get
        End Property

        ''' <summary>The top-level wizard of the chain: it holds the page on screen and the page history.</summary>
        Public ReadOnly Property RootWizard As ServiceWizard
            Get
                Return If(_ParentWizard IsNot Nothing, _ParentWizard.RootWizard, Me)
            End Get
        End Property

        Public Overridable ReadOnly Property WizardNameID As String
            Get
                Return ""
            End Get
        End Property

        Public Overridable ReadOnly Property ProcessType As pgServicing.ProcessType
            Get
                Return pgServicing.ProcessType.Home
            End Get
        End Property

        Protected Overridable Function InitPage() As Boolean
            Return True
        End Function

        ''' <summary>Starts this wizard at its first page.</summary>
        Public Sub WizardInit()
            Init()
            InitPage()
        End Sub

        Public Overridable Sub Init()
            AppGlobals.ActiveLanguage.Translate(Me)
        End Sub

        Public Sub InitLicensing()
            AppGlobals.LicenseManager.Apply(Me)
        End Sub

        ''' <summary>Shows a page of this wizard chain and starts it. A wizard no longer on screen (the user went
        ''' home) changes nothing.</summary>
        Public Function SetPage(page As ServiceWizardPage) As Boolean
            Dim root As ServiceWizard = RootWizard
            If page Is Nothing Then Return False
            If ServicePage IsNot Nothing AndAlso ServicePage.CurrentWizard IsNot root Then Return False
            If root._CurrentPage IsNot Nothing Then
                root._CurrentPage.Deinit()
                root.Controls.Remove(root._CurrentPage)
            End If
            root._CurrentPage = page
            page.Dock = DockStyle.Fill
            root.Controls.Add(page)
            page.BringToFront()
            root.History.Add(page)
            page.Init()
            Return True
        End Function

        Protected Sub GoBackToScan()
            Dim scan = RootWizard.History.LastOrDefault(Function(p) TypeOf p Is swpCommonScan)
            If scan IsNot Nothing Then SetPage(scan)
        End Sub

        Public Sub GoHome()
            If ServicePage IsNot Nothing Then ServicePage.GoHome()
        End Sub

        ''' <summary>Stores a service record for the active instrument in the data store, under the tool the user started.</summary>
        Public Sub AddWizardEvent(success As Boolean, action As String)
            ServiceRecords.Add(AppGlobals.ActiveDevice, RootWizard.WizardNameID, action, success)
        End Sub
    End Class

    Public Class ServiceWizardPage
        Inherits UserControl

        Private ReadOnly _Wizard As ServiceWizard
        Public Event NextPage As EventHandler
        Public Property Abort As Boolean

        Public Sub New()
        End Sub

        Public Sub New(wzd As ServiceWizard)
            _Wizard = wzd
        End Sub

        Public ReadOnly Property Wizard As ServiceWizard
            Get
                Return _Wizard
            End Get
        End Property

        Public Property ActiveDevice As Renriren.Device.Portable
            Get
                Return AppGlobals.ActiveDevice
            End Get
            Set(value As Renriren.Device.Portable)
                AppGlobals.ActiveDevice = value
            End Set
        End Property

        ''' <summary>Runs each time the page is shown.</summary>
        Public Overridable Sub Init()
            Abort = False
            InitStrings()
            AppGlobals.LicenseManager.Apply(Me)
        End Sub

        ''' <summary>Runs when the page is left.</summary>
        Public Overridable Sub Deinit()
        End Sub

        Public Overridable Sub InitStrings()
            LoadString()
        End Sub

        Public Sub LoadString()
            AppGlobals.ActiveLanguage.Translate(Me)
        End Sub

        Public Sub OnNextPage()
            If InvokeRequired Then
                Invoke(Sub() RaiseEvent NextPage(Me, EventArgs.Empty))
            Else
                RaiseEvent NextPage(Me, EventArgs.Empty)
            End If
        End Sub

        Public Sub LockHomeButton(lock As Boolean)
            If _Wizard IsNot Nothing AndAlso _Wizard.ServicePage IsNot Nothing Then _Wizard.ServicePage.LockHomeButton(lock)
        End Sub

        Public Sub AddWizardEvent(success As Boolean, action As String)
            If _Wizard IsNot Nothing Then _Wizard.AddWizardEvent(success, action)
        End Sub
    End Class
End Namespace
