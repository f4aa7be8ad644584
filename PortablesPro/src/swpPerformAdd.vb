' Applies the wizard's list of sensor additions to the connected device on a background worker,
' then lets the user continue or retry. Init resets the progress bar, hides the button, locks the
' home button and starts the worker. For a T4 or GasPro, the worker detaches old channel data from
' each target bay. For a GasPro it also re-slots the calibration entries by channel index. It then
' writes bay type, channel links, characterisation, optional defaults and cross-cal, and finally
' clears faults and enables test gas. RunWorkerCompleted turns the outcome into PageResult, which
' decides whether btnNext advances or reruns Init.
Imports Renriren.Device
Imports Renriren.Controls

Public Class swpPerformAdd
    Inherits Renriren.Controls.ServiceWizardPage

    ''' <summary>
    ''' Only RunWorkerCompleted sets this, to True when the worker raised no exception and returned
    ''' True; btnNext_Click reads it to choose between advancing and retrying.
    ''' </summary>
    Public PageResult As Boolean            'this is set at the end of a page, on Next, and used as a condition within the main form
    ''' <summary>
    ''' Chooses the mode written with characterisation for flammable bay types: Atex gives 1 and UL
    ''' gives 2.
    ''' </summary>
    Public FlamCertification As CertificationType = CertificationType.Atex

    Enum CertificationType
        Atex
        UL
    End Enum

    Sub New(ByVal wzd As ServiceWizard)
        MyBase.New(wzd)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Init is also the retry path, so every run starts from an empty bar whose maximum is the
    ''' number of sensor additions.
    ''' </summary>
    Public Overrides Sub Init()
        With Wizard.Data.SensorAdditions
            prgAdd.Value = 0
            prgAdd.Max = .Count
            prgAdd.Text = ""
            btnNext.Visible = False

            LockHomeButton(True)
            ' btnNext is hidden just before this, so Retry cannot call Init again while the worker
            ' is busy.
            bgwAdd.RunWorkerAsync()
        End With
    End Sub

    Private Sub bgwAdd_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwAdd.DoWork
        Dim dp As Portable
        Dim BayMode As Integer

        ' Result starts False, so every early Exit Sub below reports failure.
        e.Result = False

        'get reference to data structure
        Dim Sensors As List(Of ServiceWizard.AddSensorDetails) = Wizard.Data.SensorAdditions

        ' Starts at 1 and changes only for flammable and clandestine bay types.
        BayMode = 1
        dp = Nothing

        'populate the device object with default values where new device configuration is used (for the first time)
        If ActiveDevice?.Type = DeviceType.T4 Then
            dp = New T4
        ElseIf ActiveDevice?.Type = DeviceType.GasPro Then
            dp = New GasPro
        End If

        If dp IsNot Nothing Then
            ' dp is never written to the device; it only supplies default alarm values for T4
            ' channels when IncludeDefaults is set.
            dp.LoadDefaults()

            ' clear any old sensor references
            For Each item In Sensors
                Select Case ActiveDevice.Type
                    Case DeviceType.GasPro, DeviceType.T4
                        ' item.Index is the 1-based bay number, while Bays is zero-based, so Index
                        ' 1 selects Bays(0).
                        Dim bay As HarmonyBay = ActiveDevice.Bays(item.Index - 1)
                        For channel As Integer = 1 To 2
                            If bay.Channel(channel) IsNot Nothing Then

                                ' Zeroing the sensor IDs and bay links, and writing the zeroed
                                ' characterisation, detaches the previous sensors before the new
                                ' ones are configured.
                                bay.Channel(channel).SensorID = 0
                                bay.Channel(channel).Bay = Nothing

                                bay.Channel(channel).Characterisation.SensorID = 0
                                bay.Channel(channel).Characterisation.BayIndex = 0
                                bay.Channel(channel).Characterisation.WriteToDevice()

                            End If
                        Next

                End Select
            Next

            ' this relies on the Cal data being re-ordered -- so that the DUALSENS items are in the same place
            ' Cal data should refer to Bay Number/Channel only


            If ActiveDevice.Type = DeviceType.GasPro Then
                ' newcal has five slots (0 to 4). Each matched cal moves to slot ChannelIndex-1
                ' and takes that ChannelIndex as its Index. For example, a cal found at idx 0
                ' whose sensor has GasChannel1.ChannelIndex 3 ends up in newcal(2) with Index 3.
                Dim newcal(4) As ServiceWizard.CalSensorDetails
                For idx As Integer = 0 To 4
                    For Each item In Sensors
                        ' The null-conditional chain treats a missing wizard, data set or cal
                        ' entry as no match.
                        If Wizard?.Data?.SensorCals(idx)?.SensorDetailsIndex = item.Index Then 'This cal is for this configured sensor?
                            ' Dual cals are placed by the sensor's second gas channel, single cals
                            ' by its first.
                            If Not Wizard.Data.SensorCals(idx).IsDual Then
                                'Update the index to point to the correct gas datanbase item
                                newcal(item.GasChannel1.ChannelIndex - 1) = Wizard.Data.SensorCals(idx)
                                Wizard.Data.SensorCals(idx).Index = item.GasChannel1.ChannelIndex
                            Else
                                'Update the index to point to the correct gas datanbase item
                                newcal(item.GasChannel2.ChannelIndex - 1) = Wizard.Data.SensorCals(idx)
                                Wizard.Data.SensorCals(idx).Index = item.GasChannel2.ChannelIndex
                            End If
                        End If
                    Next
                Next
                ' The whole array is replaced, so any cal that matched no sensor addition is not
                ' carried over.
                Wizard.Data.SensorCals = newcal
            End If
            For Each item In Sensors
                ' update device configuration
                Select Case ActiveDevice.Type
                    Case DeviceType.GasPro, DeviceType.T4

                        Dim bay As HarmonyBay = ActiveDevice.Bays(item.Index - 1)

                        ' with T4 the Bay Index takes bays 3 & 4, so write the sensor type here
                        bay.SensorType = item.Type
                        ' Channel B is linked only for a cross_cal_pump bay on a GasPro; every
                        ' other case writes 0.
                        bay.ChannelAID = item.GasChannel1.ChannelIndex
                        If item.Type = Harmony.BAYTYPE.cross_cal_pump And Me.ActiveDevice.Type = DeviceType.GasPro Then
                            bay.ChannelBID = item.GasChannel2.ChannelIndex
                        Else
                            bay.ChannelBID = 0
                        End If
                        ' colr and t4_tox leave BayMode at its current value.
                        Select Case item.Type
                            ' get FLAM cert from wizard Cert selection

                            Case Harmony.BAYTYPE.si_flam, Harmony.BAYTYPE.colr_flam, Harmony.BAYTYPE.t4_flam
                                If FlamCertification = CertificationType.Atex Then
                                    BayMode = 1
                                Else
                                    BayMode = 2
                                End If

                            Case Harmony.BAYTYPE.clandestine
                                ' Alarms -- if this T4 should be replacing a Clandestine CH4, then we need to be careful about the Bay Type
                                '           if set to 9 (SI) the device will not accept ALARM_ALL_ACTIVE
                                BayMode = 9

                            Case Harmony.BAYTYPE.colr

                            Case Harmony.BAYTYPE.t4_tox

                        End Select

                        ' The bay is written before its channels are linked and characterised; on
                        ' failure the worker stops without reporting progress for this sensor.
                        If bay.WriteToDevice() = False Then Exit Sub

                        bay.LinkChannels()
                        For c As Integer = 1 To 2
                            ' A channel with no gas item for this sensor is left unconfigured.
                            Dim SCD As GasDatabaseComms.GasItem = item.GasChannel(c)

                            If SCD IsNot Nothing Then
                                'database load requires the type in the BaySensor field
                                bay.Channel(c).Characterisation = New Harmony.CharacterisationData(ActiveDevice, SCD.ID, BayMode)

                                If bay.Channel(c).Characterisation.WriteToDevice() = False Then Exit Sub
                                bay.Channel(c).SensorID = bay.Channel(c).Characterisation.SensorID

                                ' For a T4, both channels copy their alarm, exposure, log and PID
                                ' settings from the default object's HarmonyChannel at the same
                                ' bay index. For a GasPro, fixed values are used: levels 0, type
                                ' 1, no latching and PID factor 1.
                                If item.IncludeDefaults Then
                                    Select Case ActiveDevice.Type
                                        Case DeviceType.T4
                                            With CType(dp, T4)
                                                bay(c).Alarm1Level = .HarmonyChannel(item.Index - 1).Alarm1Level
                                                bay(c).Alarm1Type = .HarmonyChannel(item.Index - 1).Alarm1Type
                                                bay(c).Alarm1Latching = .HarmonyChannel(item.Index - 1).Alarm1Latching
                                                bay(c).Alarm2Level = .HarmonyChannel(item.Index - 1).Alarm2Level
                                                bay(c).Alarm2Type = .HarmonyChannel(item.Index - 1).Alarm2Type
                                                bay(c).STWA = .HarmonyChannel(item.Index - 1).STWA
                                                bay(c).LTWA = .HarmonyChannel(item.Index - 1).LTWA
                                                bay.Channel(c).LogThreshold = .HarmonyChannel(item.Index - 1).LogThreshold
                                                bay.Channel(c).PIDCorrectionFactor = .HarmonyChannel(item.Index - 1).PIDCorrectionFactor
                                            End With

                                        Case DeviceType.GasPro
                                            With CType(dp, GasPro)
                                                bay.Channel(c).DisplayName = bay.Channel(c).Characterisation.DisplayName
                                                bay(c).Alarm1Level = 0
                                                bay(c).Alarm2Level = 0
                                                bay(c).Alarm1Type = 1
                                                bay(c).Alarm2Type = 1
                                                bay(c).Alarm1Latching = 0
                                                bay(c).STWA = 0
                                                bay(c).LTWA = 0
                                                bay.Channel(c).PIDCorrectionFactor = 1
                                            End With
                                    End Select   '.DeviceType
                                End If  '.IncludeDefaults

                                ' For a clandestine device with a clandestine bay, clandestine
                                ' mode is set to 0 before the channel write; failure ends the
                                ' worker.
                                If ActiveDevice.IsClandestine And bay.SensorType = Harmony.BAYTYPE.clandestine Then
                                    If Not ActiveDevice.SetProcessState(FeatureType.CLANDESTINE_MODE, 0) Then Exit Sub
                                End If

                                ' The channel is written last, so it carries the defaults and
                                ' SensorID set above.
                                If bay.Channel(c).WriteToDevice() = False Then Exit Sub
                            End If
                        Next

                        Dim harm As Harmony = CType(ActiveDevice, Harmony)
                        'get summary of channels present
                        If harm.Identification.ReadFromDevice() = False Then Exit Sub
                        If harm.HarmonyIdentification.SoftwareVersion >= 1.25 Then
                            For chan As Integer = 1 To 2
                                If bay.Channel(chan) IsNot Nothing Then
                                    If bay.Channel(chan).SensorID = 1004 Or bay.Channel(chan).SensorID = 1026 Then
                                        bay.Channel(chan).WriteCrossCal()
                                    End If
                                End If
                            Next
                        End If

                        ' The percentage is ignored; ProgressChanged adds one per call, so the bar
                        ' counts fully configured sensors.
                        bgwAdd.ReportProgress(0)
                End Select   'sensor type

            Next

            ' Run once after all sensors, in this order; Result becomes True only if both calls
            ' succeed.
            If ActiveDevice.SetProcessState(FeatureType.CLEAR_FAULTS, 1) = False Then Exit Sub
            If ActiveDevice.SetProcessState(FeatureType.TEST_GAS_ENABLE, 1) = False Then Exit Sub

            e.Result = True

        End If
    End Sub

    Private Sub bgwAdd_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwAdd.ProgressChanged
        prgAdd.Value += 1
    End Sub

    ''' <summary>
    ''' AndAlso matters here: when e.Error is set, reading e.Result throws, so Result is read only
    ''' when no exception occurred.
    ''' </summary>
    Private Sub bgwAdd_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwAdd.RunWorkerCompleted
        LockHomeButton(False)

        If e.Error Is Nothing AndAlso e.Result = True Then
            prgAdd.Text = LoadStr("Completed")

            ' The wizard event records whether the write succeeded, and the button label becomes
            ' Next or Retry to match.
            AddWizardEvent(True, "Write")

            btnNext.Text = LoadStr("Next")
        Else
            prgAdd.Text = LoadStr("FailedConfiguringDevice")

            AddWizardEvent(False, "Write")

            btnNext.Text = LoadStr("Retry")
        End If

        PageResult = e.Error Is Nothing AndAlso CBool(e.Result)

        ' The bar is filled regardless of outcome, since a failed run stops short of Max.
        prgAdd.Value = prgAdd.Max
        btnNext.Visible = True
    End Sub

    ''' <summary>
    ''' Retry calls Init, which reruns the whole sequence from the first sensor, including clearing
    ''' channels and re-slotting the GasPro cals.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If PageResult = True Then
            OnNextPage()
        Else
            Init()
        End If
    End Sub

End Class
