Imports Renriren.Device
Public Class ToolPagePumpProg

    Public Sub New()
        MyBase.New("Pump")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Protected Overrides Sub bgwRun_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        ' Passes 1 to switch the pump function on, and the call's return becomes the worker
        ' result.
        e.Result = ActiveDevice.SetProcessState(FeatureType.Pump, 1)
    End Sub
End Class
