''' <summary>
''' A selectable row with a checkbox image and name/info labels that describes either one bay or one
''' channel of ActiveDevice. Init must run first: it stores the mode and 1-based index, picks the
''' image for the theme, and fills the labels with sensor name, range, units and calibration due
''' date. Checked reads and writes the checkbox directly, and each checkbox change is re-raised as
''' CheckedChanged with this item as sender. SetProcDontDraw needs Proc assigned beforehand.
''' </summary>
Public Class SelectSensorItem
    Public Enum SensorItemMode
        Bay
        Channel
    End Enum

    Public Mode As SensorItemMode
    ''' <summary>
    ''' 1-based position; Init subtracts one when indexing Bays or Channels.
    ''' </summary>
    Public Index As Integer
    Public Proc As Renriren.Controls.Processing
    Public IsSecondary As Boolean = False

    Public Event CheckedChanged As EventHandler

    Public Sub SetProcDontDraw(b As Boolean)
        ' Secondary items toggle slot 2 of DontDraw, all others slot 1.
        Proc.DontDraw(If(IsSecondary, 2, 1)) = b
    End Sub

    Private _SensorID As Integer
    Public Property SensorID As Integer
        Get
            Return _SensorID
        End Get
        Set(value As Integer)
            _SensorID = value
        End Set
    End Property

    Public Property Checked As Boolean
        Get
            Return chkSelect.Checked
        End Get
        Set(value As Boolean)
            chkSelect.Checked = value
        End Set
    End Property

    Public Sub Init(_mode As SensorItemMode, _index As Integer, img As Image)
        Mode = _mode
        Index = _index

        ' The image is inverted before it is assigned, so dark themes never show the original.
        If ActiveColourTheme.IsDark Then
            img = Renriren.Controls.AppGlobals.InvertImage(img)
        End If

        chkSelect.Image = img

        Dim Chan As Renriren.Device.HarmonyChannel = Nothing
        Dim ChanY As Renriren.Device.HarmonyChannel = Nothing
        Select Case Mode
            Case SensorItemMode.Bay
                Dim Bay = ActiveDevice.Bays(Index - 1)
                Select Case Bay.SensorType
                    Case Renriren.Device.Harmony.BAYTYPE.NoSensor
                        lblName.Text = LoadStr("No_Sensor")
                        lblInfo.Text = ""
                    Case Renriren.Device.Harmony.BAYTYPE.dPID
                        ' On CATALYST a dPID bay lists both channels in one info block, and a
                        ' channel that is Nothing shows "Missing" instead.
                        If ActiveDevice.Type = Renriren.Device.DeviceType.CATALYST Then
                            lblName.Text = LoadEStr(Bay.SensorType)
                            Chan = Bay.Channel(1)
                            ChanY = Bay.Channel(2)
                            Dim StrBoth1 As String = "Missing"
                            If Chan IsNot Nothing Then StrBoth1 = Chan.DisplayName & ", 0-" & Chan.Range.ToString("N" & Chan.RequiredDP.ToString) & GetUnit(Chan.DisplayUnits)
                            Dim StrBoth2 As String = "Missing"
                            If ChanY IsNot Nothing Then StrBoth2 = ChanY.DisplayName & ", 0-" & ChanY.Range.ToString("N" & ChanY.RequiredDP.ToString) & GetUnit(ChanY.DisplayUnits)
                            ' Takes the earlier due date of the two channels, with the current
                            ' time standing in for a missing one; if only one channel exists and
                            ' it is due later, today's date is shown.
                            Dim CalDue As UInt32 = Math.Min(If(Chan IsNot Nothing, Chan.CalDueDate, Renriren.Device.CalcSecs(Date.Now)),
                                                                                      If(ChanY IsNot Nothing, ChanY.CalDueDate, Renriren.Device.CalcSecs(Date.Now)))

                            lblInfo.Text = StrBoth1 & Environment.NewLine & StrBoth2 & Environment.NewLine & LoadStr("CAL_DUE") & ":" & Environment.NewLine & Renriren.Device.CalcDate(CalDue).ToString("dd/MMM/yyyy")
                            ' Cleared so the shared range and due-date text after the Select is
                            ' not appended a second time.
                            Chan = Nothing
                        Else
                            ' Off CATALYST, index 1 reads channel 1 of the bay and index 3 reads
                            ' channel 2.
                            If _index = 1 Then
                                Chan = Bay.Channel(1)
                            ElseIf _index = 3 Then
                                Chan = Bay.Channel(2)
                            End If
                            lblName.Text = LoadEStr(Bay.SensorType)
                            lblInfo.Text = Chan.DisplayName & ", "

                            Dim CharList As List(Of Renriren.Device.GasDatabaseComms.GasItem) = ActiveDevice.GasDBComms.GetCharacterisationList(CInt(Renriren.Device.GasDatabaseComms.GasItem.GasTypes.hGASITEM_IR))
                            Dim sensor As Renriren.Device.GasDatabaseComms.GasItem
                            ' Keeps the last IR characterisation whose name contains the channel's
                            ' display name; SensorID stays unchanged when nothing matches.
                            For Each item As Renriren.Device.GasDatabaseComms.GasItem In CharList
                                If item.SensorName.Contains(Chan.DisplayName) Then sensor = item
                            Next
                            If sensor IsNot Nothing Then SensorID = sensor.ID

                        End If
                    Case Else
                        Chan = Bay.Channel(1)
                        lblName.Text = LoadEStr(Bay.SensorType)
                        lblInfo.Text = Chan.DisplayName & ", "
                End Select
            Case SensorItemMode.Channel
                Chan = ActiveDevice.Channels(Index - 1)
                lblName.Text = Chan.DisplayName
                lblInfo.Text = ""
        End Select

        If Chan IsNot Nothing Then
            Dim unit = GetUnit(Chan.DisplayUnits)
            ' Range uses RequiredDP decimals: Range 100 with RequiredDP 1 and unit code 0 gives
            ' "0-100.0" followed by the PPM string.
            lblInfo.Text &= "0-" & Chan.Range.ToString("N" & Chan.RequiredDP.ToString) & unit & Environment.NewLine & LoadStr("CAL_DUE") & ":" & Environment.NewLine & Renriren.Device.CalcDate(Chan.CalDueDate).ToString("dd/MMM/yyyy")
        End If
    End Sub

    ''' <summary>
    ''' Codes 0, 1 and 2 map to ppm, %VOL and %LEL; any other code yields an empty string.
    ''' </summary>
    Private Function GetUnit(unit As Integer) As String
        Dim txt = ""
        Select Case unit
            Case 0
                'ppm
                txt = LoadStr("PPM")
            Case 1
                txt = LoadStr("%VOL")
            Case 2
                txt = LoadStr("%LEL")
        End Select
        Return txt
    End Function


    Private Sub chkSelect_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelect.CheckedChanged
        ' Passing Me lets listeners tell which row changed.
        RaiseEvent CheckedChanged(Me, e)
    End Sub
End Class
