' Shows a gas name and its result text on labels. Success sets the result colour to green or the
' theme's error colour and keeps the flag itself, since the label can't return it.
Imports SharedModules

Public Class ResultItem

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.DoubleBuffered = True
    End Sub

    Public Sub Init(name As String)
        Me.GasName = name
    End Sub

    Public Property GasName As String
        Set(value As String)
            Me.lblName.Text = value
        End Set
        Get
            Return Me.lblName.Text
        End Get
    End Property

    Public Property Result As String
        Set(value As String)
            Me.lblResult.Text = value
        End Set
        Get
            Return Me.lblResult.Text
        End Get
    End Property

    ''' <summary>
    ''' Starts False, yet the label keeps its designer colour until Success is first set.
    ''' </summary>
    Private _Success As Boolean = False
    Public Property Success As Boolean
        Set(value As Boolean)
            Me.lblResult.ForeColor = If(value, Color.ForestGreen, ActiveColourTheme.ErrorText)
            Me._Success = value
        End Set
        Get
            Return Me._Success
        End Get
    End Property

End Class
