' A settings panel for the device's sounder: it shows the stored alarm and TWA tunes and the
' volume in combo boxes, writes the choices back, and lets the user preview a tone on the device.
' Stored tunes are one-based while combo indices are zero-based, so each load subtracts one and
' each save adds one. Preview toggles go through a background worker, and a toggle made while the
' worker is busy is sent once it completes.
Imports Renriren.Controls
Imports Renriren.Device

Public Class confHarmonySounder
    Inherits ConfigSection

    ''' <summary>
    ''' True while a preview tone is meant to be sounding; the worker reads it to choose what to
    ''' send.
    ''' </summary>
    Private Playing As Boolean = False
    ''' <summary>
    ''' Set when a toggle happens while the worker is busy, so the completed handler sends one more
    ''' request.
    ''' </summary>
    Private PendingSend As Boolean = False
    ''' <summary>
    ''' Gives the section's Device typed as Harmony.
    ''' </summary>
    Private ReadOnly Property Harmony As Harmony
        Get
            Return Device
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Overrides Sub Init()
        MyBase.Init()
        ' Must come before the SelectedIndex assignment below, since selecting index 0 in an empty
        ' combo throws.
        InitStrings()
        Me.cmbPreview.SelectedIndex = 0
        Me.cmbPreview.Visible = Not (Harmony.IsVirtual)
        Me.lblPlayback.Visible = Not (Harmony.IsVirtual)
        Me.btnPlayback.Visible = Not (Harmony.IsVirtual)
        Me.btnPlayback.Image = Renriren.Controls.AppGlobalsModule.DarkImage(My.Resources.ic_play_circle_filled_black_18dp)
        ' A stored Alarm1Tune of 3 selects index 2, the third tone in the list.
        cmbAlarm1.InitValue(Harmony.HarmonyConfiguration.Alarm1Tune - 1, 0)
        cmbAlarm2.InitValue(Harmony.HarmonyConfiguration.Alarm2Tune - 1, 0)
        cmbTWA.InitValue(Harmony.HarmonyConfiguration.TWATune - 1, 0)
        cmbVolume.InitValue(Harmony.HarmonyConfiguration.Volume, 0)
        ' The volume choice is shown only for the PSV30 type.
        Me.lblVolume.Visible = (Harmony.Type = DeviceType.PSV30)
        Me.cmbVolume.Visible = (Harmony.Type = DeviceType.PSV30)

        CalculateSize()
    End Sub

    Public Overrides Sub InitStrings()
        MyBase.InitStrings()
        Me.cmbVolume.Items.Clear()
        Me.cmbVolume.Items.Add(LoadEStr(Harmony.VOLUME_TYPE.Normal))
        Me.cmbVolume.Items.Add(LoadEStr(Harmony.VOLUME_TYPE.Enhanced))

        Dim s As ComboBox
        ' Each of the four combos gets the same tone list, in the enum's value order, so an index
        ' maps to the same tone everywhere.
        For comboNum = 1 To 4
            s = Nothing
            Select Case comboNum
                Case 1
                    s = cmbPreview
                Case 2
                    s = cmbAlarm1
                Case 3
                    s = cmbAlarm2
                Case 4
                    s = cmbTWA
            End Select

            s.Items.Clear()
            For Each t As Harmony.TONE_TYPE In [Enum].GetValues(GetType(Harmony.TONE_TYPE))
                s.Items.Add(LoadEStr(t))
            Next
        Next

    End Sub

    Private Sub btnPlayback_Click(sender As Object, e As EventArgs) Handles btnPlayback.Click
        StopStartPreview()
    End Sub

    Private Sub tmrPreview_Tick(sender As Object, e As EventArgs) Handles tmrPreview.Tick
        StopStartPreview()
    End Sub

    Private Sub StopStartPreview(Optional sendMessage As Boolean = True)

        Playing = Not Playing
        ' While playing, the timer's tick calls this again, ending the preview automatically.
        tmrPreview.Enabled = Playing
        cmbPreview.Enabled = Not (Playing)
        If Playing Then
            Me.btnPlayback.Image = Renriren.Controls.AppGlobalsModule.DarkImage(My.Resources.ic_pause_circle_filled_black_18dp)
        Else
            Me.btnPlayback.Image = Renriren.Controls.AppGlobalsModule.DarkImage(My.Resources.ic_play_circle_filled_black_18dp)
        End If
        btnPlayback.Refresh()
        If sendMessage Then
            ' Only one request runs at a time; a busy worker defers this toggle.
            If bgwPreview.IsBusy Then
                PendingSend = True
            Else
                bgwPreview.RunWorkerAsync(cmbPreview.SelectedIndex)
            End If
        End If

    End Sub

    Public Overrides Sub ToDataStructure()
        Dim config As Harmony.ConfigurationData = Harmony.HarmonyConfiguration
        ' Index 0 is saved as tune 1.
        config.Alarm1Tune = cmbAlarm1.SelectedIndex + 1
        config.Alarm2Tune = cmbAlarm2.SelectedIndex + 1
        config.TWATune = cmbTWA.SelectedIndex + 1

        config.Volume = cmbVolume.SelectedIndex
    End Sub

    Public Overrides Sub LoadConfig(dev As Device)

        Dim harm As Harmony = dev
        Me.cmbAlarm1.SelectedIndex = harm.HarmonyConfiguration.Alarm1Tune - 1
        Me.cmbAlarm2.SelectedIndex = harm.HarmonyConfiguration.Alarm2Tune - 1
        Me.cmbTWA.SelectedIndex = harm.HarmonyConfiguration.TWATune - 1
        Me.cmbVolume.SelectedIndex = harm.HarmonyConfiguration.Volume
    End Sub


    Private Sub bgwPreview_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles bgwPreview.DoWork
        ' Starting sends the selected index plus one (index 0 sends 1); stopping sends 0.
        Harmony.SetProcessState(FeatureType.Tones, CUShort(If(Playing, e.Argument + 1, 0)))
    End Sub

    Private Sub bgwPreview_RunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles bgwPreview.RunWorkerCompleted
        ' A toggle made while the worker was busy is sent now, using the current Playing state.
        If PendingSend Then
            PendingSend = False
            bgwPreview.RunWorkerAsync(cmbPreview.SelectedIndex)
        End If
    End Sub
End Class
