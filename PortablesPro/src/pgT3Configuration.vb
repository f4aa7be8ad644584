' Configures a T3 device by reading its settings into section controls and writing the edited
' sections back. Init disables the page and starts a background read, from the database for
' virtual devices or from the device itself, and enables the page only after a successful read.
' WriteToActive collects the changed sections into the shared Sections list and opens a progress
' dialog. It then runs three workers in a fixed chain: date/time, then language, then the main
' configuration write. When a link fails, the chain stops and the dialog shows that step's
' failure.
Imports Renriren.Controls
Imports Renriren.Device
Imports CONFIG_SECTION = Renriren.Device.Harmony.CONFIG_SECTION
Imports CONFIG_RESULT = Renriren.Device.Harmony.CONFIG_RESULT
Imports System.ComponentModel
Public Class pgT3Configuration
    Inherits ConfigPage

    ''' <summary>
    ''' Casts the page's generic Device to T3. The sections below assume the page always hosts a T3.
    ''' </summary>
    Private ReadOnly Property T3 As Renriren.Device.T3
        Get
            Return Me.Device
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Overrides Sub Init()
        ' The page stays disabled until bgwInit_RunWorkerCompleted confirms a successful read.
        ' This stops the user editing sections that have not been loaded yet.
        Me.Enabled = False
        MyBase.Init()

        Me.General.SectionID = Harmony.CONFIG_SECTION.GENERAL

        Me.DateTime.SectionID = Harmony.CONFIG_SECTION.T3_DATE_TIME
        Me.Lang.SectionID = Harmony.CONFIG_SECTION.HTS_LANGUAGE

        ' Date/time and language are hidden on virtual devices. Because WriteToActive skips
        ' invisible sections, those two are never written for a virtual device.
        Me.DateTime.Visible = Not Me.T3.IsVirtual
        Me.Lang.Visible = Not Me.T3.IsVirtual
        ' A BackgroundWorker throws if RunWorkerAsync is called while it is still busy, so a read
        ' already in progress is left to finish.
        If Me.bgwInit.IsBusy = False Then
            Me.bgwInit.RunWorkerAsync()
        End If
    End Sub

    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)
        Me.General.LoadConfig(dev)
    End Sub

    Public Overrides Function WriteToActive() As Boolean
        Progress = New dlgProgress

        Me.Enabled = False
        ' A fresh list is built for every write. The bgwTime, bgwLang and bgwWrite workers read it
        ' from their own threads to decide which steps to perform.
        Me.Sections = New List(Of Integer)

        For Each ctrl As System.Windows.Forms.Control In Me.Controls
            If TypeOf ctrl Is ConfigSection Then
                Dim s As ConfigSection = ctrl
                If Not s Is Nothing AndAlso s.IsChanged And s.Visible Then
                    s.TryToDataStructure()
                    Me.Sections.Add(s.SectionID)
                End If
            End If
        Next

        ' GENERAL_STAR is added whenever GENERAL is. For example, if General and DateTime changed,
        ' the list becomes GENERAL, T3_DATE_TIME, GENERAL_STAR, which is three steps.
        If Me.Sections.Contains(CONFIG_SECTION.GENERAL) Then
            Me.Sections.Add(CONFIG_SECTION.GENERAL_STAR)
        End If
        If Me.Lang.LanguageChanged Then
            Me.Sections.Add(Harmony.CONFIG_SECTION.T3_LANGUAGE)
            Me.T3.Language = Me.Lang.GetLanguage
        End If

        ' The progress range equals the number of section IDs gathered, including any added after
        ' the loop.
        Progress.InitProgress(Me.Sections.Count, LoadStr("WritingToDevice"))

        ' The date is read from the control here, on the UI thread, and handed to the worker as
        ' its argument. This starts the chain time, then language, then write.
        Me.bgwTime.RunWorkerAsync(DateTime.GetDateTime)

        ' ShowDialog blocks this method until the dialog closes. Meanwhile the workers' completion
        ' events run through the dialog's message loop.
        Progress.ShowDialog()

        ' After the dialog closes, the configuration is read again so the controls reflect what
        ' was actually stored.
        If Me.bgwInit.IsBusy = False Then
            Me.bgwInit.RunWorkerAsync()
        End If


        ' Returns True whatever the outcome; success or failure is reported only through the
        ' progress dialog.
        Return True
    End Function

    Public Overrides Function WriteCopyToDatabase(ByVal name As String) As Boolean
        ' Every section, changed or not, is pointed at the new item while it stores its values,
        ' then pointed back at the active T3. This keeps later edits and writes aimed at the
        ' active device.
        Dim item As Renriren.Device.T3 = New Renriren.Device.DeviceFactory().GetDevice(Of Renriren.Device.T3)(name, Me.T3)
        For Each ctrl As System.Windows.Forms.Control In Me.Controls
            If TypeOf ctrl Is ConfigSection Then
                Dim s As ConfigSection = ctrl
                s.Device = item
                s.TryToDataStructure()
                s.Device = Me.T3
            End If
        Next
        Return item.Configuration.WriteToDatabase(False)
    End Function

    Private Sub bgwInit_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwInit.DoWork
        If Me.T3.IsVirtual Then
            e.Result = Me.T3.Configuration.ReadFromDatabase()
        Else
            e.Result = Me.T3.Configuration.ReadFromDevice()
        End If
    End Sub
    ''' <summary>
    ''' Sections are initialized only after a successful read, with drawing suspended until all
    ''' three are filled in.
    ''' </summary>
    Private Sub bgwInit_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted
        ' The page stays disabled if the configuration could not be read.
        If e.Error IsNot Nothing OrElse Not CBool(e.Result) Then
            Exit Sub
        End If
        Me.SuspendDrawing(Nothing)
        Me.TryInit(General)
        Me.TryInit(Lang)
        Me.TryInit(DateTime)
        Me.Enabled = True
        Me.ForceChangedCheck()
        Me.ResumeDrawing()

    End Sub

    Private Sub bgwTime_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwTime.DoWork
        ' Runs only when the date/time section was changed and visible. Otherwise it reports
        ' success so the chain continues to the language step.
        If Me.Sections IsNot Nothing AndAlso Me.Sections.Contains(CONFIG_SECTION.T3_DATE_TIME) Then
            System.Threading.Thread.Sleep(500)
            Me.bgwTime.ReportProgress(0, "WritingDateTime")
            Dim dt As Date = e.Argument
            e.Result = Me.T3.SetDateTime(dt)
        Else
            e.Result = True
        End If
    End Sub

    Private Sub bgwLang_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwLang.DoWork
        ' Mirrors the date/time step: it writes only when the language changed, and otherwise
        ' passes True so bgwWrite starts.
        If Me.Sections IsNot Nothing AndAlso Me.Sections.Contains(CONFIG_SECTION.T3_LANGUAGE) Then
            System.Threading.Thread.Sleep(500)
            Me.bgwLang.ReportProgress(0, "Language")

            e.Result = Me.T3.Language.WriteToDevice(Nothing, Nothing)
        Else
            e.Result = True
        End If
    End Sub

    Private Sub bgwWrite_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwWrite.DoWork
        ' Starts as False, so any early Exit Sub below is reported as "Failed".
        e.Result = False

        'Don't let locked controllers upload new config 
        If AppGlobalsModule.LicenseManager.Type >= 15 OrElse
           Me.T3.IsVirtual OrElse
           Me.T3.CheckID(Me.T3.Serial) Then

            ' Production data is sent only to physical devices, and only when a PRODUCTION section
            ' was collected. If that write fails, the configuration write is skipped.
            If Me.Sections IsNot Nothing AndAlso Me.Sections.Contains(Harmony.CONFIG_SECTION.PRODUCTION) AndAlso Not Me.T3.IsVirtual Then
                Me.bgwWrite.ReportProgress(0, "WritingProductionData")
                If Not Me.T3.Identification.WriteToDevice(Me.Sections, Nothing) Then
                    Exit Sub
                End If
            End If

            If Me.T3.IsVirtual Then
                If Not Me.T3.Configuration.WriteToDatabase(False) Then
                    Exit Sub
                End If
            Else
                If Not Me.T3.Configuration.WriteToDevice(Me.Sections, Me.bgwWrite) Then
                    Exit Sub
                End If
                Me.bgwWrite.ReportProgress(0, "Verifying")
            End If

            ' The process state is set for both virtual and physical devices. Success is reported
            ' only if this final call also succeeds.
            If Me.T3.SetProcessState(FeatureType.Configure, 1) Then
                e.Result = True
            End If
        End If

    End Sub

    Private Sub bgwWrite_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted
        ' Counts as successful only when no exception was thrown and the worker returned True.
        Dim ok As Boolean = e.Error Is Nothing AndAlso CBool(e.Result)
        Me.Progress.SetResult(If(ok, "Completed", "Failed"), ok)
    End Sub

    Private Sub bgwTime_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwTime.RunWorkerCompleted
        ' When the date/time step fails, the chain stops here, and the language and configuration
        ' writes never start.
        If e.Error Is Nothing AndAlso e.Result Then
            If Not Me.bgwLang.IsBusy Then
                Me.bgwLang.RunWorkerAsync()
            End If
        Else
            Me.WriteComplete(CONFIG_RESULT.SYNCHRONISE)
        End If
    End Sub

    Private Sub bgwLang_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwLang.RunWorkerCompleted
        ' When the language step fails, bgwWrite is never started.
        If e.Error Is Nothing AndAlso e.Result Then
            If Not Me.bgwWrite.IsBusy Then
                Me.bgwWrite.RunWorkerAsync()
            End If
        Else
            Me.WriteComplete(CONFIG_RESULT.W_LANGUAGE)
        End If
    End Sub

    Private Sub bgwWrite_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwWrite.ProgressChanged
        Me.Progress.SetProgressMessage(e.UserState, e.ProgressPercentage)
    End Sub
    Private Sub bgwTime_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwTime.ProgressChanged
        Me.Progress.SetProgressMessage(e.UserState, e.ProgressPercentage)
    End Sub
    Private Sub bgwLang_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bgwLang.ProgressChanged
        Me.Progress.SetProgressMessage(e.UserState, e.ProgressPercentage)
    End Sub


    ''' <summary>
    ''' Maps a result code to a localized message. A code not listed here leaves an empty message
    ''' and a failed result.
    ''' </summary>
    Private Sub WriteComplete(ByVal configResult As Renriren.Device.Harmony.CONFIG_RESULT)
        Dim message As String = ""
        Dim success As Boolean = False
        Select Case configResult
            Case CONFIG_RESULT.SUCCESSFUL
                message = LoadStr("Successfully_Complete")
                success = True
            Case CONFIG_RESULT.FAILED_NO_SECTIONS
                message = LoadStr("Failed_NoSections")
            Case CONFIG_RESULT.FAILED_SOFTWARE_ERROR
                message = LoadStr("Failed_Software_error")
            Case CONFIG_RESULT.W_LANGUAGE
                message = LoadStr("Failed_Language")
            Case CONFIG_RESULT.W_CONFIGURATION
                message = LoadStr("Failed_Configuration")
            Case CONFIG_RESULT.SYNCHRONISE
                message = LoadStr("SynchroniseFailed")
        End Select
        Me.Progress.SetResult(message, success)
    End Sub

End Class
