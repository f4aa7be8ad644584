' Edits the channel and bay configuration of a four-channel T4 device. The T4 page reads four bays
' and four channels from the device on one background worker, then loads them into BaySection and
' ChanSection. On write it queues the changed sections and passes them to a second worker, which
' writes bays, gas characterisations and channel data, then ends the session. A modal progress
' dialog blocks the UI thread while the write runs. The IsInit flag, raised from Init until
' loading completes, stops bay-change events from rebuilding the channel section.
Imports Renriren.Device
Imports ConfigurableConnection
Imports System.ComponentModel

Partial Public Class confT4Chan
    Inherits Crowcon.Controls.ConfigSection

    Public Function IsCharacterisationChanged(ByVal i As Integer) As Boolean
        ' An unselected gas combo (-1) counts as changed, so WriteToActive queues that channel and
        ' GetCharacterisationID supplies 0 as its gas ID.
        Return cmbGas(i).SelectedIndex = -1 Or cmbGas(i).IsChanged
    End Function

    Public Function GetCharacterisationID(ByVal i As Integer) As Integer
        ' Returns 0 when nothing is selected, otherwise the ID carried by the selected
        ' ComboGasItem.
        If cmbGas(i).SelectedIndex < 0 Then
            Return 0
        Else
            Return CType(cmbGas(i).SelectedItem, ComboGasItem).ID
        End If
    End Function

    ''' <summary>
    ''' The combo shows each item through ToString, so users see Text while ID travels with the
    ''' selection.
    ''' </summary>
    Private Class ComboGasItem
        Public ID As Integer
        Public Text As String

        Public Overrides Function ToString() As String
            Return Text
        End Function

    End Class

    Private Sub cmbFactor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFactor.SelectedIndexChanged
        'Handle factor list changed event, update the numeric as well

        If bUpdatingFactor = True Then
            Exit Sub
        End If

        bUpdatingFactor = True

        ' Starts from the current numeric value, so selecting an item without a tag leaves the
        ' number unchanged.
        Dim newvalue As Single = nudFactor4.Value
        'Is there a selected item with a tag?
        If Not (cmbFactor.SelectedTag Is Nothing) Then
            newvalue = cmbFactor.SelectedTag
        End If
        nudFactor4.Value = newvalue

        bUpdatingFactor = False

    End Sub

    Private Sub nudFactor4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFactor4.TextChanged
        'Handle numeric event changed, check that the value is in the list of items and that that item is selected (or choose 'Other')

        If bUpdatingFactor = True Then
            Exit Sub
        End If
        ' With no items there is nothing to select, and Items.Count - 1 would give -1.
        If cmbFactor.Items.Count = 0 Then
            Exit Sub
        End If

        bUpdatingFactor = True

        ' The last item is the fallback ('Other'). For example, typed text "1.5" with a 1.5 tag at
        ' index 2 selects index 2, while unparsable text such as "abc" selects the last index.
        Dim ix As Integer = cmbFactor.Items.Count() - 1
        Dim fValue As Single
        ' This handler listens to TextChanged, so it runs on every keystroke, not only when the
        ' value is committed.
        If Single.TryParse(nudFactor4.Text, fValue) AndAlso cmbFactor.ContainsTag(fValue, True) Then
            ix = cmbFactor.GetIndexByTag(fValue)
        Else
            ix = cmbFactor.Items.Count - 1
        End If

        cmbFactor.SelectedIndex = ix
        cmbFactor.Refresh()
        bUpdatingFactor = False

    End Sub

End Class

