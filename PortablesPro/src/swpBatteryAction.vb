' A wizard page runs one battery action on a background worker: it reads the battery level,
' restores a saved level, or sets the level to 100. Init hides the button, locks the home button
' and starts the worker. DoWork reports success through e.Result. The completion handler turns
' that into PageResult, saves an extracted level to the database, relabels and shows the button,
' and unlocks home. The button then either advances the wizard or calls Init again to retry.
Imports Renriren.Device
Imports Renriren.Device.Harmony

Public Class swpBatteryAction
    Inherits Crowcon.Controls.ServiceWizardPage
    Private ReadOnly Property GasPro As GasPro
        Get
            Return ActiveDevice
        End Get
    End Property

    Public Property PageAction As wzdGasProBattery.BatteryAction = wzdGasProBattery.BatteryAction.Initialise

    Public Property BatteryLevel As Single = 100

    Public Property PageResult As Boolean = False

    Public Sub New(ByVal wzd As Crowcon.Controls.ServiceWizard)
        MyBase.New(wzd)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

        btnNext.Visible = False
        lblInfo.Text = LoadStr("InitialisingBattery")

        prgAction.Value = 0
        prgAction.Text = ""

        ' The home button stays locked until the completion handler runs, so the user cannot leave
        ' while the device is being written.
        Me.LockHomeButton(True)
        bgwAction.RunWorkerAsync()

    End Sub

    Private Sub bgwAction_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwAction.DoWork
        ' Result is set to False first, so an early Exit Sub after a failed SetProcessValue
        ' reports failure.
        e.Result = False
        Select Case PageAction
            Case wzdGasProBattery.BatteryAction.Extract
                ' Extract does not check the read value, so it reports success unless the call
                ' throws.
                BatteryLevel = GasPro.GetProcessValue(FeatureType.TxPortableBattery)
            Case wzdGasProBattery.BatteryAction.Restore
                If Not GasPro.SetProcessValue(FeatureType.TxPortableBattery, BatteryLevel) Then Exit Sub
            Case wzdGasProBattery.BatteryAction.Initialise
                If Not GasPro.SetProcessValue(FeatureType.TxPortableBattery, 100.0) Then Exit Sub
        End Select
        e.Result = True
    End Sub

    Private Sub bgwAction_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwAction.RunWorkerCompleted
        prgAction.Value = prgAction.Max
        ' AndAlso stops before e.Result is read, because the BackgroundWorker rethrows from
        ' e.Result when e.Error is set.
        Dim ok As Boolean = e.Error Is Nothing AndAlso CBool(e.Result)
        prgAction.Text = LoadStr(If(ok, "Success", "Failed"))
        PageResult = ok
        If ok Then
            ' Only a successful Extract saves the level read in DoWork and continues with Next;
            ' Restore and Initialise end the wizard with Finish.
            If PageAction = wzdGasProBattery.BatteryAction.Extract Then
                Dim BattInfo As New UserDatabaseComms.BatteryInfo
                BattInfo.AgeScaler = BatteryLevel
                BattInfo.Type = DeviceType.GasPro
                BattInfo.Serial = ActiveDevice.Serial
                ActiveDevice.DBComms.AddBatteryDetails(BattInfo)
                btnNext.Text = LoadStr("Next")
            Else
                btnNext.Text = LoadStr("Finish")
            End If

        Else
            btnNext.Text = LoadStr("Retry")
        End If
        btnNext.Visible = True
        Me.LockHomeButton(False)
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If PageResult Then
            OnNextPage()
        Else
            ' On a retry, Init runs the whole action again with the same PageAction and
            ' BatteryLevel.
            Init()
        End If
    End Sub


End Class
