Public Class ProgItem

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.DoubleBuffered = True
    End Sub

    Public Sub Init(name As String)
        Me.GasName = name
        Me.Continuous = False
        FirstValue = True
    End Sub

    Public Property GasName As String
        Set(value As String)
            Me.lblName.Text = value
        End Set
        Get
            Return Me.lblName.Text
        End Get
    End Property

    ''' <summary>
    ''' Use a continuous progress bar
    ''' </summary>
    Public Property Continuous As Boolean
        Set(value As Boolean)
            Me.prgBar.Mode = If(value, Crowcon.Controls.ProgressBar.ProgressBarMode.Continuous, Crowcon.Controls.ProgressBar.ProgressBarMode.Normal)
        End Set
        Get
            Return Me.prgBar.Mode = Crowcon.Controls.ProgressBar.ProgressBarMode.Continuous
        End Get
    End Property

    Private FirstValue As Boolean = True
    Private InitTime As Date

    Public Sub StartProg(max As Decimal)
        If Me.Continuous Then
            '' not appropriate for continuous progress bar
            Exit Sub

        End If
        InitTime = System.DateTime.Now
        ' Max is in milliseconds and covers max plus 10 seconds: max 20 gives 30,000.
        Me.prgBar.Max = CInt((DateTime.Now.AddSeconds(CDbl(max + 10)) - InitTime).TotalMilliseconds)
        Me.prgBar.Value = 0
        FirstValue = False
        Me.Timer.Start()
    End Sub

    Private WithEvents Timer As System.Windows.Forms.Timer = New System.Windows.Forms.Timer() With {.Interval = 100, .Enabled = False}

    Public Sub StopProg()
        ' Leaves normal mode set, so a later StartProg is not skipped.
        Me.Continuous = False
        Me.prgBar.Value = Me.prgBar.Max
        Me.Timer.Stop()
    End Sub

    Private ReadOnly Property MaxTime As Date
        Get
            Return InitTime.AddSeconds(Me.prgBar.Max)
        End Get
    End Property

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        ' Elapsed milliseconds since StartProg, in the same unit as Max. The timer stops once this
        ' reaches Max, max plus 10 seconds after the start.
        Dim val As Integer = CInt((System.DateTime.Now - InitTime).TotalMilliseconds)
        Me.prgBar.Value = val
        If Me.prgBar.Value >= Me.prgBar.Max Then
            Me.Timer.Stop()
        End If
    End Sub

    Private Sub ProgItem_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Me.Timer.Stop()
        Me.Timer.Dispose()
    End Sub
End Class
