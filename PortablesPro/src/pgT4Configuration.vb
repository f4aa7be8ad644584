' Shows and edits a T4 device's configuration, loading it on a background worker and writing
' changes back through a chain of three more workers. Init disables the page and starts bgwInit,
' which reads the configuration from the database for a virtual device or from the device itself,
' then enables the page only on success. WriteToActive gathers the changed section IDs into
' Sections and starts bgwTime, whose completion starts bgwLang, whose completion starts bgwWrite.
' Each stage reports into the same Progress dialog, and a failure at any stage ends the chain
' there.
Imports Renriren.Controls
Imports Renriren.Device
Partial Public Class pgT4Configuration
    Inherits ConfigPage

    ''' <summary>
    ''' Gives the base page's Device as a T4 so the handlers below can reach T4 members.
    ''' </summary>
    Private ReadOnly Property T4 As T4
        Get
            Return Device
        End Get
    End Property

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub Init()
        ' The page stays disabled until bgwInit_RunWorkerCompleted has read the configuration
        ' successfully.
        Enabled = False

        MyBase.Init()

        'Set section IDs
        Production.SectionID = 0
        ' These IDs are the values that the write workers look for in Sections: 0 production data,
        ' 8 date and time. IDs 2 and 10 belong to no control and are added by WriteToActive.
        General.SectionID = 1
        Splash.SectionID = 4
        Sounder.SectionID = 6
        Users.SectionID = 7
        DateTime.SectionID = 8
        Lang.SectionID = 9

        ' A virtual device has no production, users, clock or language data. Hiding these sections
        ' also keeps them out of writes, because WriteToActive skips invisible sections.
        Production.Visible = Not T4.IsVirtual
        Users.Visible = Not T4.IsVirtual
        DateTime.Visible = Not T4.IsVirtual
        Lang.Visible = Not T4.IsVirtual

        Sounder.Visible = False

        ' RunWorkerAsync throws if the worker is already running, so a read still in progress is
        ' left to finish.
        If Not bgwInit.IsBusy Then bgwInit.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Only these three sections load from a given device; the rest are filled by TryInit after
    ''' bgwInit finishes.
    ''' </summary>
    Public Overrides Sub LoadConfig(dev As Device)
        General.LoadConfig(dev)
        Splash.LoadConfig(dev)
        Sounder.LoadConfig(dev)
    End Sub

    Public Overrides Function WriteToActive() As Boolean

        ' Each write gets a new dialog; every completion handler reports its result into it.
        Progress = New dlgProgress

        Enabled = False

        ' Rebuilt on every write and read by the DoWork handlers on worker threads.
        Sections = New List(Of Integer)

        For Each ctrl As Control In Controls
            If TypeOf ctrl Is ConfigSection Then
                Dim cfg As ConfigSection = DirectCast(ctrl, ConfigSection)
                ' Only sections that are both changed and visible copy their form values into the
                ' device's data and are queued for writing.
                If cfg IsNot Nothing AndAlso cfg.IsChanged And cfg.Visible Then
                    cfg.TryToDataStructure()
                    Sections.Add(cfg.SectionID)
                End If
            End If
        Next

        ' The general section is written together with section 2, so a change to General alone
        ' gives Sections = {1, 2}.
        If Sections.Contains(1) Then Sections.Add(2)

        ' A language change is tracked apart from the Lang section's own ID 9 and is queued as 10
        ' for bgwLang.
        If Lang.LanguageChanged Then
            Sections.Add(10) 'Add the language section
            T4.Language = Lang.GetLanguage()
        End If

        ' One progress step per queued section; for example, General changed plus a new language
        ' gives {1, 2, 10}, so three steps.
        Progress.InitProgress(Sections.Count, AppGlobalsModule.LoadStr("WritingToDevice"))

        ' The date and time are read here on the UI thread and passed to the worker as its
        ' argument.
        bgwTime.RunWorkerAsync(DateTime.GetDateTime())

        ' Modal until the user closes the dialog; the chain's completion events still arrive
        ' through its message loop.
        Progress.ShowDialog()

        ' Re-reads the configuration so the page shows what was actually stored.
        If Not bgwInit.IsBusy Then bgwInit.RunWorkerAsync()

        ' The outcome of the write is shown only through the progress dialog.
        Return True

    End Function

    Public Overrides Function WriteCopyToDatabase(name As String) As Boolean
        ' Write information on this form to the database
        Dim dev As Portable = T4
        ' The new device is built from the current one under the given name.
        Dim newDev As T4 = New DeviceFactory().GetDevice(Of T4)(name, dev)

        For Each ctrl As Control In Controls
            If TypeOf ctrl Is ConfigSection Then
                Dim cfg As ConfigSection = DirectCast(ctrl, ConfigSection)
                ' Every section, hidden or unchanged included, is pointed at the copy just long
                ' enough to record its values, then pointed back.
                cfg.Device = newDev
                cfg.TryToDataStructure() 'Record information on form to datastructure
                cfg.Device = dev
            End If
        Next

        Return newDev.Configuration.WriteToDatabase(False)

    End Function

    Private Sub bgwInit_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwInit.DoWork
        If T4.IsVirtual Then
            e.Result = T4.Configuration.ReadFromDatabase()
        Else
            e.Result = T4.Configuration.ReadFromDevice()
        End If
    End Sub

    ''' <summary>
    ''' Sections are initialised only after the configuration has been read, so they show current
    ''' data.
    ''' </summary>
    Private Sub bgwInit_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted
        ' The page stays disabled if the configuration could not be read.
        If e.Error IsNot Nothing OrElse Not CBool(e.Result) Then
            Exit Sub
        End If

        SuspendDrawing(Nothing)

        MyBase.TryInit(Me.Production)
        MyBase.TryInit(Me.General)
        MyBase.TryInit(Me.Splash)
        MyBase.TryInit(Me.Sounder)
        MyBase.TryInit(Me.Users)
        MyBase.TryInit(Me.Lang)
        MyBase.TryInit(Me.DateTime)

        Enabled = True

        ' Runs after Enabled is set, so the sections start with the changed state of freshly
        ' loaded data.
        ForceChangedCheck()

        Splash.Size = Splash.MinimumSize

        ResumeDrawing()

    End Sub

    Private Sub bgwTime_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwTime.DoWork
        ' Without section 8 this stage yields True, so the chain goes on to the language stage.
        If Me.Sections IsNot Nothing AndAlso Me.Sections.Contains(8) Then
            Threading.Thread.Sleep(500)
            bgwTime.ReportProgress(0, "WritingDateTime")

            'Get the datetime object from the e and call something on the device
            Dim ndt As Date = CDate(e.Argument)
            e.Result = T4.SetDateTime(ndt)
        Else
            e.Result = True
        End If
    End Sub

    Private Sub bgwLang_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwLang.DoWork
        If Me.Sections IsNot Nothing AndAlso Me.Sections.Contains(10) Then
            Threading.Thread.Sleep(500)
            bgwLang.ReportProgress(0, "Language")

            ' The outcome of the language write decides whether bgwWrite runs.
            e.Result = T4.Language.WriteToDevice(Nothing, Nothing)
        Else
            e.Result = True
        End If

    End Sub

    Private Sub bgwWrite_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwWrite.DoWork
        ' Starts as False, so every Exit Sub below reports failure.
        e.Result = False

        ' The write goes ahead for a Professional or higher licence, a virtual device, or a device
        ' that passes CheckID on its serial; otherwise the result stays False.
        If (AppGlobalsModule.LicenseManager.Type >= LicenceType.Professional _
            OrElse T4.IsVirtual _
            OrElse T4.CheckID(T4.Serial)) Then

            If Me.Sections IsNot Nothing AndAlso Me.Sections.Contains(0) AndAlso Not T4.IsVirtual Then
                bgwWrite.ReportProgress(0, "WritingProductionData")
                If Not T4.Identification.WriteToDevice(Me.Sections, Nothing) Then Exit Sub
            End If

            If T4.IsVirtual Then

                ' A virtual device saves its whole configuration to the database; Sections is not
                ' used here.
                If Not T4.Configuration.WriteToDatabase(False) Then Exit Sub

            Else

                ' The worker is passed along so the device write can report progress; after a
                ' successful write the setup process is marked finished.
                If Not T4.Configuration.WriteToDevice(Me.Sections, bgwWrite) Then Exit Sub

                bgwWrite.ReportProgress(0, "Verifying")

                If Not T4.SetProcessState(FeatureType.SETUP, EverywhereProcessStateType.FINISHED) Then
                    Exit Sub
                End If
            End If

            e.Result = True

        End If

    End Sub

    Private Sub bgwWrite_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted
        ' An exception in DoWork and a False result are both reported as Failed.
        Dim ok As Boolean = e.Error Is Nothing AndAlso CBool(e.Result)
        Progress.SetResult(If(ok, "Completed", "Failed"), ok)
    End Sub

    Private Sub bgwTime_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwTime.RunWorkerCompleted
        If e.Error Is Nothing AndAlso CBool(e.Result) Then
            ' A successful time step moves on to the language stage; a failure ends the chain with
            ' TimeFailed.
            If Not bgwLang.IsBusy Then bgwLang.RunWorkerAsync()
        Else
            WriteComplete(Harmony.CONFIG_RESULT.TimeFailed)

        End If
    End Sub

    Private Sub bgwLang_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwLang.RunWorkerCompleted
        If e.Error Is Nothing AndAlso CBool(e.Result) Then
            ' The configuration write starts only after both earlier stages have succeeded.
            If Not bgwWrite.IsBusy Then bgwWrite.RunWorkerAsync()
        Else
            WriteComplete(Harmony.CONFIG_RESULT.LanguageFailed)
        End If
    End Sub

    ''' <summary>
    ''' All three workers send their messages to the same dialog, keyed by the text each one passes
    ''' as UserState.
    ''' </summary>
    Private Sub bgwWrite_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwWrite.ProgressChanged
        Progress.SetProgressMessage(CStr(e.UserState), e.ProgressPercentage)
    End Sub

    Private Sub bgwTime_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwTime.ProgressChanged
        Progress.SetProgressMessage(CStr(e.UserState), e.ProgressPercentage)
    End Sub

    Private Sub bgwLang_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwLang.ProgressChanged
        Progress.SetProgressMessage(CStr(e.UserState), e.ProgressPercentage)
    End Sub

    ''' <summary>
    ''' Turns a result code into a localised message. Only Success counts as success, and a code not
    ''' listed here leaves an empty message marked as failed.
    ''' </summary>
    Private Sub WriteComplete(configResult As Harmony.CONFIG_RESULT)
        Dim ResString As String = ""
        Dim Success As Boolean = False

        Select Case configResult
            Case Harmony.CONFIG_RESULT.Success
                ResString = AppGlobalsModule.LoadStr("Successfully_Complete")
                Success = True
            Case Harmony.CONFIG_RESULT.NoSectionsSel
                ResString = AppGlobalsModule.LoadStr("Failed_NoSections")
            Case Harmony.CONFIG_RESULT.Fail
                ResString = AppGlobalsModule.LoadStr("Failed_Software_error")
            Case Harmony.CONFIG_RESULT.LanguageFailed
                ResString = AppGlobalsModule.LoadStr("Failed_Language")
            Case Harmony.CONFIG_RESULT.ConfigurationFailed
                ResString = AppGlobalsModule.LoadStr("Failed_Configuration")
            Case Harmony.CONFIG_RESULT.TimeFailed
                ResString = AppGlobalsModule.LoadStr("SynchroniseFailed")
        End Select

        Progress.SetResult(ResString, Success)

    End Sub

End Class
