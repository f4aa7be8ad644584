' Configuration page for a GasPro device's sensor bays and channels, split into a bay section and
' a channel section. Init disables the page and starts a background worker that reads four bays
' and five channels from a real device, then fills both sections and re-enables the page.
' WriteToActive builds a list of changed sections and passes it to a second worker. That worker
' writes bays, per-channel gas characterisation and channel settings, then sets purge and
' sensor-init states, while a modal progress dialog shows its messages. After the dialog closes,
' the init worker runs again to refresh the page.
Imports Renriren.Controls
Imports Renriren.Device

Public Class pgGasProSensors
    Inherits ConfigPage

    Private IsInit As Boolean = False

    ''' <summary>
    ''' Pairs a section with an integer; for characterisation entries Data carries the ID taken from
    ''' ChanSection.GetCharacterisationID.
    ''' </summary>
    Private Class GasProSection
        Public Property SectionID As SectionID
        Public Property Data As Integer

        Sub New(ByVal sect As SectionID, Optional ByVal d As Integer = 0)
            Me.SectionID = sect
            Me.Data = d
        End Sub
    End Class

    ''' <summary>
    ''' Channel1Char to Channel5Char equal their channel numbers 1–5, so WriteToActive casts the
    ''' loop index straight to SectionID and bgwWrite passes the SectionID on as the channel
    ''' argument.
    ''' </summary>
    Private Enum SectionID
        None = 0

        Channel1Char = 1
        Channel2Char = 2
        Channel3Char = 3
        Channel4Char = 4
        Channel5Char = 5

        BayData = 6
        ChannelData = 7
    End Enum

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Threading"
    WithEvents bgwInit As New System.ComponentModel.BackgroundWorker
#Region "Threading Procs"
    Private Sub bgwInit_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwInit.DoWork
        ' A virtual device is not read, so the sections are filled from the data already held.
        If Not Device.IsVirtual Then
            Dim gp = DirectCast(Device, GasPro)
            For i As Integer = 1 To 4
                gp.Bays(i - 1).ReadFromDevice()
            Next
            For i As Integer = 1 To 5
                gp.Channels(i - 1).ReadFromDevice()
            Next
        End If
    End Sub


    Private Sub bgwInit_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted

        ' IsInit is true while TryInit fills the sections, so bay-change events raised meanwhile
        ' skip CheckChanVisible, which then runs once with drawing suspended.
        BaySection.SuspendDrawing()
        ChanSection.SuspendDrawing()
        IsInit = True
        ChanSection.IsInit = True
        TryInit(BaySection)
        TryInit(ChanSection)
        CheckChanVisible()
        BaySection.ResumeDrawing(True)
        ChanSection.ResumeDrawing(True)
        IsInit = False

        ' The page stays disabled from Init or WriteToActive until this point.
        Me.Enabled = True


    End Sub
#End Region

    WithEvents bgwWrite As New System.ComponentModel.BackgroundWorker
    Private Sub bgwWrite_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwWrite.DoWork
        Dim wList As List(Of GasProSection) = e.Argument
        Dim sensWritten As Boolean = False

        Dim gp As GasPro = Device
        e.Result = False
        ' If none of these holds, Result stays False and the dialog reports failure.
        If LicenseManager.Type >= 15 OrElse gp.IsVirtual OrElse gp.CheckID(gp.Serial) Then
            If ContainsSection(wList, SectionID.BayData) And Not gp.IsVirtual Then
                bgwWrite.ReportProgress(0, "WritingSensorData")
                For Each bay As HarmonyBay In gp.Bays
                    If Not bay.WriteToDevice() Then Exit Sub
                Next
            End If
            For Each ws In wList
                ' Virtual devices skip characterisation, so sensWritten stays False and no sensor
                ' re-init follows.
                If gp.IsVirtual Then Exit For
                If ws.SectionID >= SectionID.Channel1Char And ws.SectionID <= SectionID.Channel5Char Then
                    ' The progress value is the channel number, e.g. 3 for Channel3Char.
                    bgwWrite.ReportProgress(ws.SectionID, "WritingGasCharacterisationData")
                    sensWritten = True
                    If Not gp.SetGasCharacterisation(ws.SectionID, ws.Data, bgwWrite) Then Exit Sub
                End If
            Next
            If ContainsSection(wList, SectionID.ChannelData) Then
                bgwWrite.ReportProgress(0, "WritingChannelSettingsAlarmData")
                For Each ch As HarmonyChannel In gp.Channels
                    ' For a virtual device, channel settings go to the database instead of the
                    ' device.
                    If gp.IsVirtual Then
                        If Not ch.WriteToDatabase(False) Then Exit Sub
                    Else
                        If Not ch.WriteToDevice() Then Exit Sub
                    End If
                Next
            End If

            bgwWrite.ReportProgress(0, "VerifyingData")
            ' Result is True only if purge succeeds and, when characterisation was written, sensor
            ' init succeeds too.
            If gp.SetProcessState(Renriren.Device.FeatureType.Purge, 1) Then
                If sensWritten Then
                    bgwWrite.ReportProgress(0, "ReinitialisingSensors")
                    If Not gp.SetProcessState(Renriren.Device.FeatureType.SensorInit, 1) Then Exit Sub
                End If
                e.Result = True
            End If
        End If
    End Sub

    Private Function ContainsSection(list As List(Of GasProSection), sect As SectionID) As Boolean
        For Each item In list
            If item.SectionID = sect Then Return True
        Next
        Return False
    End Function

    Private Sub bgwWrite_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwWrite.ProgressChanged
        Progress.SetProgressMessage(e.UserState, e.ProgressPercentage)
    End Sub

    Private Sub bgwWrite_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted
        ' AndAlso keeps e.Result unread when DoWork threw, since reading it would rethrow the
        ' error.
        If e.Error Is Nothing AndAlso e.Result Then
            Progress.SetResult("Success", True)
        Else
            Progress.SetResult("Failed", False)
        End If
    End Sub
#End Region

    Public Overrides Sub Init()
        MyBase.Init()
        IsInit = True
        Me.Enabled = False
        ' RunWorkerAsync throws if the worker is already running, hence the IsBusy check.
        If Not bgwInit.IsBusy Then
            bgwInit.RunWorkerAsync()
        End If
    End Sub


    Public Overrides Function WriteToActive() As Boolean
        Progress = New dlgProgress
        Me.Enabled = False
        Dim wList As New List(Of GasProSection)
        ' A bay change queues both BayData and ChannelData; a channel-only change queues
        ' ChannelData alone.
        If BaySection.IsChanged Then
            BaySection.TryToDataStructure()
            wList.Add(New GasProSection(SectionID.BayData))
            ChanSection.TryToDataStructure()
            wList.Add(New GasProSection(SectionID.ChannelData))

        ElseIf ChanSection.IsChanged Then
            ChanSection.TryToDataStructure()
            wList.Add(New GasProSection(SectionID.ChannelData))

        End If

        ' For example, if only channel 2's characterisation changed, the list holds one entry
        ' (Channel2Char, its ID) and the progress range is 1.
        For i As Integer = 1 To 5
            If ChanSection.IsCharacterisationChanged(i) Then

                wList.Add(New GasProSection(CType(i, SectionID), ChanSection.GetCharacterisationID(i)))
            End If
        Next

        Progress.InitProgress(wList.Count, LoadStr("WritingToDevice"))
        bgwWrite.WorkerReportsProgress = True
        bgwWrite.RunWorkerAsync(wList)
        ' ShowDialog blocks until the dialog closes; the device is then re-read to refresh the
        ' page.
        Progress.ShowDialog()
        If Not bgwInit.IsBusy Then
            bgwInit.RunWorkerAsync()
        End If

        Return True
    End Function

    Public Overrides Sub LoadConfig(dev As Device)

        ChanSection.LoadConfig(dev)

    End Sub

    Public Overrides Function WriteCopyToDatabase(name As String) As Boolean

        ' A named device copy receives each section's data: every ConfigSection is pointed at the
        ' copy, converts its controls, then is pointed back at the live Device.
        Dim gpxs As Object = New DeviceFactory().GetDevice(Of Renriren.Device.GasPro)(name, Device)

        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is ConfigSection Then

                Dim sect As ConfigSection = ctrl
                sect.Device = gpxs
                sect.TryToDataStructure()
                sect.Device = Device
            End If
        Next

        Return gpxs.Configuration.WriteToDatabase

    End Function
    Private Sub BaySection_BayChangeSelected(sender As Object, e As confGasProBay.BayChangedEventArgs) Handles BaySection.BayChangeSelected
        ChanSection.BayChange(e.Index, e.Type)

        ' Skipped during init because the completion handler runs CheckChanVisible once.
        If Not IsInit Then CheckChanVisible()
    End Sub

    ''' <summary>
    ''' Adds ChanSection to or removes it from the page's controls to match its Visible flag,
    ''' bringing it to the front when it is added.
    ''' </summary>
    Private Sub CheckChanVisible()

        If ChanSection.Visible Then
            If Not Me.Controls.Contains(ChanSection) Then
                Me.Controls.Add(ChanSection)
                ChanSection.BringToFront()
            End If
        Else
            If Me.Controls.Contains(ChanSection) Then
                Me.Controls.Remove(ChanSection)
            End If
        End If


    End Sub

End Class
