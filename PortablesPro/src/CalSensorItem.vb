' Represents one sensor channel in a calibration list as a selectable row. Its checkbox state and
' enablement are exposed as Checked and Enabled, and its changes are re-raised as CheckedChanged.
' Init takes a 1-based channel index and a level, reads that channel from the active device, and
' fills the name, range, due-date and unit labels and the level input. SetProcDontDraw sets the
' primary or secondary drawing flag on the attached Proc.
Imports Renriren
Imports Renriren.Controls
Imports Renriren.Device
Imports Renriren.Device.Harmony

Public Class CalSensorItem
    Public Event CheckedChanged As EventHandler

    Public Index As Integer
    Public Proc As Renriren.Controls.Processing
    Public IsSecondary As Boolean = False
    ''' <summary>
    ''' Proc must be assigned before this is called; IsSecondary chooses the CURSEC slot over
    ''' CURPRI.
    ''' </summary>
    Public Sub SetProcDontDraw(b As Boolean)
        Proc.DontDraw(If(IsSecondary, Processing.CURSEC, Processing.CURPRI)) = b
    End Sub
    Public Property Checked As Boolean
        Get
            Return chkSelect.Checked
        End Get
        Set(value As Boolean)
            chkSelect.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' Overloads hides the base Enabled, so only the checkbox is enabled or disabled.
    ''' </summary>
    Public Overloads Property Enabled As Boolean
        Get
            Return chkSelect.Enabled
        End Get
        Set(value As Boolean)
            chkSelect.Enabled = value
        End Set
    End Property

    Public Sub Init(_index As Integer, _level As Single)
        Index = _index

        ' Enabled must already be set when Init runs for a disabled item to get the factory
        ' calibration image.
        If Not Enabled Then chkSelect.Image = My.Resources.factory_cal
        If ActiveColourTheme.IsDark Then chkSelect.Image = InvertImage(chkSelect.Image)

        ' Device types not listed leave the labels and level input unchanged.
        Select Case ActiveDevice.Type
            Case DeviceType.NGD, DeviceType.HGD, DeviceType.T4, DeviceType.GasPro
                ' Index is 1-based, so Index 1 reads Channels(0).
                Dim c As HarmonyChannel = CType(ActiveDevice, Device.Harmony).Channels(Index - 1)
                Dim Name As String
                If c.HarmonyBay.SensorType = BAYTYPE.ECHarmonySensor Then
                    Name = "FLAM"
                Else
                    Name = c.DisplayName
                End If

                lblName.Text = Name
                ' Range is shown with RequiredDP decimals; for example, Range 100 with RequiredDP
                ' 1 gives "0-100.0".
                lblInfo.Text = "0-" & c.Range.ToString("N" & c.RequiredDP.ToString) & " " & LoadStr("Unit" & c.DisplayUnits.ToString) &
                    Environment.NewLine & LoadStr("Cal_Due") & ": " & AppGlobals.CalcDate(c.CalDueDate).ToString("dd/MMM/yyyy")
                ' Harmony channels get a fixed ceiling of 2000, while Tetra channels are capped at
                ' their own Range.
                nudLevel.Maximum = 2000D
                nudLevel.DecimalPlaces = 2
                nudLevel.Value = _level
                lblUnit.Text = LoadStr("Unit" & c.DisplayUnits.ToString)
            Case DeviceType.S5000, DeviceType.S5000Wireless, DeviceType.MX4, DeviceType.MX4Wireless, DeviceType.T3
                Dim c As TetraChannel = CType(ActiveDevice, TetraBase).TetraChannel(Index - 1)
                Dim Name As String = c.Name

                lblName.Text = Name
                lblInfo.Text = "0-" & c.Range.ToString("N" & c.RequiredDP.ToString) & " " & c.Units &
                    Environment.NewLine & LoadStr("Cal_Due") & ": " & AppGlobals.CalcDate(c.CalDueDate).ToString("dd/MMM/yyyy")
                nudLevel.Maximum = c.Range
                nudLevel.DecimalPlaces = 2
                nudLevel.Value = _level
                lblUnit.Text = c.Units.ToString
        End Select
    End Sub

    Private Sub chkSelect_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelect.CheckedChanged
        ' Me is passed as the sender so that listeners get this item, not the inner checkbox.
        RaiseEvent CheckedChanged(Me, e)
    End Sub
End Class
