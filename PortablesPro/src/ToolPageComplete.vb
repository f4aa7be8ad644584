' Shows the outcome of a calibration or bump-test run and then stores follow-up data. Init lays
' out one result row per channel position and hides positions that were not selected. ShowResults
' turns each selected position's code in States into display text and a pass flag, copies the code
' into the matching data container, and marks the position done. Finish starts one of two
' background workers: one writes calibration due dates according to the radio choice, the other
' reads back bump due dates and can add stored bump results for positions that were not selected.
' Both workers end in one completion handler, which writes the container's data only when Done is
' set, so States must be filled before Init runs.
Imports Renriren
Imports Renriren.Controls
Imports Renriren.Device
Public Class ToolPageComplete
    Inherits ToolPage

    ''' <summary>
    ''' Set by Finish and cleared by btnMore_Click; the completion handler writes data and closes
    ''' the page only while it is True.
    ''' </summary>
    Private Done As Boolean = False
    ''' <summary>
    ''' Copied from the checkbox on the UI thread before the bump worker starts, so the worker never
    ''' reads the control.
    ''' </summary>
    Private IncludeExistingBump As Boolean = False
    ''' <summary>
    ''' Snapshot of the due-date radio buttons and date picker, passed to the calibration worker as
    ''' its argument so DoWork does not read controls.
    ''' </summary>
    Private Class CalDueController
        Public Enum CalDueMode
            [Default]
            [Existing]
            Custom
        End Enum

        Public Mode As CalDueMode
        Public CustomDate As DateTime
    End Class


    Public Sub New(str As String)
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Maps a 1-based channel position to one of the five result rows, e.g. 3 gives resItem3; any
    ''' other index gives Nothing.
    ''' </summary>
    Private ReadOnly Property ResultItem(ByVal idx As Integer) As ResultItem
        Get
            Select Case idx
                Case 1 : Return Me.resItem1
                Case 2 : Return Me.resItem2
                Case 3 : Return Me.resItem3
                Case 4 : Return Me.resItem4
                Case 5 : Return Me.resItem5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    Public Overrides Sub Init()
        MyBase.Init()

        For i As Integer = 1 To ActiveDevice.ChannelCount
            Dim ch As Channel
            ' On a GasPro a position goes through the physical channel mapping, which can give
            ' Nothing; other devices index Channels directly.
            If ActiveDevice.Type = DeviceType.GasPro Then
                ch = CType(ActiveDevice, GasPro).HarmonyChannelPhysical(i - 1)
            Else
                ch = ActiveDevice.Channels(i - 1)
            End If
            Dim resItem As PortablesPro.ResultItem = Me.ResultItem(i)
            If Not Container.CalPage.ChannelSelected(i) Then
                resItem.Visible = False
            Else
                resItem.Visible = True
            End If

            ' Inside this loop the count test always holds, so only the null check filters; the
            ' result text is cleared so no earlier text shows before ShowResults.
            If ActiveDevice.ChannelCount >= i AndAlso ch IsNot Nothing Then
                resItem.GasName = ch.Name
                resItem.Result = ""
            End If

        Next

        ' config covers the calibration types on a real device; existing covers every bump type.
        Dim config As Boolean = (Container.Type = FeatureType.CalibrationConfigure Or Container.Type = FeatureType.Calibration Or Container.Type = FeatureType.Calibration2) And Not ActiveDevice.IsVirtual
        Dim existing As Boolean = Container.Type = FeatureType.BumpTest Or Container.Type = FeatureType.BumpTest2 Or Container.Type = FeatureType.SensorBump
        Dim allBumps As Boolean = True

        ' allBumps stays True unless some unselected position has a channel with a nonzero
        ' SensorID, e.g. channels 1-3 selected and channel 4 with SensorID 12 gives False, which
        ' shows the existing-bump checkbox on a bump run.
        For i As Integer = 1 To ActiveDevice.ChannelCount

            Dim ch As Channel
            If ActiveDevice.Type = DeviceType.GasPro Then
                ch = CType(ActiveDevice, GasPro).HarmonyChannelPhysical(i - 1)
            Else
                ch = ActiveDevice.Channels(i - 1)
            End If

            If Not Container.CalPage.ChannelSelected(i) And ch IsNot Nothing Then
                If ch.SensorID <> 0 Then allBumps = False
            End If

        Next


        ' Outside calibration the second column is collapsed to zero width so the due-date panel
        ' takes no space.
        If config Then
            tlpInfo.ColumnStyles(1).SizeType = SizeType.AutoSize
            tlpInfo.ColumnStyles(1).Width = 100
        Else
            tlpInfo.ColumnStyles(1).SizeType = SizeType.Absolute
            tlpInfo.ColumnStyles(1).Width = 0
        End If
        tlpCal.Visible = config

        ' Every Init resets the due-date choice and checkbox; Finish stays disabled until
        ' ShowResults has filled the rows.
        radDefault.Checked = True
        chkExisting.LoadString()
        chkExisting.Visible = existing And Not allBumps
        chkExisting.Checked = False
        btnFinish.Enabled = False

        Call ShowResults()
    End Sub

    Private Sub ShowResults()

        ' IsVirtual is not part of config here; it is applied when tlpCal visibility is set below.
        Dim config As Boolean = Container.Type = FeatureType.CalibrationConfigure Or Container.Type = FeatureType.Calibration Or Container.Type = FeatureType.Calibration2
        Dim bump As Boolean = Container.Type = FeatureType.SensorBump Or Container.Type = FeatureType.BumpTest2 Or Container.Type = FeatureType.BumpTest

        Dim anySuccess As Boolean = False

        For idx As Integer = 1 To 5
            Dim resItem As PortablesPro.ResultItem = Me.ResultItem(idx)
            If Not Container.CalPage.ChannelSelected(idx) Then resItem.Visible = False
            If Container.CalPage.ChannelSelected(idx) Then
                If ActiveDevice.ChannelCount >= idx Then

                    Dim result As String
                    Dim success As Boolean
                    ' The raw code text is the default, so a device type not listed below shows
                    ' the number and never counts as passed.
                    result = States(idx - 1).ToString
                    success = False

                    Select Case ActiveDevice.Type
                        Case DeviceType.Harmony, DeviceType.GasPro, DeviceType.T4, DeviceType.T3

                            Dim res As Harmony.CAL_RESULT = States(idx - 1)

                            result = LoadEStr(res)
                            ' The two zero-drift codes also count as a pass alongside the plain
                            ' success codes.
                            Select Case res
                                Case Harmony.CAL_RESULT.CalResultSuccess,
                                     Harmony.CAL_RESULT.BumpResultSuccess,
                                     Harmony.CAL_RESULT.CalResultBadZeroHighDrift,
                                     Harmony.CAL_RESULT.CalResultBadZeroLowDrift
                                    success = True
                            End Select

                            ' The container at the same zero-based position receives the code,
                            ' cast by whether the run is a calibration or a bump.
                            If config Then
                                CType(Container.DataContainers(idx - 1), CalDataContainer).Result = res

                            ElseIf bump Then
                                CType(Container.DataContainers(idx - 1), BumpDataContainer).Result = res
                            End If

                    End Select

                    ResultItem(idx).Result = result
                    ResultItem(idx).Success = success
                    If success Then
                        anySuccess = True
                    End If
                    ' ChannelDone marks the position for the workers, which skip positions that
                    ' are not done.
                    CType(Container.Tag, CalDevice).SetChannelState(idx, If(success, CalDevice.ChannelState.CalibrateSuccess, CalDevice.ChannelState.ChannelFail))
                    Container.CalPage.ChannelDone(idx) = True
                End If
            End If
        Next
        ' The due-date panel appears only for a calibration on a real device with at least one
        ' passed channel.
        tlpCal.Visible = config And anySuccess And Not ActiveDevice.IsVirtual
        btnFinish.Enabled = True
    End Sub
    ''' <summary>
    ''' Resets every channel state to Idle and disables the page to stop a second click; virtual
    ''' devices close at once, and any other feature type closes without running a worker.
    ''' </summary>
    Private Sub btnFinish_Click(sender As Object, e As EventArgs) Handles btnFinish.Click
        Dim cal As CalDevice = CType(Me.Container.Tag, CalDevice)
        For idx As Integer = 1 To ActiveDevice.ChannelCount
            cal.SetChannelState(idx, CalDevice.ChannelState.Idle)
        Next

        Me.Enabled = False
        Done = True
        IncludeExistingBump = chkExisting.Checked
        If ActiveDevice.IsVirtual Then
            OnCancel()
            Return
        End If
        Select Case Container.Type
            Case FeatureType.Calibration2, FeatureType.Calibration, FeatureType.CalibrationConfigure
                If Not ActiveDevice.IsVirtual Then SetCalDue()
            Case FeatureType.BumpTest2, FeatureType.BumpTest, FeatureType.SensorBump
                If Not ActiveDevice.IsVirtual Then CompleteBump()
            Case Else
                OnCancel()
                Return
        End Select
    End Sub


    ''' <summary>
    ''' Restarts the run and, for a calibration on a real device, clears Done before writing due
    ''' dates, so the completion handler neither writes data nor closes the page.
    ''' </summary>
    Private Sub btnMore_Click(sender As Object, e As EventArgs)
        OnRestart()
        If ActiveDevice.IsVirtual Then
            Return
        Else
            Done = False
            Select Case Container.Type
                Case FeatureType.CalibrationConfigure, _
                    FeatureType.Calibration, _
                    FeatureType.Calibration2
                    SetCalDue()

            End Select

        End If
    End Sub

    Private Sub SetCalDue()
        Dim cdc As CalDueController = New CalDueController
        ' Custom takes priority over Maintain; if neither is checked the Default mode is used.
        cdc.Mode = If(radCustom.Checked, CalDueController.CalDueMode.Custom, If(radMaintain.Checked, CalDueController.CalDueMode.Existing, CalDueController.CalDueMode.Default))
        cdc.CustomDate = dtpCal.Value
        bgwCal.RunWorkerAsync(cdc)
    End Sub
    Private Sub CompleteBump()
        ' RunWorkerAsync throws while the worker is busy, so a repeat call is ignored.
        If bgwBump.IsBusy Then Return

        bgwBump.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' For each done position, a passed channel gets its due date from the chosen mode and a failed
    ''' one is given Now; the resulting CalDueDate is then copied into the container.
    ''' </summary>
    Private Sub bgwCal_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwCal.DoWork

        Dim cdc As CalDueController = CType(e.Argument, CalDueController)

        Dim ch As Channel

        For fbIndex As Integer = 1 To ActiveDevice.ChannelCount
            ' A GasPro channel is addressed by its own Index, which can differ from its position;
            ' other devices use the position itself.
            Dim chIndex As Integer
            If ActiveDevice.Type = DeviceType.GasPro Then
                ch = CType(ActiveDevice, GasPro).HarmonyChannelPhysical(fbIndex - 1)
                If ch Is Nothing Then Continue For
                chIndex = CType(ch, HarmonyChannel).Index
            Else
                ch = ActiveDevice.Channels(fbIndex - 1)
                chIndex = fbIndex
            End If

            If Container.CalPage.ChannelDone(fbIndex) Then
                If ResultItem(fbIndex).Success Then

                    Select Case cdc.Mode
                        Case CalDueController.CalDueMode.Existing
                            ActiveDevice.SetCalDueDate(chIndex, #1/1/1970#)

                        Case CalDueController.CalDueMode.Custom
                            ActiveDevice.SetCalDueDate(chIndex, cdc.CustomDate)

                        Case CalDueController.CalDueMode.Default
                            ' Default mode writes nothing and rereads the channel so that
                            ' CalDueDate reflects what the device holds.
                            ch.ReadFromDevice()

                    End Select


                Else
                    ActiveDevice.SetCalDueDate(chIndex, Now)
                End If
                ' T3 is not listed, so its containers get no CalDue value.
                Select Case ActiveDevice.Type
                    Case DeviceType.Harmony, DeviceType.GasPro, DeviceType.T4
                        With CType(ActiveDevice, Harmony)
                            CType(Container.DataContainers(fbIndex - 1), CalDataContainer).CalDue = CalcDate(ch.CalDueDate)
                        End With
                End Select
            End If
        Next

        ' Runs after every position has been handled.
        ActiveDevice.SetProcessState(FeatureType.StopCalibrate, Device.ProcessState.Normal)



    End Sub
    ''' <summary>
    ''' Done positions are reread and their bump due date is stored; when IncludeExistingBump is
    ''' set, other positions are looked up in the database and get a new container marked as a
    ''' passed bump.
    ''' </summary>
    Private Sub bgwBump_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwBump.DoWork
        Dim ch As HarmonyChannel

        For fbIndex As Integer = 1 To ActiveDevice.ChannelCount
            If ActiveDevice.Type = DeviceType.GasPro Then
                ch = CType(ActiveDevice, GasPro).HarmonyChannelPhysical(fbIndex - 1)
            Else
                ch = TryCast(ActiveDevice.Channels(fbIndex - 1), HarmonyChannel)
            End If
            ' A T3's channels are not Harmony channels, and a GasPro position may have no channel.
            If ch Is Nothing Then Continue For

            If Container.CalPage.ChannelDone(fbIndex) Then
                ch.ReadFromDevice()
                Select Case ActiveDevice.Type
                    Case DeviceType.Harmony, DeviceType.GasPro, DeviceType.T4
                        With CType(ActiveDevice, Harmony)
                            CType(Container.DataContainers(fbIndex - 1), BumpDataContainer).BumpDue = CalcDate(ch.BumpDueDateTime)
                        End With
                End Select

            ElseIf IncludeExistingBump Then
                ch.ReadFromDevice()
                ' The returned list is read by position: element 0 is the bump type and element 1
                ' is the criteria.
                Dim bd As List(Of Object) = ActiveDevice.DBComms.GetLatestSensorBumpTest(ActiveDevice.Serial, ch.DisplayName, ch.BumpDueDate)

                If bd.Count > 0 Then
                    Dim bumpData As New BumpDataContainer
                    With bumpData
                        .AlarmOne = ch.Alarm1Level
                        .AlarmTwo = ch.Alarm2Level
                        .BumpCriteria = CStr(bd(1))
                        .BumpDue = CalcDate(ch.BumpDueDate)
                        .BumpType = CInt(bd(0))
                        .GasName = ch.DisplayName
                        .GasUnit = LoadEStr(ch.DisplayUnits)
                        .Range = ch.Range
                        .Result = Harmony.CAL_RESULT.BumpResultSuccess
                        ' Replaces the container at this position so that WriteData includes the
                        ' stored result.
                        Container.DataContainers(fbIndex - 1) = CType(bumpData, ToolDataContainer)
                    End With
                End If

            End If
        Next


    End Sub


    ''' <summary>
    ''' Both workers finish here; on an error a failure message is shown and the page closes without
    ''' writing data.
    ''' </summary>
    Private Sub bgw_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles _
         bgwCal.RunWorkerCompleted, bgwBump.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            CrowconMessageBox(ParentForm, LoadStr("Failed"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            OnCancel()
            Return
        End If
        If Done Then
            Container.WriteData()
            OnCancel()
        End If
    End Sub

    ''' <summary>
    ''' Holds one raw result code per channel position, zero-based, and must be filled before Init
    ''' because ShowResults reads it by position.
    ''' </summary>
    Public States As List(Of Integer)
End Class
