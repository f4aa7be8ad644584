' Defines three sensor service wizards for T4 and T4GasPro devices that all follow one pattern.
' InitPage sets an info page's text and the scan page's device filter, then shows the first page,
' and each page's NextPage event moves the wizard on to the next page. Adding and replacing both
' end by handing control to a shared wzdAddReplaceCommon sub-wizard once a device is scanned, and
' adding also refuses clandestine devices unless the licence is TorteZaSpecial. Removing branches
' on the scanned device's type to a T4 or GasPro sensor selection page, then to a write page, then
' to an optional calibration wizard, and goes back to the scan page if the write fails.
Imports Renriren.Controls
Imports PortablesPro.pgServicing
Imports RenrirenActionRecord
Imports Renriren.Device

Partial Public Class wzdReplaceSensor
    Inherits ServiceWizard
#Region "Service Wizard"
#Region "Define Pages"
    ''' <summary>
    ''' Each page is built with Me as its owner, so it is bound to this wizard instance; WithEvents
    ''' lets the Handles clauses below wire up its NextPage event.
    ''' </summary>
    Dim WithEvents ActionPage As New swpInfoPage(Me)
    Dim WithEvents ScanPage As New swpCommonScan(Me)
    ''' <summary>
    ''' The sub-wizard that carries on the add or replace work after the scan is started with
    ''' WizardInit rather than shown with SetPage.
    ''' </summary>
    Dim WithEvents SensorActionWizard As New wzdAddReplaceCommon(Me)
#End Region
#Region "Define Flow"
    ''' <summary>
    ''' Identifies this process to the servicing page; the add and remove wizards return their own
    ''' values.
    ''' </summary>
    Public Overrides ReadOnly Property ProcessType As pgServicing.ProcessType
        Get
            Return Renriren.Controls.pgServicing.ProcessType.ReplaceSensor
        End Get
    End Property
    Public Overrides ReadOnly Property WizardNameID() As String
        Get
            Return "ServiceWizard_ReplaceSensor"
        End Get
    End Property
    ''' <summary>
    ''' The info text and scan filter must be set before SetPage shows the first page, and SetPage's
    ''' result is returned as the start result.
    ''' </summary>
    Protected Overrides Function InitPage() As Boolean
        ActionPage.InfoText = LoadStr("EnsureSensorsFitted") & Environment.NewLine & LoadStr("ReferToServiceManual")
        ' Only these two device types are offered for scanning, matching the types the sensor
        ' pages handle.
        ScanPage.Filter = {Renriren.Device.DeviceType.T4, Renriren.Device.DeviceType.T4GasPro}
        Return SetPage(ActionPage)
    End Function
    Private Sub ActionPage_NextPage(sender As System.Object, e As System.EventArgs) Handles ActionPage.NextPage
        SetPage(ScanPage)
    End Sub
    Private Sub ScanPage_NextPage(sender As System.Object, e As System.EventArgs) Handles ScanPage.NextPage
        ' Once a device is scanned, control passes straight to the shared add/replace sub-wizard,
        ' with no licence check here.
        SensorActionWizard.WizardInit()
    End Sub
#End Region
#End Region
    Public Sub New(pg As pgServicing)
        MyBase.New(pg)
    End Sub
    Public Sub New(wzd As ServiceWizard)
        MyBase.New(wzd)
    End Sub
End Class

Partial Public Class wzdAddSensor
    Inherits ServiceWizard
#Region "Service Wizard"
#Region "Define Pages"
    ''' <summary>
    ''' These are the same pages as in wzdReplaceSensor; only the process type, the name key and the
    ''' licence check after scanning differ.
    ''' </summary>
    Dim WithEvents ActionPage As New swpInfoPage(Me)
    Dim WithEvents ScanPage As New swpCommonScan(Me)
    Dim WithEvents SensorActionWizard As New wzdAddReplaceCommon(Me)
