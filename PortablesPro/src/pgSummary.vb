Public Class pgSummary

    Private t4Page As sumT4 = Nothing ' Summary Page for the T4, gets asigned off the device if not already created and assigned.

    Private gpPage As sumGasPro = Nothing 'Summary page for the GasPro

    Private t3Page As sumT3 = Nothing 'Summary Page for the T3, gets asigned off the device if not already created and assigned.

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DoubleBuffered = True


    End Sub

    Public Overrides Sub Init()

        If Device Is Nothing Then Throw New NullReferenceException("There is no active device")

        ' Detaches the previous view so only one shows. Clear does not dispose the cached views,
        ' so they can be added again.
        Me.tlpDetails.Controls.Clear()

        ' Any other device type leaves the panel empty.
        Select Case Device.Type

            Case 7 'GasPro
                ' Each view is created and bound to a device only once, then reused. Later calls
                ' only re-run Init.
                If gpPage Is Nothing Then
                    gpPage = New sumGasPro()
                    gpPage.SetDevice(Device)
                End If

                gpPage.Init()
                Me.tlpDetails.Controls.Add(Me.gpPage)
                Me.gpPage.Dock = DockStyle.Fill

            Case 15
                If t3Page Is Nothing Then
                    t3Page = New sumT3()
                    t3Page.SetDevice(Device)
                End If

                t3Page.Init()
                Me.tlpDetails.Controls.Add(Me.t3Page)
                Me.t3Page.Dock = DockStyle.Fill

            Case 13
                If t4Page Is Nothing Then
                    t4Page = New sumT4()
                    t4Page.SetDevice(Device)
                End If

                t4Page.Init()
                Me.tlpDetails.Controls.Add(Me.t4Page)
                Me.t4Page.Dock = DockStyle.Fill

        End Select

    End Sub

End Class
