' Edits a GasPro device's configuration through a page of ConfigSection controls, reading it in
' the background and writing it back through a chain of background workers. Init sets each
' section's ID and visibility, then bgwInit reads the configuration, from the database for virtual
' devices or from the device otherwise, and enables the page only if that read succeeds.
' WriteToActive gathers the IDs of changed, visible sections into the shared Sections list. It
' then runs bgwTime, bgwLang and bgwWrite in that order, each started by the previous one's
' completion handler, while a modal progress dialog shows their state. WriteCopyToDatabase instead
' copies every section into a named virtual device and saves that device to the database.
Imports Renriren.Device
Imports Renriren.Controls

Public Class pgGasProConfiguration
    Inherits ConfigPage

    ''' <summary>
    ''' Typed view of Device, set in Init; the workers read it, so Init must run before any of them
    ''' start.
    ''' </summary>
    Dim GasPro As GasPro
    Dim HChan As HarmonyChannel

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Overrides Sub Init()
        ' The page stays disabled until bgwInit reads the configuration successfully.
        MyBase.Enabled = False
        GasPro = Device
        MyBase.Init()
        ' These IDs are what WriteToActive puts into Sections. The workers test for 0 and 8 by
        ' value, so changing Production's or DateTime's ID would stop those writes. IDs 5 and 10
        ' are added separately for the splash image and the language.
        Production.SectionID = 0
        General.SectionID = 1
        CalBump.SectionID = 2
        PosSafety.SectionID = 3
        Splash.SectionID = 4
        Sounder.SectionID = 6
        Users.SectionID = 7
        DateTime.SectionID = 8
        Lang.SectionID = 9

        Production.Visible = Not GasPro.IsVirtual

        ' Not binds tighter than Or and And. A clandestine device therefore shows CalBump, Splash
        ' and Sounder only with a licence above Free. Users, DateTime and Lang are also hidden on
        ' virtual devices. Hidden sections are never written, because WriteToActive skips
        ' invisible ones.
        CalBump.Visible = Not GasPro.IsClandestine Or LicenseManager.Type > LicenseManager.LicenseType.Free
        PosSafety.Visible = Not GasPro.IsClandestine Or LicenseManager.Type = LicenseManager.LicenseType.Basic
        Splash.Visible = Not GasPro.IsClandestine Or LicenseManager.Type > LicenseManager.LicenseType.Free
        Sounder.Visible = Not GasPro.IsClandestine Or LicenseManager.Type > LicenseManager.LicenseType.Free
        Users.Visible = Not GasPro.IsVirtual And (Not GasPro.IsClandestine Or LicenseManager.Type > LicenseManager.LicenseType.Free)


        DateTime.Visible = Not GasPro.IsVirtual And (Not GasPro.IsClandestine Or LicenseManager.Type > LicenseManager.LicenseType.Free)
        Lang.Visible = Not GasPro.IsVirtual And (Not GasPro.IsClandestine Or LicenseManager.Type > LicenseManager.LicenseType.Free)

        If GasPro.IsClandestine Then
            General.chkPumped.Enabled = False
        End If

        ' RunWorkerAsync throws on a worker that is already busy, so a read still in progress is
        ' left to finish.
        If Not bgwInit.IsBusy Then bgwInit.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Only five sections are reloaded here; Production, Users, Lang and DateTime keep their
    ''' current values.
    ''' </summary>
    Public Overrides Sub LoadConfig(dev As Device)
        General.LoadConfig(dev)
        CalBump.LoadConfig(dev)
        PosSafety.LoadConfig(dev)
        Splash.LoadConfig(dev)
        Sounder.LoadConfig(dev)
        ' do not load Users device type locked
    End Sub

    Public Overloads Overrides Function WriteToActive() As Boolean
        Progress = New dlgProgress
        MyBase.Enabled = False

        ' Sections is rebuilt on each write and read by all three workers.
        Sections = New List(Of Integer)

        For Each ctl As Control In Controls
            If TypeOf (ctl) Is ConfigSection Then
                Dim conf As ConfigSection = ctl
                ' TryToDataStructure pushes each control's values into the device data before the
                ' workers send it.
                If (conf IsNot Nothing) AndAlso (conf.IsChanged And conf.Visible) Then
                    conf.TryToDataStructure()
                    Sections.Add(conf.SectionID)
                End If
            End If
        Next

        ' Language is written under 10, which bgwLang checks for. If Lang is also changed and
        ' visible, the loop above has already added its own ID 9.
        If Lang.LanguageChanged Then
            Sections.Add(10)
            GasPro.Language = Lang.GetLanguage
        End If

        If Splash.chkImage.Checked Then Sections.Add(5)
        ' The step count is the list length. For example, General and Sounder changed plus a new
        ' language gives IDs 1, 6, 9 and 10, so 4 steps.
        Progress.InitProgress(Sections.Count, LoadStr("WritingToDevice"))

        ' The date is read here on the UI thread and passed as the worker argument. ShowDialog
        ' blocks until the dialog closes, and the result reaches it through SetResult from
        ' bgwWrite or WriteComplete.
        bgwTime.RunWorkerAsync(DateTime.GetDateTime)
        Progress.ShowDialog()

        ' reinitialise if things have gone to plan
        If Not bgwInit.IsBusy Then bgwInit.RunWorkerAsync()

        ' True is returned whatever happened; success or failure is shown only in the dialog.
        Return True
    End Function

    Public Overrides Function WriteCopyToDatabase(name As String) As Boolean
        Dim gp As GasPro = Device
        Dim virt As GasPro = (New DeviceFactory).GetDevice(Of GasPro)(name, Device)
        ' Every section is copied, changed or not. Each section's Device is pointed at the virtual
        ' copy and then restored, so the page keeps editing the original device.
        For Each ctl As Control In Controls
            If TypeOf (ctl) Is ConfigSection Then
                Dim cfg As ConfigSection = ctl
                cfg.Device = virt
                cfg.TryToDataStructure()
                cfg.Device = gp
            End If
        Next
        ' For this PCB version, when bay 0 holds the CO2 sensor the bays are swapped. The other
        ' bay becomes index 1 with channels 1 and 2, and the CO2 bay becomes index 2. A CO2 bay
        ' that had channel A, for example, ends up with channel 3.
        If gp.HarmonyIdentification.PCBVersion = 512 Then
            Dim co2Bay As HarmonyBay = virt.Bays(0)
            Dim otherBay As HarmonyBay = virt.Bays(1)
            If co2Bay.SensorType = Harmony.BAYTYPE.CO2 Then
                otherBay.Index = 1
                co2Bay.Index = 2
                virt.Bays(0) = otherBay
                virt.Bays(1) = co2Bay
                otherBay.Channel(1).Index = 1
                otherBay.Channel(2).Index = 2
                otherBay.ChannelAID = 1
                otherBay.ChannelBID = 2
                If Not co2Bay.ChannelAID = Harmony.NO_CHANNEL Then
                    co2Bay.Channel(1).Index = 3
                    co2Bay.ChannelAID = 3
                End If
                ' Both bays are relinked after renumbering so their channel references follow the
                ' new indexes.
                co2Bay.LinkChannels()
                otherBay.LinkChannels()
            End If
        End If
        Return virt.Configuration.WriteToDatabase(False)
    End Function

