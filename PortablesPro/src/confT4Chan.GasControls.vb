' Maps a channel number from 1 to 4 onto the matching set of designer controls, so code elsewhere
' in the class can work on a channel by index rather than by control name. Each channel has one of
' each: a gas label, a gas combo box, a range text box, threshold, calibration-interval and
' calibration-level spinners, and an alarm label. Every indexer returns Nothing for an index
' outside 1 to 4, so callers must check the result before using it. SuspendDrawing passes each
' control held directly by the section to DoSuspend.
Partial Public Class confT4Chan
    Inherits Renriren.Controls.ConfigSection

    Public Overrides Sub SuspendDrawing(Optional ByVal ctrl As Control = Nothing)
        ' Only the section's direct children are enumerated here, and the ctrl argument does not
        ' change which controls are visited.
        For Each c As Control In Me.Controls
            DoSuspend(c)
        Next
    End Sub

    ''' <summary>
    ''' As the class's Default property, it lets callers write section(3) to get lblGasChan3. It is
    ''' the only public indexer; the others are private to this class.
    ''' </summary>
    Default Public ReadOnly Property lblGasChan(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            Dim ctl As Renriren.Controls.Label
            If idx = 1 Then
                ctl = lblGasChan1
            ElseIf idx = 2 Then
                ctl = lblGasChan2
            ElseIf idx = 3 Then
                ctl = lblGasChan3
            ElseIf idx = 4 Then
                ctl = lblGasChan4
            Else
                ' Any other index gives Nothing rather than an exception. For example, 0 or 5
                ' returns Nothing, and using the result then fails with a null reference.
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property

    ''' <summary>
    ''' Returns the gas selector for the channel: 1 gives cmbGas1 and 4 gives cmbGas4. Any other
    ''' index gives Nothing.
    ''' </summary>
    Private ReadOnly Property cmbGas(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            Dim ctl As Renriren.Controls.ComboBox
            If idx = 1 Then
                ctl = cmbGas1
            ElseIf idx = 2 Then
                ctl = cmbGas2
            ElseIf idx = 3 Then
                ctl = cmbGas3
            ElseIf idx = 4 Then
                ctl = cmbGas4
            Else
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property

    Private ReadOnly Property txtRange(ByVal idx As Integer) As Renriren.Controls.TextBox
        Get
            Dim ctl As Renriren.Controls.TextBox
            If idx = 1 Then
                ctl = txtRange1
            ElseIf idx = 2 Then
                ctl = txtRange2
            ElseIf idx = 3 Then
                ctl = txtRange3
            ElseIf idx = 4 Then
                ctl = txtRange4
            Else
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property

    ''' <summary>
    ''' Returns the threshold spinner for the channel, following the same 1 to 4 mapping as the
    ''' other indexers. Any other index gives Nothing.
    ''' </summary>
    Private ReadOnly Property nudThreshold(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Dim ctl As Renriren.Controls.NumericUpDown
            If idx = 1 Then
                ctl = nudThreshold1
            ElseIf idx = 2 Then
                ctl = nudThreshold2
            ElseIf idx = 3 Then
                ctl = nudThreshold3
            ElseIf idx = 4 Then
                ctl = nudThreshold4
            Else
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property

    Private ReadOnly Property nudCalInterval(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Dim ctl As Renriren.Controls.NumericUpDown
            If idx = 1 Then
                ctl = nudCalInterval1
            ElseIf idx = 2 Then
                ctl = nudCalInterval2
            ElseIf idx = 3 Then
                ctl = nudCalInterval3
            ElseIf idx = 4 Then
                ctl = nudCalInterval4
            Else
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property

    Private ReadOnly Property nudCalLevel(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Dim ctl As Renriren.Controls.NumericUpDown
            If idx = 1 Then
                ctl = nudCalLevel1
            ElseIf idx = 2 Then
                ctl = nudCalLevel2
            ElseIf idx = 3 Then
                ctl = nudCalLevel3
            ElseIf idx = 4 Then
                ctl = nudCalLevel4
            Else
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property

    ''' <summary>
    ''' Returns the alarm label for the channel. Like every indexer here, it gives Nothing for any
    ''' index outside 1 to 4.
    ''' </summary>
    Private ReadOnly Property lblAlarmChan(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            Dim ctl As Renriren.Controls.Label
            If idx = 1 Then
                ctl = lblAlarmChan1
            ElseIf idx = 2 Then
                ctl = lblAlarmChan2
            ElseIf idx = 3 Then
                ctl = lblAlarmChan3
            ElseIf idx = 4 Then
                ctl = lblAlarmChan4
            Else
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property
End Class
