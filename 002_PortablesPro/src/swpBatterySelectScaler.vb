Partial Public Class swpBatterySelectScaler
    Inherits Crowcon.Controls.ServiceWizardPage
    ''' <summary>
    ''' Starts as Initialise until it is set otherwise.
    ''' </summary>
    Public Property PageResult As wzdGasProBattery.BatteryAction = wzdGasProBattery.BatteryAction.Initialise

    Public Sub New(wzd As Crowcon.Controls.ServiceWizard)
        MyBase.New(wzd)
        Call InitializeComponent()

        ' Must follow InitializeComponent, which creates lblInfo; this replaces the designer's
        ' "[Info]" text.
        lblInfo.Text = LoadStr("SelectBatteryScalerToLoad")
    End Sub


    Public Overrides Sub Init()
        MyBase.Init()

    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click

    End Sub
End Class