#End Region
#Region "Define Flow"
    Public Overrides ReadOnly Property ProcessType As pgServicing.ProcessType
        Get
            Return Renriren.Controls.pgServicing.ProcessType.AddSensor
        End Get
    End Property
    Public Overrides ReadOnly Property WizardNameID() As String
        Get
            Return "ServiceWizard_AddSensor"
        End Get
    End Property
    Protected Overrides Function InitPage() As Boolean
        ActionPage.InfoText = LoadStr("EnsureSensorsFitted") & Environment.NewLine & LoadStr("ReferToServiceManual")
        ScanPage.Filter = {Renriren.Device.DeviceType.T4, Renriren.Device.DeviceType.T4GasPro}
        Return SetPage(ActionPage)
    End Function
    Private Sub ActionPage_NextPage(sender As System.Object, e As System.EventArgs) Handles ActionPage.NextPage
        SetPage(ScanPage)
    End Sub
    Private Sub ScanPage_NextPage(sender As System.Object, e As System.EventArgs) Handles ScanPage.NextPage
        'Clandestine gas sensors use a unique resistor and need special approval to breach.
        If ActiveDevice.IsClandestine And LicenseManager.Type <> LicenseManager.LicenseType.TorteZaSpecial Then
            CrowconMessageBox(LoadStr("ClandestineInvalidScreen"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
        Else
            SensorActionWizard.WizardInit()
        End If
    End Sub
#End Region
#End Region
    Public Sub New(pg As pgServicing)
        MyBase.New(pg)
    End Sub
    Public Sub New(wzd As ServiceWizard)
        MyBase.New(wzd)
    End Sub
End Class

Partial Public Class wzdRemoveSensor
    Inherits ServiceWizard
#Region "Define Pages"
    ''' <summary>
    ''' These pages form the remove path: info, scan, which-sensor selection, write, then optional
    ''' calibration selection for other sensors.
    ''' </summary>
    Dim WithEvents ActionPage As New swpInfoPage(Me)
    Dim WithEvents ScanPage As New swpCommonScan(Me)
    ''' <summary>
    ''' Separate T4 and GasPro instances of each selection page are kept, and ActiveDevice.Type
    ''' decides which one is shown, both for choosing removed sensors and later for choosing sensors
    ''' to calibrate.
    ''' </summary>
    Dim WithEvents T4WhichSensorRemovedPage As New swpSelectT4Sensors(Me)
    Dim WithEvents GasProWhichSensorRemovedPage As New swpSelectGasProSensors(Me)
    Dim WithEvents PerformWritePage As New swpPerformRemove(Me)
    Dim WithEvents T4SelectOtherCalSensors As New swpSelectT4Sensors(Me)
    Dim WithEvents GasProSelectOtherCalSensors As New swpSelectGasProSensors(Me)
    Dim WithEvents PerformCalWizard As New wzdPerformCal(Me)
#End Region
    Public Sub New(pg As pgServicing)
        ' InitializeComponent is called after the base constructor here, which the add and replace
        ' wizards do not do.
        MyBase.New(pg)
        InitializeComponent()
    End Sub
#Region "Define Flow"
    Public Overrides ReadOnly Property ProcessType As pgServicing.ProcessType
        Get
            Return Renriren.Controls.pgServicing.ProcessType.RemoveSensor
        End Get
    End Property
    Public Overrides ReadOnly Property WizardNameID() As String
        Get
            Return "ServiceWizard_RemoveSensor"
        End Get
    End Property
    Protected Overrides Function InitPage() As Boolean
        ' The start matches the other wizards, but the info text asks for the sensors to be
        ' removed already.
        ActionPage.InfoText = LoadStr("EnsureSensorsRemoved") & Environment.NewLine & LoadStr("ReferToServiceManual")
        ScanPage.Filter = {Renriren.Device.DeviceType.T4, Renriren.Device.DeviceType.T4GasPro}
        Return SetPage(ActionPage)
    End Function
    Private Sub ActionPage_NextPage(sender As System.Object, e As System.EventArgs) Handles ActionPage.NextPage
        SetPage(ScanPage)
    End Sub
    Private Sub ScanPage_NextPage(sender As System.Object, e As System.EventArgs) Handles ScanPage.NextPage
        ' T4 goes straight to its selection page. A clandestine GasPro needs both the
        ' TorteZaSpecial licence and an OK on the zero-learn warning; otherwise Exit Sub leaves
        ' the wizard on the scan page. Any other type shows the unacceptable-type message and also
        ' stays on the scan page.
        Select Case ActiveDevice.Type
            Case Renriren.Device.DeviceType.T4
                ' SelectionType is set every time this page is shown, because the same page class
                ' is reused in calibration mode later.
                T4WhichSensorRemovedPage.SelectionType = swpSelectT4Sensors.SelectType.RemoveSensor
                T4WhichSensorRemovedPage.InfoText = LoadStr("SelectRemovedSensors")
                SetPage(T4WhichSensorRemovedPage)
            Case Renriren.Device.DeviceType.T4GasPro
                'Clandestine gas sensors use a unique resistor and need special approval to breach.
                If ActiveDevice.IsClandestine Then
                    ' Only the TorteZaSpecial licence may change a clandestine GasPro. Every
                    ' other licence gets the refusal message and stays on the scan page.
                    If LicenseManager.Type <> LicenseManager.LicenseType.TorteZaSpecial Then
                        CrowconMessageBox(LoadStr("ClandestineInvalidScreen"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
                        Exit Sub
                    Else 'warn that the zero learn data will be lost.
                        ' Cancel, or closing the box, returns something other than OK, which also
                        ' aborts.
                        If CrowconMessageBox("Modifying a CO2 IR ppm sensor will invalidate the device's zero learn data. Do you want to continue?", "Confirm", MessageBoxButtons.OKCancel, Nothing, False, "") <> Windows.Forms.DialogResult.OK Then Exit Sub
                    End If
                End If
                GasProWhichSensorRemovedPage.SelectionType = swpSelectGasProSensors.SelectType.RemoveSensor
                GasProWhichSensorRemovedPage.InfoText = LoadStr("SelectRemovedSensors")
                SetPage(GasProWhichSensorRemovedPage)
            Case Else
                CrowconMessageBox(LoadStr("UnacceptableDeviceType"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
        End Select
    End Sub
    ''' <summary>
    ''' One handler serves both selection pages, because both lead to the same write page.
    ''' </summary>
    Private Sub T4WhichSensorRemovedPage_NextPage(sender As System.Object, e As System.EventArgs) Handles GasProWhichSensorRemovedPage.NextPage, T4WhichSensorRemovedPage.NextPage
        SetPage(PerformWritePage)
    End Sub
    Private Sub PerformWritePage_NextPage(sender As System.Object, e As System.EventArgs) Handles PerformWritePage.NextPage
        'Ask if the user wants to calibrate any other sensors.
        'Only ask if the remove operation succeeded.
        If PerformWritePage.PageResult Then
            Select Case ActiveDevice.Type
                Case Renriren.Device.DeviceType.T4
                    T4SelectOtherCalSensors.SelectionType = swpSelectT4Sensors.SelectType.AlsoSelectForCal
                    T4SelectOtherCalSensors.InfoText = LoadStr("SelectSensorsCalibrate")
                    SetPage(T4SelectOtherCalSensors)
                Case Renriren.Device.DeviceType.T4GasPro
                    GasProSelectOtherCalSensors.SelectionType = swpSelectGasProSensors.SelectType.AlsoSelectForCal
                    GasProSelectOtherCalSensors.InfoText = LoadStr("SelectSensorsCalibrate")
                    SetPage(GasProSelectOtherCalSensors)
            End Select
        Else
            SetPage(ScanPage)
        End If
    End Sub
    Private Sub SelectOtherCalSensors_NextPage(sender As System.Object, e As System.EventArgs) Handles GasProSelectOtherCalSensors.NextPage, T4SelectOtherCalSensors.NextPage
        ' ExecuteCalibration starts as False, so an unmatched device type ends at the servicing
        ' home page just like a False PageResult does.
        Dim ExecuteCalibration As Boolean = False
        Select Case ActiveDevice.Type
            Case Renriren.Device.DeviceType.T4
                ExecuteCalibration = T4SelectOtherCalSensors.PageResult
            Case Renriren.Device.DeviceType.T4GasPro
                ExecuteCalibration = GasProSelectOtherCalSensors.PageResult
        End Select
        If ExecuteCalibration Then
            ' The calibration sub-wizard takes over through WizardInit instead of a page being
            ' set.
            PerformCalWizard.WizardInit()
        Else
            ServicePage.GoHome()
        End If
    End Sub
#End Region
End Class
