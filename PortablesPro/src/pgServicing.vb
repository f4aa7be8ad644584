' Servicing screen that shows a home page and replaces it with a wizard for the tool the home page
' reports. Every Init goes back to the home page. ToolSelected builds a new wizard for the chosen
' ProcessType with this page as owner, and ViewHistory opens a history wizard.
Imports Renriren.Controls
Partial Public Class pgServicing

    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses below receive its events; it is created with
    ''' Me when the field is initialised.
    ''' </summary>
    Private WithEvents Home As pgServiceHome = New pgServiceHome(Me)

    Public Sub New()
        InitializeComponent()
        DoubleBuffered = True
    End Sub
    Public Overrides Sub Init()
        MyBase.Init()
        HomePage = Home
        SetPage(HomePage)
    End Sub

    Private Sub Home_ToolSelected(ByVal sender As Object, ByVal e As pgServiceHome.ToolSelectedEventArgs) Handles Home.ToolSelected
        ' ProcessType.None and any type not listed leave fix as Nothing, and that value is still
        ' passed to SetPage.
        Dim fix As ServiceWizard = Nothing
        Select Case e.Type
            Case ProcessType.SetSerial
                fix = New wzdSerial(Me)
            Case ProcessType.Firmware
                fix = New wzdFirmware(Me)
            Case ProcessType.RemoveSensor
                fix = New wzdRemoveSensor(Me)
            Case ProcessType.AddSensor
                fix = New wzdAddSensor(Me)
            Case ProcessType.ReplaceSensor
                fix = New wzdReplaceSensor(Me)
            Case ProcessType.PerformCalibration
                fix = New wzdPerformCal(Me)
            Case ProcessType.ReplaceT4SensorBoard
                fix = New wzdReplaceT4SensorBoard(Me)
            Case ProcessType.ReplaceHarmonyCPU
                fix = New wzdReplaceHarmonyMainBoard(Me)
            Case ProcessType.ServicePump
                fix = New wzdGasProPump(Me)
            Case ProcessType.ReplaceBattery
                fix = New wzdGasProBattery(Me)
            Case ProcessType.None
        End Select
        SetPage(fix)
    End Sub

    Private Sub Home_ViewHistory(sender As Object, e As EventArgs) Handles Home.ViewHistory
        Dim history As wzdHistory = New wzdHistory(Me)
        ' The history wizard is set as the page first and only then initialised.
        SetPage(history)
        history.Init()
    End Sub
End Class
