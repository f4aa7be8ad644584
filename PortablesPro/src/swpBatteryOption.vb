''' <summary>
''' Wizard page offering three battery choices, where clicking one control stores the matching
''' BatteryAction in PageResult before calling OnNextPage, so the value is set when the next step
''' runs. Init runs the base page's Init first, then the Init of each of the three choice controls.
''' </summary>
Public Class swpBatteryOption
    Inherits Renriren.Controls.ServiceWizardPage

    ''' <summary>
    ''' Stays Initialise until a choice is clicked.
    ''' </summary>
    Public Property PageResult As wzdGasProBattery.BatteryAction = wzdGasProBattery.BatteryAction.Initialise

    Public Sub New(wzd As Renriren.Controls.ServiceWizard)
        MyBase.New(wzd)
        InitializeComponent()
        lblInfo.Text = LoadStr("SelectBatteryOption")
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        srvInit.Init()
        srvExtract.Init()
        srvRestore.Init()
    End Sub

    Private Sub srvReplace_Load(sender As Object, e As EventArgs) Handles srvExtract.Clicked
        PageResult = wzdGasProBattery.BatteryAction.Extract
        OnNextPage()
    End Sub

    Private Sub srvRestore_Load(sender As Object, e As EventArgs) Handles srvRestore.Clicked
        PageResult = wzdGasProBattery.BatteryAction.Restore
        OnNextPage()
    End Sub

    Private Sub srvInit_Load(sender As Object, e As EventArgs) Handles srvInit.Clicked
        PageResult = wzdGasProBattery.BatteryAction.Initialise
        OnNextPage()
    End Sub
End Class
