''' <summary>
''' Wizard page that records a flammability certification choice as a Boolean: clicking srvUL sets
''' PageResult True, clicking srvATEX sets it False, and either click then calls OnNextPage.
''' </summary>
Public Class swpFlamCertification
    Inherits Renriren.Controls.ServiceWizardPage


    Public Sub New(wzd As Renriren.Controls.ServiceWizard)
        MyBase.New(wzd)
        InitializeComponent()
        lblInfo.Text = LoadStr("SelectFlamCertification")
    End Sub

    ''' <summary>
    ''' Stays False until srvUL is clicked.
    ''' </summary>
    Public Property PageResult As Boolean = False

    Public Overrides Sub Init()
        MyBase.Init()
        srvATEX.Init()
        srvUL.Init()
    End Sub

    Private Sub srvUL_Load(sender As Object, e As EventArgs) Handles srvUL.Clicked
        PageResult = True
        OnNextPage()
    End Sub

    Private Sub srvATEX_Load(sender As Object, e As EventArgs) Handles srvATEX.Clicked
        PageResult = False
        OnNextPage()
    End Sub
End Class
