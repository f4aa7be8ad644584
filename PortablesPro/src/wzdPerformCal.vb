' Takes a portable gas detector through calibration as a chain of wizard pages, where each page's
' NextPage handler picks the next page from the active device type and the sensor calibration
' data. A run without a parent wizard goes through scan, sensor selection, an optional CO2
' background-gas step, zero, gas selection and calibration, then due dates and a report. A run
' with a parent wizard starts at the zero page. Pages are created once per wizard and some are
' reused with a different Mode, so handlers set Mode before showing them. For T4 and GasPro, the
' step after calibration waits until a background worker has written a process state to the
' device.
Imports Renriren.Device
Imports Renriren.Controls

Public Class wzdPerformCal
    Inherits ServiceWizard

    Private WithEvents ScanPage As New swpCommonScan(Me)

    Private WithEvents T4WhichSensorPage As New swpSelectT4Sensors(Me)
    Private WithEvents GasProWhichSensorPage As New swpSelectGasProSensors(Me)
    Private WithEvents TetraWhichSensorPage As New swpSelectTetraSensors(Me)

    ''' <summary>
    ''' The PageResult of this page decides whether HarmonyZeroPage forces a CO2 true zero.
    ''' </summary>
    Private WithEvents CO2ZeroPage As New swpBackgroundGas(Me)
    Private WithEvents HarmonyZeroPage As New swpPerformZeroCalHarmony(Me)
    Private WithEvents TetraZeroPage As New swpPerformZeroCalTetra(Me)

    ''' <summary>
    ''' These are separate instances from the which-sensor pages, so each keeps its own
    ''' SelectionType. GasProWhichGasPage is shown again when a calibrated sensor reports CalResult
    ''' -1.
    ''' </summary>
    Private WithEvents GasProWhichGasPage As New swpSelectGasProSensors(Me)
    Private WithEvents TetraWhichGasPage As New swpSelectTetraSensors(Me)

    ''' <summary>
    ''' CalPage and HighRangeCalPage share their type with HarmonyZeroPage and differ only by the
    ''' Mode set before they are shown.
    ''' </summary>
    Private WithEvents CalPage As New swpPerformZeroCalHarmony(Me)
    Private WithEvents HighRangeCalPage As New swpPerformZeroCalHarmony(Me)
    Private WithEvents TetraCalPage As New swpPerformZeroCalTetra(Me)

    Private WithEvents CalDuePage As New swpCalDueDates(Me)
    Private WithEvents TetraCalDuePage As New swpCalDueDatesTetra(Me)

    Private WithEvents ReportPage As New swpReportPage(Me)

    Public Sub New(ByVal pg As pgServicing)
        MyBase.New(pg)

        ' called from parent page
        InitializeComponent()
    End Sub

    Public Sub New(ByVal wzd As ServiceWizard)
        MyBase.New(wzd)

        ' called from parent page
        InitializeComponent()
    End Sub

    Public Overrides ReadOnly Property ProcessType() As pgServicing.ProcessType
        Get
            ProcessType = pgServicing.ProcessType.PerformCalibration
        End Get
    End Property

    Public Overrides ReadOnly Property WizardNameID() As String
        Get
            WizardNameID = "ServiceWizard_PerformCal"
        End Get
    End Property

    Protected Overrides Function InitPage() As Boolean
        ' With a parent wizard, scanning and sensor selection are skipped. Tetra devices go to the
        ' Tetra zero page and every other type goes to the Harmony zero page, and SetPage's result
        ' is returned.
        If ParentWizard IsNot Nothing Then

            Select Case ActiveDevice.Type
                ' Skip to zero page
                Case DeviceType.Tetra500, DeviceType.Tetra2000
                    TetraZeroPage.Mode = swpPerformZeroCalTetra.ZeroCalMode.Zero
                    InitPage = SetPage(TetraZeroPage)

                Case Else
                    HarmonyZeroPage.Mode = swpPerformZeroCalHarmony.ZeroCalMode.Zero
                    InitPage = SetPage(HarmonyZeroPage)
            End Select
        Else
            InitPage = SetPage(ScanPage)
        End If
    End Function

    Private Sub ScanPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScanPage.NextPage
        Select Case ActiveDevice.Type
            Case DeviceType.T4
                T4WhichSensorPage.SelectionType = swpSelectT4Sensors.SelectType.SelectForCal
                T4WhichSensorPage.InfoText = LoadStr("SelectSensorsCalibrate")
                SetPage(T4WhichSensorPage)

            Case DeviceType.GasPro
                ' A clandestine GasPro can go on only when its clandestine process state is
                ' ZeroLearnPassed. Otherwise the Return leaves the wizard on the scan page.
                If CType(ActiveDevice, Device)?.IsClandestine() Then
                    If CType(ActiveDevice, Device).GetProcessState(Renriren.Device.FeatureType.ClandestineProcesses) <> Renriren.Device.ProcessState.ZeroLearnPassed Then
                        CrowconMessageBox("This Clandestine device does not have a valid zero learn. Please complete the zero learn process before performing a calibration.", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
                        Return
                    End If
                End If

                GasProWhichSensorPage.SelectionType = swpSelectGasProSensors.SelectType.SelectForCal
                GasProWhichSensorPage.InfoText = LoadStr("SelectSensorsCalibrate")
                SetPage(GasProWhichSensorPage)

            Case DeviceType.Tetra500, DeviceType.Tetra2000
                TetraWhichSensorPage.SelectionType = swpSelectTetraSensors.SelectType.SelectForCal
                TetraWhichSensorPage.InfoText = LoadStr("SelectSensorsCalibrate")
                SetPage(TetraWhichSensorPage)


            Case Else
                SetPage(Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' One handler serves all three sensor-selection pages. ForceCO2TrueZero is reset to False so a
    ''' choice from an earlier pass through CO2ZeroPage does not carry over.
    ''' </summary>
    Private Sub WhichSensorPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles T4WhichSensorPage.NextPage, GasProWhichSensorPage.NextPage, TetraWhichSensorPage.NextPage
        Dim page As ServiceWizardPage

        Select Case ActiveDevice.Type
            Case DeviceType.Tetra2000, DeviceType.Tetra500
                TetraZeroPage.Mode = swpPerformZeroCalTetra.ZeroCalMode.Zero
                TetraZeroPage.ForceCO2TrueZero = False
                page = TetraZeroPage

            Case Else
                HarmonyZeroPage.Mode = swpPerformZeroCalHarmony.ZeroCalMode.Zero
                HarmonyZeroPage.ForceCO2TrueZero = False
                page = HarmonyZeroPage
        End Select

        If ActiveDevice.Type = DeviceType.GasPro Then
            Dim gp = CType(ActiveDevice, GasPro)

            ' For a clandestine unit, the fourth calibration entry is pointed at Index 1, which
            ' the loop below maps to HarmonyChannel(0).
            If gp.IsClandestine() Then
                Data.SensorCals(3).Index = 1
            End If

            ' Only the first five entries are checked. Index is 1-based, so an entry with Index 3
            ' reads HarmonyChannel(2). The first CO2 or CO2ZeroAdjust bay found sends the user to
            ' CO2ZeroPage, whose handler then leads to HarmonyZeroPage.
            For i As Integer = 0 To 4
                If Data.SensorCals(i) Is Nothing Then Continue For

                Dim chan = gp.HarmonyChannel(Data.SensorCals(i).Index - 1)

                ' To run properly must do zero first - like the PC software
                If chan IsNot Nothing AndAlso chan.HarmonyBay IsNot Nothing AndAlso (chan.HarmonyBay.SensorType = Harmony.BAYTYPE.CO2ZeroAdjust Or chan.HarmonyBay.SensorType = Harmony.BAYTYPE.CO2) Then
                    page = CO2ZeroPage
                    Exit For
                End If
            Next
        End If

        SetPage(page)
    End Sub

    Private Sub CO2ZeroPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles CO2ZeroPage.NextPage
        ' The background-gas answer becomes the zero page's true-zero setting before that page is
        ' shown.
        HarmonyZeroPage.ForceCO2TrueZero = CO2ZeroPage.PageResult
        SetPage(HarmonyZeroPage)
    End Sub

    Private Sub HarmonyZeroPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles HarmonyZeroPage.NextPage
        ' GasPro picks a gas before calibrating, while T4 goes straight to CalPage. For any other
        ' type this handler sets no page.
        CalPage.Mode = swpPerformZeroCalHarmony.ZeroCalMode.Cal

        Select Case ActiveDevice.Type
            Case DeviceType.GasPro
                GasProWhichGasPage.SelectionType = swpSelectGasProSensors.SelectType.SelectGas
                GasProWhichGasPage.InfoText = LoadStr("SelectWhichGas")
                SetPage(GasProWhichGasPage)

            Case DeviceType.T4
                SetPage(CalPage)

        End Select
    End Sub

    Private Sub TetraZeroPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles TetraZeroPage.NextPage
        ' Tetra devices continue to their own gas-selection page, which leads to TetraCalPage.
        CalPage.Mode = swpPerformZeroCalHarmony.ZeroCalMode.Cal

        TetraWhichGasPage.SelectionType = swpSelectTetraSensors.SelectType.SelectGas
        TetraWhichGasPage.InfoText = LoadStr("SelectWhichGas")
        SetPage(TetraWhichGasPage)
    End Sub

    Private Sub GasProWhichGasPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles GasProWhichGasPage.NextPage
        ' Mode is set again on each visit because this handler can run several times in one
        ' session, once per gas chosen.
        CalPage.Mode = swpPerformZeroCalHarmony.ZeroCalMode.Cal
        SetPage(CalPage)
    End Sub

    Private Sub TetraWhichGasPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles TetraWhichGasPage.NextPage
        TetraCalPage.Mode = swpPerformZeroCalTetra.ZeroCalMode.Cal
        SetPage(TetraCalPage)
    End Sub

    Private Sub CalPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalPage.NextPage
        ' No page is set here. The next page is chosen in RunWorkerCompleted only after the device
        ' write has finished.
        bgwPosSafety.RunWorkerAsync()
    End Sub

    Private Sub TetraCalPage_NextPage(ByVal sensor As Object, ByVal e As System.EventArgs) Handles TetraCalPage.NextPage
        ' Tetra calibration skips the background write and goes straight to its own due-dates
        ' page.
        SetPage(TetraCalDuePage)
    End Sub

    Private Sub CalDuePage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalDuePage.NextPage, TetraCalDuePage.NextPage
        SetPage(ReportPage)
    End Sub

    Private Sub ReportPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportPage.NextPage
        ' The report is the last page, and leaving it returns to the servicing home page.
        ServicePage.GoHome()
    End Sub

    Private Sub bgwPosSafety_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwPosSafety.DoWork
        ' This runs on the worker thread. Any exception it throws reaches RunWorkerCompleted as
        ' e.Error.
        CType(ActiveDevice, Device).SetProcessState(FeatureType.PostiveSafety, ProcessState.Completed)
    End Sub

    Private Sub bgwPosSafety_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwPosSafety.RunWorkerCompleted
        ' If the safety state could not be written, stay on the current page.
        If e.Error IsNot Nothing Then
            CrowconMessageBox(LoadStr("WriteFailed"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            Return
        End If

        Select Case ActiveDevice.Type
            Case DeviceType.GasPro
                Dim sensorFail As Boolean = True
                Dim highRangeMode As Boolean = False

                ' Only display page if past sensors CalResult is valid
                For Each sensor As CalSensorDetails In Data.SensorCals
                    If sensor IsNot Nothing Then
                        If sensor.CalResult = -1 Then
                            sensorFail = False
                            Exit For
                        End If

                        Dim gp = CType(ActiveDevice, GasPro)

                        If gp IsNot Nothing Then
                            ' This uses HarmonyChannelPhysical, not HarmonyChannel, with the same
                            ' 1-based Index, so Index 1 reads physical channel 0.
                            Dim chan = gp.HarmonyChannelPhysical(sensor.Index - 1)
                            If chan IsNot Nothing AndAlso chan.HarmonyBay.SensorType = Harmony.BAYTYPE.IRCH4 Then
                                highRangeMode = True
                            End If
                        End If
                    End If
                Next

                If sensorFail Then
                    If highRangeMode Then
                        HighRangeCalPage.Mode = swpPerformZeroCalHarmony.ZeroCalMode.HighRangeCal
                        SetPage(HighRangeCalPage)
                    Else
                        SetPage(CalDuePage)
                    End If
                Else
                    SetPage(GasProWhichGasPage)
                End If

            Case DeviceType.T4
                ' T4 has no repeat or high-range step and goes straight to due dates.
                SetPage(CalDuePage)

        End Select
    End Sub

    Private Sub HighRangeCalPage_NextPage(sender As Object, e As EventArgs) Handles HighRangeCalPage.NextPage
        ' High-range calibration rejoins the common ending of due dates, then the report.
        SetPage(CalDuePage)
    End Sub
End Class
