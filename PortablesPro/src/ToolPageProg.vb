' Runs a calibration or bump step on the active device's selected channels in the background and
' shows each channel's progress. Init shows one progress item per selected, unfinished channel and
' starts the worker. The worker sends each channel its settings and a start command, then polls
' until no selected, unfinished channel is busy. Each progress report carries the channel number
' as the percentage and a code as the user state. The handler turns that code into a continuous
' bar, a timed bar or a pass/fail result, and States goes to CompletePage on success.
Imports Renriren.Device

Public Class ToolPageProg
    Inherits Crowcon.Controls.ToolPage

    ''' <summary>
    ''' State value meaning a channel is still running. States starts with every entry set to it,
    ''' and polling continues while any selected, unfinished channel still reports it.
    ''' </summary>
    Private BusyCode As Integer = 1

    Public Sub New(ByVal str As String)
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblInfo.Text = LoadStr(str)
    End Sub

    ''' <summary>
    ''' Maps a one-based channel number to its progress item. Numbers outside 1 to 5 give Nothing,
    ''' so Init and the progress handler rely on ChannelCount being at most five.
    ''' </summary>
    Private Function GetChannel(ByVal idx As Integer) As ProgItem
        Select Case idx
            Case 1
                Return progChan1
            Case 2
                Return progChan2
            Case 3
                Return progChan3
            Case 4
                Return progChan4
            Case 5
                Return progChan5
            Case Else
                Return Nothing
        End Select
    End Function

    Public Overrides Sub Init()
        Dim cp As pgCalibrate = Container.CalPage

        For i As Integer = 1 To ActiveDevice.ChannelCount
            Dim tmp As ProgItem = GetChannel(i)
            ' For Harmony devices, the name comes from the physical channel at the zero-based
            ' index.
            If (Container.CalPage.ChannelSelected(i)) And Not (Container.CalPage.ChannelDone(i)) Then
                tmp.Visible = True
                Dim name As String
                If ActiveDevice.Type = DeviceType.Harmony Then
                    name = CType(ActiveDevice, GasPro).HarmonyChannelPhysical(i - 1).Name
                Else
                    name = CType(ActiveDevice, Crowcon.Device.Device).GasName(i)
                End If

                tmp.Init(name)
            Else
                tmp.Visible = False
            End If

            ' Every item, hidden or not, is reset to busy at zero, so a repeated Init starts from
            ' an empty bar.
            GetChannel(i).prgBar.Mode = Crowcon.Controls.ProgressBar.ProgressBarMode.Busy
            GetChannel(i).prgBar.Value = 0
        Next

        ' A run already in progress is left alone rather than restarted.
        If Not bgwProgress.IsBusy Then
            bgwProgress.RunWorkerAsync()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs)
        OnCancel()
    End Sub

    Private Sub bgwProgress_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwProgress.DoWork
        ' A virtual device succeeds at once, with no progress reported.
        If ActiveDevice.IsVirtual Then
            e.Result = True
            Exit Sub
        End If

        e.Result = False
        If ActiveDevice.Type = DeviceType.Harmony OrElse ActiveDevice.Type = DeviceType.Palm Then
            ' If SetProtect fails, Result stays False and the completion handler shows the
            ' failure.
            If Not CType(ActiveDevice, Harmony).SetProtect() Then
                Exit Sub
            End If
        End If

        Dim pg As pgCalibrate = Container.CalPage

        For i As Integer = 1 To ActiveDevice.ChannelCount
            Dim channel As Channel, cIdx As Integer

            ' Device calls use cIdx, which is the Harmony physical channel's own Index, otherwise
            ' the one-based loop number.
            If ActiveDevice.Type = DeviceType.Harmony Then
                channel = CType(ActiveDevice, GasPro).HarmonyChannelPhysical(i - 1)
                If channel IsNot Nothing Then
                    cIdx = CType(channel, HarmonyChannel).Index
                End If
            Else
                channel = ActiveDevice.Channels(i - 1)
                cIdx = i
            End If

            If (pg.ChannelSelected(i)) And Not (Container.CalPage.ChannelDone(i)) Then
                ' -1 makes the progress handler show a continuous bar; bump tests replace it with
                ' a duration.
                Dim stateArg As Integer = -1
                Select Case Container.Type
                    Case FeatureType.Zero, FeatureType.Span, FeatureType.Recal
                        If Not ActiveDevice.SetProcessValue(Container.Type, pg(i), cIdx) Then
                            e.Result = False
                            Exit Sub
                        End If
                        ' This reading is taken after the target is set but before the process
                        ' starts, and is kept as the pre-calibration value.
                        CType(Container.DataContainers(i - 1), Crowcon.Controls.CalDataContainer).PreCal = CType(ActiveDevice, Crowcon.Device.Device).Operational.Value(cIdx)
                    Case FeatureType.BumpT90, FeatureType.BumpN, FeatureType.BumpTCD
                        Dim testSettings As New List(Of Object)
                        testSettings.Add(pg(i))
                        testSettings.Add(channel.BumpLimit)
                        testSettings.Add(channel.SerialBumpInterval)
                        testSettings.Add(channel.BumpStabTime)
                        ' Index 3 is BumpStabTime, so the bar for a bump test runs for that time.
                        stateArg = CInt(testSettings(3))
                        If Not ActiveDevice.SetProcessValue(Container.Type, testSettings, cIdx) Then
                            e.Result = False
                            Exit Sub
                        End If
                End Select
                If Not ActiveDevice.SetProcessState(Container.Type, 1, cIdx) Then
                    e.Result = False
                    Exit Sub
                End If
                bgwProgress.ReportProgress(i, stateArg)
            End If
        Next
        Dim test As Boolean = False
        States = New List(Of Integer)
        ' Entries for skipped channels stay at BusyCode, which is harmless because the loop only
        ' checks selected, unfinished channels.
        For i As Integer = 1 To ActiveDevice.ChannelCount
            States.Add(BusyCode)
        Next

        Dim cItem As Integer
        ' Example: with three channels and channel 2 unselected, States starts as 1,1,1. If
        ' channel 1 returns 0 while channel 3 returns 1, only channel 1 is reported with -2, and
        ' the loop repeats until channel 3 leaves 1.
        While Not (test)
            test = True
            For i As Integer = 1 To ActiveDevice.ChannelCount
                If (Container.CalPage.ChannelSelected(i)) And Not (Container.CalPage.ChannelDone(i)) Then
                    If States(i - 1) = BusyCode Then
                        If ActiveDevice.Type = DeviceType.Harmony Then
                            cItem = CType(ActiveDevice, GasPro).HarmonyChannelPhysical(i - 1).Index
                        Else
                            cItem = i
                        End If
                        States(i - 1) = ActiveDevice.GetProcessState(Container.Type, cItem)
                        If States(i - 1) = BusyCode Then
                            test = False
                        Else
                            Select Case Container.Type
                                Case FeatureType.Zero, FeatureType.Span, FeatureType.Recal
                                    CType(Container.DataContainers(i - 1), Crowcon.Controls.CalDataContainer).PostCal = CType(ActiveDevice, Crowcon.Device.Device).Operational.Value(cItem)
                            End Select
                            bgwProgress.ReportProgress(i, -2)
                        End If
                    End If
                End If
            Next
        End While
        e.Result = True
    End Sub

    Private Sub bgwProgress_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwProgress.ProgressChanged
        ' ProgressPercentage holds the channel number, not a percentage.
        Dim tmp As ProgItem = GetChannel(e.ProgressPercentage)

        Select Case CType(e.UserState, Integer)
            Case Is = -2 'Complete
                tmp.StopProg()

                Dim cal As CalDevice = Container.Tag
                Dim chanState As CalDevice.ChannelState = CalDevice.ChannelState.Fail
                ' Final states 0, 9 and 15 count as a pass; any other value fails the channel.
                Select Case States(e.ProgressPercentage - 1)
                    Case 0, 9, 15
                        chanState = CalDevice.ChannelState.Pass
                End Select
                cal.SetChannelState(e.ProgressPercentage, chanState)

            Case Is = -1
                tmp.Continuous = True

            Case Else
                tmp.Continuous = False
                ' Any other code is a duration for a timed bar.
                tmp.StartProg(e.UserState)
        End Select
    End Sub

    ''' <summary>
    ''' Holds one entry per channel, zero-based, with the last state polled from the device.
    ''' </summary>
    Public States As List(Of Integer)
    Public CompletePage As ToolPageComplete
    Private Sub bgwProgress_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwProgress.RunWorkerCompleted
        If e.Error Is Nothing AndAlso CBool(e.Result) Then
            ' CompletePage must be assigned before a successful run ends.
            CompletePage.States = States
            OnNextPage()
        Else
            ' A worker exception, a failed device call or a false Result all end here.
            CrowconMessageBox(ParentForm, LoadStr("Failed"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            OnCancel()
        End If
    End Sub
End Class
