' Wizard page that lists the battery age scalers stored for the active device and, on Next, saves
' the chosen value with a Restore result before moving on. Init fills the list each time the page
' is shown; Scaler and PageResult keep their defaults until a choice is confirmed.
Partial Public Class swpBatterySelectScaler
    Inherits Crowcon.Controls.ServiceWizardPage
    Public Property PageResult As wzdGasProBattery.BatteryAction = wzdGasProBattery.BatteryAction.Initialise
    ' The stored battery scaler chosen to load (the instrument's records, newest first).
    Public Property Scaler As Single = 100
    Friend WithEvents cmbScaler As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 300, .Anchor = AnchorStyles.None}

    Public Sub New(wzd As Crowcon.Controls.ServiceWizard)
        MyBase.New(wzd)
        Call InitializeComponent()

        lblInfo.Text = LoadStr("SelectBatteryScalerToLoad")
        tlpPage.Controls.Add(cmbScaler, 0, 1)
    End Sub


    Public Overrides Sub Init()
        MyBase.Init()
        ' Clearing first stops entries from being duplicated when Init runs again.
        cmbScaler.Items.Clear()
        For Each b In ActiveDevice.DBComms.GetBatteryDetails(ActiveDevice.Serial)
            cmbScaler.Items.Add(b.AgeScaler)
        Next
        ' With no stored records, nothing is selected.
        If cmbScaler.Items.Count > 0 Then cmbScaler.SelectedIndex = 0
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        ' With nothing selected, Next does nothing and the wizard stays on this page.
        If cmbScaler.SelectedItem Is Nothing Then Return
        ' Items hold the AgeScaler values themselves, so the selection converts straight to a
        ' Single.
        Scaler = CSng(cmbScaler.SelectedItem)
        PageResult = wzdGasProBattery.BatteryAction.Restore
        OnNextPage()
    End Sub
End Class
