' A configuration page for a T3 device that reads channel data in the background, fills a bay
' section and a channel section, and writes changed parts back. Init disables the page and starts
' bgwInit, whose completion initialises both sections and re-enables the page. IsInit stays True
' over that span, so bay-change events are ignored during loading. WriteToActive builds an ordered
' list of changed sections, hands it to bgwWrite, blocks on a modal progress dialog, then reloads
' through bgwInit. WriteCopyToDatabase instead saves the sections into a cloned device.
Imports Renriren.Device
Imports Renriren.Controls

Public Class pgT3Sensors
    Inherits ConfigPage

    ''' <summary>
    ''' Set by Init and WriteToActive and cleared only when bgwInit completes with a device. While
    ''' True, BaySection_BayChangeSelected does nothing.
    ''' </summary>
    Private IsInit As Boolean = False
    Private WithEvents bgwInit As New System.ComponentModel.BackgroundWorker
    Private WithEvents bgwWrite As New System.ComponentModel.BackgroundWorker

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Initialisation"
    Public Overrides Sub Init()
        MyBase.Init()

        IsInit = True

        ' The page stays disabled until bgwInit_RunWorkerCompleted re-enables it, which happens
        ' only if Device is not Nothing.
        Me.Enabled = False

        ' If a load is already running, no second one starts, and the running load's completion
        ' re-enables the page.
        If Not bgwInit.IsBusy Then bgwInit.RunWorkerAsync()
    End Sub

#End Region

#Region "Write"

    ''' <summary>
    ''' One entry in the write list: the section to write plus a value passed to
    ''' SetGasCharacterisation. Data defaults to 0, and WriteToActive never sets it.
    ''' </summary>
    Private Class T3Section
        Public Sub New(ByVal sect As SectionID, Optional ByVal d As Integer = 0)
            Me.SectionID = sect
            Me.Data = d
        End Sub
        Public Property SectionID As SectionID
        Public Property Data As Integer
    End Class

    Public Overrides Function WriteToActive() As Boolean
        Progress = New dlgProgress
        Me.Enabled = False

        Dim OrderList As New List(Of T3Section)

        If BaySection.IsChanged Then
            ' Copies the edited control values into the device's data structures before the worker
            ' writes them out.
            BaySection.TryToDataStructure()

            OrderList.Add(New T3Section(SectionID.BayData))
        End If

        If ChanSection.IsChanged Then
            ChanSection.TryToDataStructure()

            OrderList.Add(New T3Section(SectionID.ChannelData))
        End If

        ' The enum is chosen by value: None is 0, so i = 1 to 4 casts to Channel1Char through
        ' Channel4Char. Reordering SectionID would break this mapping.
        For i As Integer = 1 To 4
            If ChanSection.IsCharacterisationChanged(i) Then
                OrderList.Add(New T3Section(CType(i, SectionID)))
            End If
        Next

        ' The progress maximum is the list count. For example, bay edits, channel edits and a
        ' channel 2 characterisation change give 3.
        Progress.InitProgress(OrderList.Count, LoadStr("WritingToDevice"))
        bgwWrite.WorkerReportsProgress = True

        bgwWrite.RunWorkerAsync(OrderList)

        ' Blocks here until the dialog closes, while the worker reports progress into it.
        Progress.ShowDialog()

        ' Reloads from the device whatever the write outcome. IsInit suppresses bay events until
        ' that reload completes.
        IsInit = True
        If Not bgwInit.IsBusy Then bgwInit.RunWorkerAsync()

        Return True
    End Function

    Public Overrides Function WriteCopyToDatabase(ByVal name As String) As Boolean
        'clone device as the copy basically
        Dim f As New DeviceFactory
        Dim t3Copy As T3 = f.GetDevice(Of T3)(name, Device)

        'write settings to the copy

        For Each ctl As Control In Controls
            If (TypeOf ctl Is ConfigSection) Then
                Dim sect As ConfigSection = CType(ctl, ConfigSection)
                ' Each section is pointed at the copy so that TryToDataStructure writes into it.
                ' It is then pointed back so the page keeps editing the live device.
                sect.Device = t3Copy
                sect.TryToDataStructure()
                sect.Device = Device
            End If
        Next

        Return CType(t3Copy.Configuration, DeviceDataObject).WriteToDatabase(False)
    End Function

#End Region

    ''' <summary>
    ''' Load from database if possible
    ''' </summary>
    ''' <param name="dev">PP Device to load configuration from</param>
    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)
        ChanSection.LoadConfig(dev)
    End Sub

    'Bay changed update Chan Config
    Private Sub BaySection_BayChangeSelected(sender As Object, e As confT3Bay.BayChangedEventArgs) Handles BaySection.BayChangeSelected
        ' Bay changes raised while IsInit is True, including those during TryInit, do not touch
        ' the channel section.
        If Not IsInit Then
            ChanSection.BayChange(e.Index, e.Type)
            CheckChanVisible()
        End If
    End Sub

    ''' <summary>
    ''' ChanSection is kept in Controls only while it is Visible. It is brought to the front when it
    ''' is re-added.
    ''' </summary>
    Private Sub CheckChanVisible()
        If ChanSection.Visible Then
            If Not Me.Controls.Contains(ChanSection) Then
                Me.Controls.Add(ChanSection)
                ChanSection.BringToFront()
            End If
        Else
            If Me.Controls.Contains(ChanSection) Then Me.Controls.Remove(ChanSection)
        End If
    End Sub

