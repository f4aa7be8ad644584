''' <summary>
''' Sets up both choice buttons when built. The Extract button sets PageResult to True and the
''' Default button sets it to False, and both then advance the wizard with that choice held in
''' PageResult.
''' </summary>
Public Class swpOldBoardResponsive
    Inherits Renriren.Controls.ServiceWizardPage

    Public Property PageResult As Boolean = False

    Public Sub New(wzd As Renriren.Controls.ServiceWizard)
        MyBase.New(wzd)
        InitializeComponent()
        srvDefault.Init()
        srvExtract.Init()
    End Sub

    Private Sub srvExtract_Clicked(sender As Object, e As EventArgs) Handles srvExtract.Clicked
        PageResult = True
        MyBase.OnNextPage()
    End Sub

    Private Sub srvDefault_Clicked(sender As Object, e As EventArgs) Handles srvDefault.Clicked
        PageResult = False
        MyBase.OnNextPage()
    End Sub
End Class
