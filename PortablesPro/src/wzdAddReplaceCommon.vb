Public Partial Class wzdAddReplaceCommon
    Inherits Renriren.Controls.ServiceWizard

    Private WithEvents T4SensorPage As swpSelectT4Sensors
    Private WithEvents GasProSensorPage As swpSelectGasProSensors
    Private WithEvents GasProChannelPage As swpSelectGasProChannelPos
    Private WithEvents CertificationPage As swpFlamCertification
    Private WithEvents PerformWritePage As swpPerformAdd
    Private WithEvents AlarmLevelsPage As swpAlarmLevels
    ''' <summary>
    ''' A second instance of the same page type, so calibration selection keeps its own settings and
    ''' raises its own NextPage, handled by SelectOtherCalSensors_NextPage rather than
    ''' T4WhichSensorAddedPage_NextPage.
    ''' </summary>
    Private WithEvents T4CalibrateSensorsPage As swpSelectT4Sensors
    Private WithEvents GasProCalibrateSensorsPage As swpSelectGasProSensors
    Private WithEvents PerformCalWizard As wzdPerformCal

    ''' <summary>
    ''' Initialises a new instance of the wzdAddReplaceCommon class.
    ''' </summary>
    ''' <param name="pg"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pg As pgServicing)
        ' Entry from the servicing page. Both constructors build the same set of pages and must be
        ' kept in step.
        MyBase.New(CType(pg, Renriren.Controls.pgServicing))

        T4SensorPage = New swpSelectT4Sensors(Me)
        GasProSensorPage = New swpSelectGasProSensors(Me)
        GasProChannelPage = New swpSelectGasProChannelPos(Me)
        CertificationPage = New swpFlamCertification(Me)
        PerformWritePage = New swpPerformAdd(Me)
        AlarmLevelsPage = New swpAlarmLevels(Me)
        T4CalibrateSensorsPage = New swpSelectT4Sensors(Me)
        GasProCalibrateSensorsPage = New swpSelectGasProSensors(Me)
        PerformCalWizard = New wzdPerformCal(Me)
    End Sub

    ''' <summary>
    ''' Entry when nested in another wizard, which InitPage and SelectSensorForCalibration read as
    ''' ParentWizard.
    ''' </summary>
    Public Sub New(ByVal wzd As Renriren.Controls.ServiceWizard)
        MyBase.New(wzd)
        T4SensorPage = New swpSelectT4Sensors(Me)
        GasProSensorPage = New swpSelectGasProSensors(Me)
        GasProChannelPage = New swpSelectGasProChannelPos(Me)
        CertificationPage = New swpFlamCertification(Me)
        PerformWritePage = New swpPerformAdd(Me)
        AlarmLevelsPage = New swpAlarmLevels(Me)
        T4CalibrateSensorsPage = New swpSelectT4Sensors(Me)
        GasProCalibrateSensorsPage = New swpSelectGasProSensors(Me)
        PerformCalWizard = New wzdPerformCal(Me)
    End Sub

    ''' <summary>
    ''' Initialises the appropriate wizard page based on the type of device detected.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function InitPage() As Boolean
        ' Only GasPro and T4 devices get a page here. Any other type sets none.
        Select Case ActiveDevice.Type
            Case Renriren.Device.DeviceType.GasPro
                ' A board replacement skips both the clandestine licence check and the zero-learn
                ' confirmation.
                If ActiveDevice.IsClandestine And Not Me.ParentWizard.ProcessType = pgServicing.ProcessType.ReplaceBoard Then
                    ' Licences below F5420 cannot modify a clandestine device. Returning False
                    ' stops before any page is set.
                    If LicenseManager.Type < LicenseManager.LicenseType.F5420 Then
                        CrowconMessageBox(LoadStr("ClandestineInvalidScreen"))
                        Return False
                    End If
                    If CrowconMessageBox("Modifying a CO2 IR ppm sensor will invalidate the device's zero learn data. Do you want to continue?", _
                                            "Confirm", MessageBoxButtons.OKCancel) <> DialogResult.OK Then

                        ' If the user is not certain, cancel the transaction.
                        Return False
                    End If
                End If

                ' FullBump and Configuration change nothing, so the page keeps whatever
                ' SelectionType and InfoText it already holds.
                Select Case ParentWizard.ProcessType
                    Case pgServicing.ProcessType.AddSensor
                        GasProSensorPage.SelectionType = swpSelectGasProSensors.SelectType.AddSensor
                        GasProSensorPage.InfoText = LoadEStr("SelectFittedSensors")
                    Case pgServicing.ProcessType.ReplaceSensor
                        GasProSensorPage.SelectionType = swpSelectGasProSensors.SelectType.ReplaceSensor
                        GasProSensorPage.InfoText = LoadStr("SelectReplacedSensors")
                    Case pgServicing.ProcessType.ReplaceBoard, pgServicing.ProcessType.Home
                        GasProSensorPage.SelectionType = swpSelectGasProSensors.SelectType.ReplaceSensor
                        GasProSensorPage.InfoText = LoadStr("SelectReplacedSensors")
                        ' AllowNone lets the user pick no sensor, and
                        ' GasProWhichSensorAddedPage_NextPage then goes straight to calibration.
                        GasProSensorPage.AllowNone = True
                    Case pgServicing.ProcessType.FullBump

                    Case pgServicing.ProcessType.Configuration

                End Select

                SetPage(GasProSensorPage)
                ' Abort is only known once the page has been set, so it is checked after SetPage.
                If GasProSensorPage.Abort Then
                    CrowconMessageBox(LoadStr("AlreadyAllSensors"))
                End If

            Case Renriren.Device.DeviceType.T4
                Select Case ParentWizard.ProcessType
                    Case pgServicing.ProcessType.AddSensor
                        T4SensorPage.SelectionType = swpSelectT4Sensors.SelectType.AddSensor
                        T4SensorPage.InfoText = LoadEStr("SelectFittedSensors")
                    Case pgServicing.ProcessType.ReplaceSensor, pgServicing.ProcessType.ReplaceBoard, pgServicing.ProcessType.ReplaceSensorBoard
                        T4SensorPage.SelectionType = swpSelectT4Sensors.SelectType.ReplaceSensor
                        T4SensorPage.InfoText = LoadStr("SelectReplacedSensors")
                    Case pgServicing.ProcessType.Home, pgServicing.ProcessType.FullBump
                        ' Home and FullBump on a T4 need firmware 1V06 or later before the sensor
                        ' page is shown.
                        If Not CheckDeviceConfig() Then
                            ' Invalid config. A message has already been shown in CheckDeviceConfig().
                            Return False
                        End If
                        T4SensorPage.SelectionType = swpSelectT4Sensors.SelectType.ReplaceSensor
                        T4SensorPage.InfoText = LoadStr("SelectReplacedSensors")
                        T4SensorPage.AllowNone = True
                    ' Any other process type raises an exception instead of showing a page.
                    Case Else
                        ' Cannot happen.
                        Throw New Exception()
                End Select

                SetPage(T4SensorPage)
                If T4SensorPage.Abort Then
                    CrowconMessageBox(LoadStr("AlreadyAllSensors"))
                End If
        End Select

    End Function

    ''' <summary>
    ''' Check that the device can support new sensors being added.
    ''' </summary>
    Private Function CheckDeviceConfig() As Boolean
        Dim hrm As Renriren.Device.Harmony

        ' Only called from the T4 branch of InitPage, so ActiveDevice is a T4 here.
        hrm = CType(ActiveDevice, Renriren.Device.T4)

        ' The version is compared as a number, so 1V06 is 1.06. For example, 1.05 fails and 1.10
        ' passes.
        If hrm.HarmonyIdentification.SoftwareVersion < 1.06 Then
            CrowconMessageBox("Please update the firmware to 1V06 or greater before continuing.")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Go to the next page when determined whether user wants to select other sensors that are connected.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub T4WhichSensorAddedPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles T4SensorPage.NextPage
        ' No sensor chosen on an optional page skips the write and goes to calibration selection.
        If Me.T4SensorPage.AllowNone = True And Me.T4SensorPage.PageResult = False Then
            SelectSensorForCalibration()   'no sensor replaced
        Else
            SetPage(PerformWritePage)
        End If

    End Sub

    ''' <summary>
    ''' Go to the next page to select the channel to which the sensors have been connected.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GasProWhichSensorAddedPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles GasProSensorPage.NextPage
        ' Go straight to calibration if there is no new sensor to be added.
        If Me.GasProSensorPage.AllowNone = True And Me.GasProSensorPage.PageResult = False Then

            SelectSensorForCalibration()   'no sensor replaced
        Else
            ' Is there any new flammable sensor to fit?
            If GasProSensorPage.IncludeFlam Then
                ' Yes.
                SetPage(Me.CertificationPage)
            Else
                ' No.
                SetPage(Me.GasProChannelPage)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Go to the next page that will instruct the user how to add the sensors connected.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GasProChannelPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles GasProChannelPage.NextPage
        SetPage(Me.PerformWritePage)
    End Sub

    ''' <summary>
    ''' Go to the next page that will instruct the user how to add the sensors connected.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CertificationPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles CertificationPage.NextPage
        ' UL or ATEX certified ?
        If Me.CertificationPage.PageResult = True Then
            ' UL certified.
            PerformWritePage.FlamCertification = swpPerformAdd.CertificationType.UL
        Else
            'Atex certified
            PerformWritePage.FlamCertification = swpPerformAdd.CertificationType.Atex
        End If

        ' Continue with the usual.
        SetPage(Me.GasProChannelPage)
    End Sub

    ''' <summary>
    ''' A failed write returns to the scan page, skipping alarm levels and calibration.
    ''' </summary>
    Private Sub PerformWritePage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles PerformWritePage.NextPage
        If PerformWritePage.PageResult Then
            SetPage(AlarmLevelsPage)

        Else
            GoBackToScan()
        End If
    End Sub

    Private Sub AlarmLevelsPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlarmLevelsPage.NextPage
        ' Clandestine devices get a zero-learn reminder and the servicing page is sent home.
        If ActiveDevice.IsClandestine Then
            CrowconMessageBox("Process complete. Please ensure that the zero learn process is performed before calibrating the unit.")
            ServicePage.GoHome()
            Return
        End If

        SelectSensorForCalibration()

    End Sub

    Private Sub SelectSensorForCalibration()
        ' Option to select a sensor to calibrate
        Dim selectionType As swpSelectT4Sensors.SelectType = swpSelectT4Sensors.SelectType.AlsoSelectForCal
        ' Holds a resource key, resolved by LoadStr below.
        Dim infoText As String = "SelectSensorsCalibrate"

        'amendment for replacing a sensor so that the wizard does not skip the page'
        If Not Me.ParentWizard Is Nothing AndAlso (
            (Me.ParentWizard.ProcessType = pgServicing.ProcessType.ReplaceBoard) Or
            (Me.ParentWizard.ProcessType = pgServicing.ProcessType.FullBump)) Then
            selectionType = swpSelectT4Sensors.SelectType.AllFieldCal
            infoText = "AllSensorsCalibrate"
        End If

        Select Case ActiveDevice.Type
            Case Renriren.Device.DeviceType.GasPro
                ' The T4 enum value is converted to the GasPro enum by its underlying number, so
                ' AlsoSelectForCal and AllFieldCal must have the same values in both SelectType
                ' enums.
                GasProCalibrateSensorsPage.SelectionType = CType(selectionType, swpSelectGasProSensors.SelectType)
                GasProCalibrateSensorsPage.InfoText = LoadStr(infoText)
                SetPage(GasProCalibrateSensorsPage)
            Case Renriren.Device.DeviceType.T4
                T4CalibrateSensorsPage.SelectionType = selectionType
                T4CalibrateSensorsPage.InfoText = LoadStr(infoText)
                SetPage(T4CalibrateSensorsPage)
        End Select

    End Sub

    ''' <summary>
    ''' Both calibration-selection pages hand over to PerformCalWizard.
    ''' </summary>
    Private Sub SelectOtherCalSensors_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles T4CalibrateSensorsPage.NextPage, GasProCalibrateSensorsPage.NextPage
        PerformCalWizard.WizardInit()
    End Sub

End Class
