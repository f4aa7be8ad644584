' Serves as the home page of a service wizard, where each tool item in flpTools is wired up on the
' page's first initialization. Selecting an ordinary item raises ToolSelected carrying that item's
' process type. Selecting the history item raises ViewHistory instead. Mouse-wheel events from any
' item scroll scrContent.
Imports Renriren.Controls
Imports Renriren.Controls.pgServicing

Public Class pgServiceHome
    Inherits ServiceWizard


    Public Event ViewHistory As EventHandler

    Dim DualColumnMode As Boolean = False

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal pg As pgServicing)
        MyBase.New(pg)
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Overrides ReadOnly Property WizardNameID As String
        Get
            Return "HomePage"
        End Get
    End Property


    Public Event ToolSelected As EventHandler(Of ToolSelectedEventArgs)


    Public Class ToolSelectedEventArgs
        Inherits EventArgs

        Public Type As ProcessType = ProcessType.None

        Public Sub New(ByVal t As pgServicing.ProcessType)
            Type = t
        End Sub

    End Class


    ''' <summary>
    ''' Lets HookEvents run only on the first InitPage, so later initializations don't attach
    ''' duplicate handlers that would raise ToolSelected repeatedly per click.
    ''' </summary>
    Dim First As Boolean = True

    Protected Overrides Function InitPage() As Boolean

        Me.Init()
        Me.InitLicensing()

        Name = LoadStr("HomePage")

        If First Then HookEvents()
        First = False

        Return True
    End Function

    Private Sub HookEvents()
        For Each t As srvItem In flpTools.Controls
            t.Init()
            AddHandler t.MouseWheelScrolled, AddressOf MouseWheelEvt
            ' srvHistory is left out here because its selection goes through
            ' srvHistory_ServiceItemSelected, which raises ViewHistory.
            If t IsNot srvHistory Then AddHandler t.ServiceItemSelected, AddressOf ServiceItemSelected
        Next


    End Sub

    Private Sub ServiceItemSelected(sender As Object, e As srvItem.ServiceItemSelectedEventArgs)

        Dim a As New ToolSelectedEventArgs(e.ProcessType)

        RaiseEvent ToolSelected(Me, a)
    End Sub


    Private Sub MouseWheelEvt(sender As Object, e As MouseEventArgs)
        ' A 120-unit wheel notch moves the bar by 6, and a negative delta (wheel toward the user)
        ' raises Value.
        scrContent.Value -= e.Delta / 20
    End Sub

    Private Sub srvHistory_ServiceItemSelected(sender As Object, e As srvItem.ServiceItemSelectedEventArgs) Handles srvHistory.ServiceItemSelected
        RaiseEvent ViewHistory(Me, New EventArgs())
    End Sub


End Class
