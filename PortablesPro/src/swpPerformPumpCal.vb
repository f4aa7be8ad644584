' Runs a pump calibration on the active gas device as a wizard page, doing the slow work on a
' background worker while a progress bar tracks it. Init resets the page, locks the home button
' and starts the worker only when the device configuration says it is pumped; otherwise it sets
' Abort. DoWork runs one of two sequences, each stepping the pump through process states with
' pauses and progress reports, and stores the device's pump command state in PumpResult. The
' completion handler turns PumpResult into a status text and button label, and the button either
' moves on or calls Init again to retry.
Imports Renriren.Device
Imports Renriren.Controls
Imports System.ComponentModel
Public Class swpPerformPumpCal
    Inherits ServiceWizardPage
    ''' <summary>
    ''' -1 means no result was read; it stays -1 whenever the worker returns early, and the
    ''' completion handler reports that as a software error.
    ''' </summary>
    Private Property PumpResult As Integer = -1
    ''' <summary>
    ''' Shared by both PauseTenSeconds calls: each adds 50, so the bar reaches 100 only after the
    ''' second pause.
    ''' </summary>
    Private Property ProgressPercent As Integer = 0
    Private ReadOnly Property GasPro As Renriren.Device.GasPro
        Get
            Return ActiveDevice
        End Get
    End Property

    Sub New(wzd As ServiceWizard)
        MyBase.New(wzd)


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        prgPump.Value = 0
        prgPump.Text = ""
        ProgressPercent = 0
        btnNext.Visible = False
        ' Reset so that a retry which fails early is not reported with the previous run's result.
        PumpResult = -1
        LockHomeButton(True)

        If GasPro.HarmonyConfiguration.Pumped Then
            bgwCalibrate.RunWorkerAsync()
        Else
            Abort = True
        End If
    End Sub


    Private Sub bgwCalibrate_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwCalibrate.DoWork

        ' A missing device gives Nothing here, which does not count as True, so only a device
        ' reporting clandestine takes the other path.
        If ActiveDevice?.IsClandestine = True Then
            clandestinePumpCal()
            Return
        End If

        'Do this confined space "pumped" pump calibration
        '1. Set pump to state 2 (Pump Set Up)
        '2. Pause 10 seconds
        '3. Set pump command to trigger (3). Make sure Pump Command parameters are at defaults length=10 target rate 120
        '4. Pause 10 seconds to let calibration happen
        '5. Set Pump State to Stop (0)
        '6. Get the Result state of the pump and update the UI

        Dim PumpCommand() As Single = GasPro.GetProcessValue(FeatureType.PumpCommand)
        ' Element 0 is the length and element 1 the target flow; zeros are replaced with defaults,
        ' which are written back only if at least one value changed.
        Dim Length As Single = PumpCommand(0)
        Dim TargetFlow As Single = PumpCommand(1)
        Dim NeedsSet As Boolean = False
        If Length = 0 Then
            PumpCommand(0) = 10.0
            NeedsSet = True
        End If
        If TargetFlow = 0 Then
            PumpCommand(1) = 100.0
            NeedsSet = True
        End If
        If NeedsSet Then
            GasPro.SetProcessValue(FeatureType.PumpCommand, PumpCommand)
        End If

        ' Each failed state or value write returns at once, leaving PumpResult at -1.
        If GasPro.SetProcessState(FeatureType.Pump, 2) = False Then Return
        PauseTenSeconds()
        ' Both elements are overwritten with the fixed length 10 and target 120 before the trigger
        ' state is set.
        PumpCommand(0) = 10 : PumpCommand(1) = 120.0 : If Not GasPro.SetProcessValue(FeatureType.PumpCommand, PumpCommand) Then Return
        If GasPro.SetProcessState(FeatureType.Pump, 3) = False Then Return

        PauseTenSeconds()

        If GasPro.SetProcessState(FeatureType.Pump, 0) = False Then Return

        'Lastly update Result (UI)
        PumpResult = GasPro.GetProcessState(FeatureType.PumpCommand)


    End Sub

    ''' <summary>
    ''' Reads a float from two registers with the probe connected, then again with the pump blocked,
    ''' and writes half the difference as four bytes to register 256. Any failed step returns False,
    ''' but the worker ignores the result, so failure shows only through PumpResult staying -1.
    ''' </summary>
    Private Function clandestinePumpCal()
        Dim dlgTemp As Object = New Renriren.Controls.Container()

        CrowconMessageBox(dlgTemp, "Beginning pump cal. Attach the flow plate and connect the probe.")

        bgwCalibrate.ReportProgress(0)

        If Not GasPro.SetProcessState(FeatureType.Pump, 2) Then Return False

        ' Progress here is reported at fixed points 0, 25, 50, 75 and 100 rather than through
        ' ProgressPercent.
        Threading.Thread.Sleep(2000)
        bgwCalibrate.ReportProgress(25)

        If Not GasPro.MBComms.ReadRegisters(143, 2) Then
            Return False
        End If

        Dim presval = FloatFromBytes(GasPro.MBComms.ResultBytes, 0)

        If Not GasPro.SetProcessState(FeatureType.Pump, 3) Then Return False
        If Not GasPro.SetProcessState(FeatureType.PumpCalibration, 1) Then Return False

        bgwCalibrate.ReportProgress(50)
        If Not GasPro.SetProcessState(FeatureType.Pump, 2) Then Return False
        Threading.Thread.Sleep(1000)

        'user dialog "disconnect and block pump." "keep blocked"
        CrowconMessageBox(dlgTemp, "Disconnect the probe and block the pump. Keep it blocked, then press OK.")

        Threading.Thread.Sleep(2000)

        bgwCalibrate.ReportProgress(75)

        If Not GasPro.MBComms.ReadRegisters(143, 2) Then
            Return False
        End If
        Dim sampval = FloatFromBytes(GasPro.MBComms.ResultBytes, 0)

        ' For example, presval 1.0 and sampval 5.0 give diff 2.0.
        Dim diff As Single = (sampval - presval) / 2

        If Not GasPro.SetProcessState(FeatureType.Pump, 0) Then Return False
        Dim calBytes(3) As Byte
        AddFloatToArray(calBytes, 0, diff, False)
        If Not GasPro.MBComms.WriteRegisters(256, calBytes) Then Return False
        If Not GasPro.SetProcessState(FeatureType.PumpCalibration, 1) Then Return False
        bgwCalibrate.ReportProgress(100)

        PumpResult = GasPro.GetProcessState(FeatureType.PumpCommand)

        Return True
    End Function

    ''' <summary>
    ''' Ten one-second steps of 5 percent each, blocking the worker thread for about ten seconds.
    ''' </summary>
    Private Sub PauseTenSeconds()
        For sec = 1 To 10
            ProgressPercent += 5
            bgwCalibrate.ReportProgress(ProgressPercent)
            Threading.Thread.Sleep(1000)
        Next
    End Sub

    Private Sub bgwCalibrate_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwCalibrate.ProgressChanged
        ' Runs on the UI thread, so the progress bar can be updated here.
        prgPump.Value = CInt(e.ProgressPercentage)
    End Sub

    Private Sub bgwCalibrate_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCalibrate.RunWorkerCompleted
        Dim strResult As String = ""
        Dim btnText = LoadStr("Retry")

        ' The bar is forced to full on every outcome, including failure.
        prgPump.Value = prgPump.Max
        btnNext.Visible = True
        LockHomeButton(False)

        Select Case PumpResult
            Case -1
                strResult = LoadStr("Failed_Software_Error")
            Case 0
                strResult = LoadStr("Completed")
                btnText = LoadStr("Finish")
            ' A value outside -1 to 3 matches no case, leaving an empty status and the Retry
            ' label.
            Case 1, 2, 3
                strResult = LoadStr("Failed")
        End Select

        prgPump.Text = strResult
        btnNext.Text = btnText

        ' The attempt is logged as a success only when the result is 0.
        Wizard.AddWizardEvent(PumpResult = 0, "Calibrate")
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click

        'Next should restart calibration

        If PumpResult = 0 Then
            OnNextPage()
        Else
            ' Init restarts the worker, and because Init hides the button, it cannot be pressed
            ' again while that run is in progress.
            Init()
        End If

    End Sub


End Class