#Region "Background Workers"
    Private Sub bgwInit_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) _
    Handles bgwInit.DoWork
        ' Any True/False result from the read goes to bgwInit_RunWorkerCompleted through e.Result.
        If Device.IsVirtual Then
            ' Read gas pro configuration details
            e.Result = GasPro.Configuration.ReadFromDatabase
        Else
            ' Read gas pro configuration details
            e.Result = GasPro.Configuration.ReadFromDevice
        End If
    End Sub

    Private Sub bgwInit_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) _
    Handles bgwInit.RunWorkerCompleted
        ' The page stays disabled if the configuration could not be read.
        If e.Error IsNot Nothing OrElse Not CBool(e.Result) Then
            Exit Sub
        End If
        ' Drawing is suspended while nine sections initialise and the page is enabled.
        Me.SuspendDrawing(Nothing)

        ' Splash gets its page reference before it is initialised.
        Splash.ConfigPage = ParentPage
        TryInit(Production)
        TryInit(General)
        TryInit(CalBump)
        TryInit(PosSafety)
        TryInit(Splash)
        TryInit(Sounder)
        TryInit(Users)
        TryInit(Lang)
        TryInit(DateTime)

        MyBase.Enabled = True
        ForceChangedCheck()
        Splash.Size = Splash.MinimumSize

        Me.ResumeDrawing()
    End Sub

    Private Sub bgwTime_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) _
    Handles bgwTime.DoWork
        ' Only a changed, visible DateTime section (ID 8) sets the clock. Otherwise the step
        ' reports success so the chain moves on to bgwLang.
        If Sections IsNot Nothing AndAlso Sections.Contains(8) Then
            System.Threading.Thread.Sleep(500)
            bgwTime.ReportProgress(0, "WritingDateTime")
            Dim dateValue As Date = e.Argument
            e.Result = Device.SetDateTime(dateValue)
        Else
            e.Result = True
        End If
    End Sub

    Private Sub bgwLang_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) _
    Handles bgwLang.DoWork
        If Sections IsNot Nothing AndAlso Sections.Contains(10) Then
            System.Threading.Thread.Sleep(500)
            bgwLang.ReportProgress(0, "Language")
            e.Result = Device.Language.WriteToDevice(Nothing, Nothing)
        Else
            e.Result = True
        End If
    End Sub

    Private Sub bgwWrite_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) _
    Handles bgwWrite.DoWork
        ' Starting from False makes each early Exit Sub below a failed write.
        e.Result = False
        ' Writing needs a Basic or higher licence, a virtual device, or a serial that passes
        ' CheckID.
        If LicenseManager.Type >= LicenseManager.LicenseType.Basic OrElse GasPro.IsVirtual OrElse GasPro.CheckID(GasPro.Serial) Then
            ' Production data (ID 0) goes only to physical devices.
            If Sections IsNot Nothing AndAlso Sections.Contains(0) AndAlso Not GasPro.IsVirtual Then
                bgwWrite.ReportProgress(0, "WritingProductionData")
                If Not GasPro.Identification.WriteToDevice(Sections, Nothing) Then Exit Sub
            End If
            If GasPro.IsVirtual Then
                If Not GasPro.Configuration.WriteToDatabase(False) Then Exit Sub
            Else
                If Not Device.Configuration.WriteToDevice(Sections, bgwWrite) Then Exit Sub
                bgwWrite.ReportProgress(0, "Verifying")
                ' After a device write, setting the configuration process state to 1 must also
                ' succeed for the write to count.
                If Not GasPro.SetProcessState(FeatureType.GASPRO_CONFIGURATION, 1) Then Exit Sub
            End If
            e.Result = True
        End If
    End Sub

    Private Sub bgwWrite_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) _
    Handles bgwWrite.RunWorkerCompleted
        ' An exception or a False result is reported as Failed.
        Dim ok As Boolean = e.Error Is Nothing AndAlso CBool(e.Result)
        Progress.SetResult(If(ok, "Completed", "Failed"), ok)
    End Sub

    Private Sub bgwTime_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) _
    Handles bgwTime.RunWorkerCompleted
        ' A date-time failure ends the chain here, so language and configuration are never
        ' written.
        If e.Error Is Nothing AndAlso e.Result Then
            If Not bgwLang.IsBusy Then bgwLang.RunWorkerAsync()
        Else
            WriteComplete(Harmony.CONFIG_RESULT.FAIL_SYNC)
        End If
    End Sub

    Private Sub bgwLang_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) _
    Handles bgwLang.RunWorkerCompleted
        If e.Error Is Nothing AndAlso e.Result Then
            If Not bgwWrite.IsBusy Then bgwWrite.RunWorkerAsync()
        Else
            WriteComplete(Harmony.CONFIG_RESULT.FAIL_LANG)
        End If
    End Sub

    Private Sub bgwWrite_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) _
    Handles bgwWrite.ProgressChanged
        ' All three workers forward their messages to the same progress dialog.
        Progress.SetProgressMessage(e.UserState, e.ProgressPercentage)
    End Sub

    Private Sub bgwTime_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) _
    Handles bgwTime.ProgressChanged
        Progress.SetProgressMessage(e.UserState, e.ProgressPercentage)
    End Sub

    Private Sub bgwLang_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) _
    Handles bgwLang.ProgressChanged
        Progress.SetProgressMessage(e.UserState, e.ProgressPercentage)
    End Sub

    ''' <summary>
    ''' Maps a chain result to a localized message; only OK counts as success. Unlisted values give
    ''' an empty message and a failure.
    ''' </summary>
    Private Sub WriteComplete(configResult As Renriren.Device.Harmony.CONFIG_RESULT)
        Dim msg As String = ""
        Dim success As Boolean = False

        Select Case configResult
            Case Harmony.CONFIG_RESULT.OK
                msg = LoadStr("Successfully_Complete")
                success = True
            Case Harmony.CONFIG_RESULT.FAIL_NO_SECTIONS
                msg = LoadStr("Failed_NoSections")
            Case Harmony.CONFIG_RESULT.FAIL_ERROR
                msg = LoadStr("Failed_Software_error")
            Case Harmony.CONFIG_RESULT.FAIL_LANG
                msg = LoadStr("Failed_Language")
            Case Harmony.CONFIG_RESULT.FAIL_CONFIG
                msg = LoadStr("Failed_Configuration")
            Case Harmony.CONFIG_RESULT.FAIL_SYNC
                msg = LoadStr("SynchroniseFailed")
        End Select

        Progress.SetResult(msg, success)
    End Sub

#End Region

    Private Sub PosSafety_Load(sender As Object, e As EventArgs) Handles PosSafety.Load

    End Sub
End Class
