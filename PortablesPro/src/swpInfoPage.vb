''' <summary>
''' Wizard page that shows a message set through InfoText in its label; Init initialises the base
''' page and the continue control, and clicking continue moves the wizard to the next page.
''' </summary>
Public Class swpInfoPage
    Inherits Crowcon.Controls.ServiceWizardPage

    Public Property InfoText As String
        Get
            Return lblInfo.Text
        End Get
        Set(value As String)
            lblInfo.Text = value
        End Set
    End Property

    Public Sub New(wzd As Crowcon.Controls.ServiceWizard)
        MyBase.New(wzd)
        InitializeComponent()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        srvContinue.Init()
    End Sub

    Private Sub srvContinue_Clicked(sender As Object, e As EventArgs) Handles srvContinue.Clicked
        OnNextPage()
    End Sub

End Class