Public Class pgT4Sensors
    Inherits Crowcon.Controls.ConfigPage

    Dim IsInit As Boolean = False
    ''' <summary>
    ''' Values 1 to 4 equal the channel numbers. WriteToActive casts its loop index straight to
    ''' SectionID, and the write worker passes SectionID as the channel number and as the progress
    ''' value.
    ''' </summary>
    Private Enum SectionID
        None = 0
        Channel1Char = 1
        Channel2Char = 2
        Channel3Char = 3
        Channel4Char = 4
        BayData = 5
        ChannelData = 6
    End Enum

    ''' <summary>
    ''' Data is only set for characterisation entries, where it holds the chosen gas ID.
    ''' </summary>
    Private Class T4Section
        Property SectionID As SectionID
        Property Data As Integer

        Public Sub New(sect As SectionID, Optional ByVal d As Integer = 0)
            Me.SectionID = sect
            Data = d
        End Sub
    End Class


    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private WithEvents bgwInit As New BackgroundWorker
    Private WithEvents bgwWrite As New BackgroundWorker

    Public Overrides Sub Init()
        MyBase.Init()

        ' IsInit is raised before loading so BaySection_BayChangeSelected ignores events until
        ' bgwInit completes. The page stays disabled until then.
        IsInit = True
        Me.Enabled = False
        If Not bgwInit.IsBusy Then
            bgwInit.RunWorkerAsync()
        End If
    End Sub

    Public Overrides Function WriteToActive() As Boolean

        ' Each write gets a new dialog, and the bgwWrite handlers report to whichever dialog this
        ' field holds.
        Progress = New Crowcon.Controls.dlgProgress

        Me.Enabled = False

        Dim list As New List(Of T4Section)
        If BaySection.IsChanged Then
            ' Copies the section's UI values into the device data objects that bgwWrite then
            ' sends.
            BaySection.TryToDataStructure()
            list.Add(New T4Section(SectionID.BayData))
        End If
        If ChanSection.IsChanged Then
            ChanSection.TryToDataStructure()
            list.Add(New T4Section(SectionID.ChannelData))
        End If
        For i As Integer = 1 To 4 Step 1
            If ChanSection.IsCharacterisationChanged(i) Then
                list.Add(New T4Section(CType(i, SectionID), ChanSection.GetCharacterisationID(i)))
            End If
        Next

        Progress.InitProgress(list.Count, LoadStr("WritingToDevice"))
        bgwWrite.WorkerReportsProgress = True
        bgwWrite.RunWorkerAsync(list)
        ' Blocks until the dialog closes. The worker's progress and completion events still reach
        ' the dialog, and completion sets its result.
        Progress.ShowDialog() 'Start it here to block this thread!
        'Result is updated when progress window is closed

        If Not bgwInit.IsBusy Then
            IsInit = True
            bgwInit.RunWorkerAsync()
        End If

        Return True


    End Function

    Public Overrides Function WriteCopyToDatabase(ByVal name As String) As Boolean
        'Create a copy of the device, all data objects and gas characterisations
        Dim dev As T4 = (New DeviceFactory).GetDevice(Of T4)(name, Device)

        Dim cont As System.Windows.Forms.Control
        For Each cont In Controls
            If TypeOf cont Is Crowcon.Controls.ConfigSection Then
                Dim sect As Crowcon.Controls.ConfigSection = cont
                sect.Device = dev
                sect.TryToDataStructure()
                sect.Device = Device
            End If
        Next
        Return CType(dev.Configuration, DeviceDataObject).WriteToDatabase(False)  'CalibrationID doesn't matter for T4 devices
    End Function

    Public Overrides Sub LoadConfig(ByVal dev As Crowcon.Device.Device)
        ChanSection.LoadConfig(dev)
    End Sub

    Private Sub BaySection_BayChangeSelected(sender As Object, e As confT4Bay.BayChangedEventArgs) Handles BaySection.BayChangeSelected


        ' While loading, bay changes are ignored, and the channel section is built from the loaded
        ' data by TryInit instead.
        If IsInit = True Then
            Exit Sub
        End If
        ChanSection.BayChange(e.Index, e.Type)

        CheckChanVisible()

    End Sub

    ''' <summary>
    ''' ChanSection is kept in Controls only while it is Visible. When re-added it is brought to the
    ''' front.
    ''' </summary>
    Private Sub CheckChanVisible()
        If ChanSection.Visible Then

            If Not Me.Controls.Contains(ChanSection) Then

                Me.Controls.Add(ChanSection)
                ChanSection.BringToFront()

            End If
        Else
            If Me.Controls.Contains(ChanSection) Then
                'A section has been removed, break the chain
                Me.Controls.Remove(ChanSection)

            End If

        End If
    End Sub

    Private Sub bgwInit_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwInit.DoWork

        ' Virtual devices read nothing. A failed bay read ends the work before any channel is
        ' read, and a failed channel read skips the remaining channels. Completion still runs
        ' either way.
        If Device.IsVirtual Then
        Else
            Dim dev As T4 = Device
            Dim i As Integer
            For i = 1 To 4 Step 1
                If dev.HarmonyBay(i - 1).ReadFromDevice() = False Then
                    Exit Sub   'Background worker
                End If
            Next
            For i = 1 To 4 Step 1
                If dev.HarmonyChannel(i - 1).ReadFromDevice() = False Then
                    Exit For   'Background worker
                End If
            Next

        End If


        'Read all data objects here and store

    End Sub

    Private Sub bgwInit_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted


        ' With no device the page stays disabled and IsInit stays True.
        If Device Is Nothing Then
            Exit Sub
        End If
        BaySection.SuspendDrawing()
        ChanSection.SuspendDrawing()
        ChanSection.IsInit = True

        TryInit(BaySection)
        TryInit(ChanSection)

        CheckChanVisible()

        BaySection.ResumeDrawing()
        ChanSection.ResumeDrawing()
        Me.RefreshScrollbar()

        Me.Enabled = True
        IsInit = False

    End Sub

    Private Sub bgwWrite_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles bgwWrite.DoWork

        Dim list As List(Of T4Section) = e.Argument
        Dim bAtLeastOneGasChanWritten As Boolean = False

        Dim dev As T4 = Device
        e.Result = False
        ' Without an admin licence, a real device must pass CheckID. Otherwise Result stays False
        ' and the dialog reports "Failed".
        If LicenseManager.Type < Crowcon.Controls.LicenceType.Admin AndAlso Device.IsVirtual = False _
             AndAlso Device.CheckID(Device.Serial) = False Then
            'Not unlocked, not virtual and multiple serial number
            Exit Sub
        End If


        ' Every bay is written, not only the changed one. Any failure ends the work with Result
        ' False.
        If ContainsSection(list, SectionID.BayData) And Device.IsVirtual = False Then
            bgwWrite.ReportProgress(0, "WritingSensorData")
            For Each bay As HarmonyBay In dev.Bays
                If bay.WriteToDevice(Nothing, Nothing) = False Then
                    Exit Sub
                End If
            Next
        End If

        ' Virtual devices skip characterisation. Entries outside Channel1Char..Channel4Char are
        ' bay or channel data and are skipped.
        For Each sec As T4Section In list
            If Device.IsVirtual Then
                Exit For
            End If
            If (sec.SectionID < SectionID.Channel1Char) Or (sec.SectionID > SectionID.Channel4Char) Then
                Continue For
            End If
            bgwWrite.ReportProgress(sec.SectionID, "WritingGasCharacterisationData")
            bAtLeastOneGasChanWritten = True
            ' On failure the session-end steps below never run.
            If dev.SetGasCharacterisation(sec.SectionID, sec.Data, bgwWrite) = False Then
                Exit Sub
            End If
        Next

        If ContainsSection(list, SectionID.ChannelData) Then
            bgwWrite.ReportProgress(0, "WritingChannelSettingsAlarmData")
            For Each ch As HarmonyChannel In dev.Channels
                ' A virtual device has its channels saved to the database instead of the device.
                If dev.IsVirtual Then
                    If ch.WriteToDatabase(False) Then
                        Continue For
                    Else
                        Exit Sub
                    End If
                End If

                If ch.WriteToDevice(Nothing, Nothing) = False Then
                    Exit Sub
                End If
            Next
        End If

        bgwWrite.ReportProgress(0, "VerifyingData")
        ' Result becomes True only if the session ends. When any gas characterisation was written,
        ' WriteEndSession2 must also succeed.
        If dev.SetProcessState(Crowcon.Device.FeatureType.WriteEndSession, 1) Then

            If bAtLeastOneGasChanWritten Then
                bgwWrite.ReportProgress(0, "ReinitialisingSensors")
                If dev.SetProcessState(Crowcon.Device.FeatureType.WriteEndSession2, 1) = False Then
                    Exit Sub
                End If
            End If

            e.Result = True
        End If

    End Sub

    ''' <summary>
    ''' Linear search. Duplicate entries make no difference.
    ''' </summary>
    Private Function ContainsSection(list As List(Of T4Section), sect As SectionID) As Boolean
        For Each s As T4Section In list
            If s.SectionID = sect Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub bgwWrite_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bgwWrite.ProgressChanged

        Progress.SetProgressMessage(e.UserState, e.ProgressPercentage)
    End Sub

    Private Sub bgwWrite_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted
        ' AndAlso skips reading e.Result when DoWork threw, since reading it in that case raises
        ' the stored exception.
        Dim bOk As Boolean = e.Error Is Nothing AndAlso CBool(e.Result)
        Progress.SetResult(If(bOk, "Completed", "Failed"), bOk)
    End Sub

End Class