#Region "Initialisation"

    Private Sub bgwInit_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwInit.DoWork
        If Not Device.IsVirtual Then
            Dim g As T3 = CType(Device, T3)

            For i As Integer = 1 To 4
                ' Reads channels 1 to 4 (indices 0 to 3) and stops at the first failed read.
                ' Virtual devices skip reading entirely.
                If Not g.Channels(i - 1).ReadFromDevice() Then Exit For
            Next

        End If
    End Sub

    Private Sub bgwInit_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted
        If Device IsNot Nothing Then
            BaySection.SuspendDrawing()
            ChanSection.SuspendDrawing()

            ' Set before TryInit runs on the sections.
            ChanSection.IsInit = True
            TryInit(BaySection)
            TryInit(ChanSection)

            CheckChanVisible()

            BaySection.ResumeDrawing()
            ChanSection.ResumeDrawing()
            RefreshScrollbar()

            Me.Enabled = True
            IsInit = False
        End If
    End Sub
#End Region

#Region "Write Config"

    Private Sub bgwWrite_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwWrite.DoWork
        Dim l As List(Of T3Section) = CType(e.Argument, List(Of T3Section))
        Dim GasCharWritten As Boolean = False

        Dim g As T3 = CType(Device, T3)

        e.Result = False

        ' Writing proceeds only if the license type value is at least 15, the device is virtual,
        ' or CheckID accepts the serial. Otherwise e.Result stays False.
        If CInt(LicenseManager.Type) >= 15 OrElse Device.IsVirtual OrElse Device.CheckID(Device.Serial) Then
            'write bay data
            If ContainsSection(l, SectionID.BayData) And Not Device.IsVirtual Then
                bgwWrite.ReportProgress(0, "WritingSensorData")

                For Each bay As HarmonyBay In g.Bays
                    ' Any failed write exits with e.Result still False, so every later step is
                    ' skipped.
                    If Not bay.WriteToDevice() Then Exit Sub
                Next

            End If

            'write gas characterisation

            For Each item As T3Section In l
                'gas characterisation
                If Device.IsVirtual Then Exit For
                ' True only for Channel1Char through Channel4Char. Their enum value (1 to 4) is
                ' reported as the progress value.
                If Not (item.SectionID < SectionID.Channel1Char Or item.SectionID > SectionID.Channel4Char) Then
                    bgwWrite.ReportProgress(item.SectionID, "WritingGasCharacterisationData")
                    GasCharWritten = True
                    If Not g.SetGasCharacterisation(item.SectionID, item.Data, bgwWrite) Then Exit Sub
                End If
            Next

            'write channels
            If ContainsSection(l, SectionID.ChannelData) Then
                bgwWrite.ReportProgress(0, "WritingChannelSettingsAlarmData")

                ' A virtual device saves each channel to the database, while a real device has
                ' each channel written to it.
                For Each Chan As TetraChannel In g.Channels
                    If g.IsVirtual Then
                        If Not Chan.WriteToDatabase(False) Then Exit Sub
                    Else
                        If Not Chan.WriteToDevice() Then Exit Sub
                    End If
                Next

            End If

            bgwWrite.ReportProgress(0, "VerifyingData")

            ' e.Result becomes True only if WriteSensorConfig succeeds and, when characterisation
            ' was written, SensorReInit also succeeds.
            If g.SetProcessState(FeatureType.WriteSensorConfig, 1US) Then
                If GasCharWritten Then
                    bgwWrite.ReportProgress(0, "ReinitialisingSensors")

                    If Not g.SetProcessState(FeatureType.SensorReInit, 1US) Then Exit Sub
                End If
                e.Result = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Linear scan that returns on the first match, so duplicate entries make no difference.
    ''' </summary>
    Private Function ContainsSection(ByVal list As List(Of T3Section), ByVal sect As SectionID) As Boolean
        For Each item As T3Section In list
            If item.SectionID = sect Then Return True
        Next

        Return False
    End Function

    ''' <summary>
    ''' Value order matters: WriteToActive casts 1 to 4 to the channel entries, and bgwWrite_DoWork
    ''' range-checks them.
    ''' </summary>
    Private Enum SectionID
        None
        Channel1Char
        Channel2Char
        Channel3Char
        Channel4Char
        BayData
        ChannelData
    End Enum

    Private Sub bgwWrite_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwWrite.ProgressChanged
        Progress.SetProgressMessage(CStr(e.UserState), e.ProgressPercentage)
    End Sub

    Private Sub bgwWrite_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted
        ' AndAlso skips reading e.Result when DoWork threw, because BackgroundWorker throws on
        ' Result access when Error is set.
        Dim ok As Boolean = e.Error Is Nothing AndAlso CBool(e.Result)
        Progress.SetResult(If(ok, "Completed", "Failed"), ok)
    End Sub
#End Region

End Class
