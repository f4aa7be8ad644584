' Keeps five gas channels in step with two data sources: the characterisation database, whenever a
' gas is picked in a channel's combo, and a device's channels, matched by sensor ID, when a
' configuration is loaded. Controls are reached through accessors indexed 1 to 5, while device
' channel lists are zero-based, hence the i - 1 lookups. A selection change is ignored while
' bSuppressGasCombo is set. Drawing is suspended around each bulk update. Change tracking
' highlights the heading of any channel whose controls differ.
Imports Renriren.Controls
Imports Renriren.Device

Partial Public Class confGasProChan
    Inherits ConfigSection

    ''' <summary>
    ''' Pairs a characterisation ID with its display text. ToString returns the text so the combo
    ''' shows it, and GetCharacterisationID reads the ID back from the selected item.
    ''' </summary>
    Private Class ComboGasItem
        Public ID As Integer
        Public Text As String
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class


    ''' <summary>
    ''' Resolves which combo fired to a channel number, then overwrites that channel's controls with
    ''' the characterisation's stored defaults and resets its alarm and TWA settings.
    ''' </summary>
    Private Sub cmbGas_SelectedIndexChanged(sender As Object, e As EventArgs) _
         Handles cmbGas1.SelectedIndexChanged,
                 cmbGas2.SelectedIndexChanged,
                 cmbGas3.SelectedIndexChanged,
                 cmbGas4.SelectedIndexChanged,
                 cmbGas5.SelectedIndexChanged

        ' Returns before any control is touched while bSuppressGasCombo is set.
        If bSuppressGasCombo Then Exit Sub

        ' Suspended only outside initialisation, and the Finally block tests the same condition,
        ' so suspend and resume stay paired even if a lookup throws.
        If Not IsInit Then SuspendDrawing()
        Try

        Dim i As Integer = 0
        'load up in the relevant fields
        Select Case True
            Case sender Is cmbGas1
                i = 1
            Case sender Is cmbGas2
                i = 2
            Case sender Is cmbGas3
                i = 3
            Case sender Is cmbGas4
                i = 4
            Case sender Is cmbGas5
                i = 5
        End Select

        ' Only a visible channel is loaded from the database.
        If cmbGas(i).Visible Then
            Dim gas As ComboGasItem = CType(cmbGas(i).SelectedItem, ComboGasItem)
            ' Only the first row of the result is read, with each column name becoming a
            ' dictionary key for the lookups below.
            Dim dt As DataTable = DBComms.GetCharacterisation(gas.ID)
            Dim dict As New Dictionary(Of String, Object)
            For Each c As DataColumn In dt.Columns
                dict.Add(c.ColumnName, dt.Rows(0)(c.ColumnName))
            Next


            ' Decimal places shrink as the range grows: range 0.5 gives 3, 5 gives 2, 50 gives 1,
            ' and 100 or more gives 0.
            Dim fRange As Single = CSng(dict("Range"))
            Dim iDP As Integer = 0
            If fRange < 1 Then
                iDP = 3
            ElseIf fRange < 10 Then
                iDP = 2
            ElseIf fRange < 100 Then
                iDP = 1
            End If

            Dim sUnits As String = ""
            ' Codes 0, 1 and 2 pick the ppm, %Vol and %LEL strings, and any other code leaves the
            ' units empty. This is the same mapping as GetUnitString.
            Select Case dict("DisplayUnits")
                Case 0
                    sUnits = LoadStr("UnitPPM")
                Case 1
                    sUnits = LoadStr("UnitPercentVol")
                Case 2
                    sUnits = LoadStr("UnitPercentLEL")
            End Select


            txtName(i).Text = CStr(dict("DisplayName"))
            ' Range 20 with code 1 gives iDP 1 and text such as "0 - 20.0" followed by the %Vol
            ' string.
            txtRange(i).Text = "0 - " & fRange.ToString("N" & iDP.ToString()) & " " & sUnits
            txtRange(i).IsReadOnly = True
            txtRange(i).Enabled = False
            chkBump(i).Checked = CBool(dict("BumpTestEnable"))
            cmbGroup(i).SelectedIndex = CInt(dict("BumpTestGroup"))
            chkFollowOn(i).Checked = CBool(dict("FollowOnCalEnable"))

            nudAmbient(i).Value = CDec(dict("CalAmbientLevel"))
            nudAmbient(i).UnitString = sUnits
            Dim iCalInt As UInteger = CUInt(dict("CalInterval"))
            ' Values above 720 are taken as seconds and shown as days. For example, 2592000 /
            ' 86400 = 30. The "/" operator yields a fractional result, so a value like 1000 gives
            ' about 0.0116.
            If iCalInt > 720 Then
                'convert to days
                nudCalInterval(i).Value = iCalInt / (60 * 60 * 24)

            Else
                nudCalInterval(i).Value = iCalInt
            End If

            ' A new gas clears both alarm levels, the TWA values and the log threshold. Direction
            ' index 1 and latching index 2 become the defaults.
            nudOneLevel(i).Value = 0
            nudOneLevel(i).UnitString = sUnits
            cmbOneDirection(i).SelectedIndex = 1 'above
            cmbOneLatching(i).SelectedIndex = 2
            nudTwoLevel(i).Value = 0
            nudTwoLevel(i).UnitString = sUnits
            cmbTwoDirection(i).SelectedIndex = 1 'above

            nudShort(i).Value = 0
            nudShort(i).UnitString = sUnits
            nudLong(i).Value = 0
            nudLong(i).UnitString = sUnits
            nudBumpLevel(i).Value = CDec(dict("BumpGasLevel"))
            nudBumpLevel(i).UnitString = sUnits
            nudThreshold(i).Value = 0
            nudThreshold(i).UnitString = sUnits

            'set up number formats'
            nudThreshold(i).Setup(iDP, 0, fRange)
            nudAmbient(i).Setup(iDP, 0, fRange)
            ' PID correction uses fixed arguments that do not depend on the characterisation. The
            ' TWA boxes below take Decimal.MaxValue where the level boxes take fRange.
            nudPIDCorrection(i).Setup(2, 0.11D, 10)
            nudOneLevel(i).Setup(iDP, 0, fRange)
            nudTwoLevel(i).Setup(iDP, 0, fRange)
            nudShort(i).Setup(iDP, 0, Decimal.MaxValue)
            nudLong(i).Setup(iDP, 0, Decimal.MaxValue)


            ' For a virtual device, the chosen units and range are also written into the
            ' zero-based channel list.
            If Harmony.IsVirtual Then
                Dim gp As GasPro = CType(Harmony, GasPro)

                gp.HarmonyChannel(i - 1).DisplayUnits = CInt(dict("DisplayUnits"))
                gp.HarmonyChannel(i - 1).Range = fRange

            End If

        End If

        Finally
            If Not IsInit Then ResumeDrawing()
        End Try

    End Sub

    ''' <summary>
    ''' Fills the five channels from dev by matching each configured channel's sensor ID against the
    ''' sensors dev reports, then warns about configured sensors that dev lacks.
    ''' </summary>
    Public Overrides Sub LoadConfig(dev As Device)
        SuspendDrawing()

        Dim GasProDev As GasPro = dev

        ' Maps each nonzero sensor ID to the first channel carrying it. Later duplicates are
        ' ignored.
        Dim d As New Dictionary(Of Integer, HarmonyChannel)
        For Each c As HarmonyChannel In GasProDev.Channels
            If c.SensorID Then
                If Not d.ContainsKey(c.SensorID) Then
                    d.Add(c.SensorID, c)
                End If
            End If

        Next

        Dim colMissingChans As New List(Of HarmonyChannel)
        For i As Integer = 1 To 5
            ' Configured channels come from the section's own Device property, while dev only
            ' supplies the values.
            Dim confChan As HarmonyChannel = CType(Device, GasPro).Channels(i - 1)

            If confChan IsNot Nothing AndAlso confChan.SensorID <> 0 Then

                If d.ContainsKey(confChan.SensorID) Then

                    Dim devChan As HarmonyChannel = d(confChan.SensorID)

                    txtName(i).Text = devChan.DisplayName
                    nudAmbient(i).Value = devChan.AmbientGasLevel
                    nudPIDCorrection(i).Value = devChan.PIDCorrectionFactor
                    nudThreshold(i).Value = devChan.LogThreshold
                    ' The 730 boundary separates day counts from second counts. For example,
                    ' 604800 seconds shows as 7 days.
                    Dim dCalInterval As Double = devChan.CalInterval
                    ' Values above the 730 day box maximum are seconds.
                    If dCalInterval > 2 * 365 Then
                        'convert to days for display
                        nudCalInterval(i).Value = dCalInterval / (60 * 60 * 24)
                    Else
                        nudCalInterval(i).Value = dCalInterval
                    End If

                    ' Any nonzero flag counts as checked.
                    chkBump(i).Checked = (devChan.BumpTestEnable <> 0)
                    nudBumpLevel(i).Value = devChan.BumpTestLevel
                    chkFollowOn(i).Checked = (devChan.FollowOnCalEnable <> 0)
                    nudOneLevel(i).Value = devChan.Alarm1Level
                    ' Alarm type and latching values are used directly as combo indexes.
                    cmbOneDirection(i).SelectedIndex = devChan.Alarm1Type
                    cmbOneLatching(i).SelectedIndex = devChan.Alarm1Latching
                    nudTwoLevel(i).Value = devChan.Alarm2Level
                    cmbTwoDirection(i).SelectedIndex = devChan.Alarm2Type

                    nudShort(i).Value = devChan.STWA
                    nudLong(i).Value = devChan.LTWA

                Else
                    'config channel does not exist in device list!
                    colMissingChans.Add(confChan)
                End If 'sensor does not exist, we assume it is a 4-20mA or similar
            End If
        Next

        ' Builds one line per missing sensor, giving its name, range and units, with no newline
        ' after the last.
        If colMissingChans.Count > 0 Then
            'show a warning.....
            Dim sText As String = "Some sensors were not in the selected configuration:" & Environment.NewLine
            For Each c As HarmonyChannel In colMissingChans
                ' Range 100 with RequiredDP 0 and units code 0 gives a line like "name 0-100"
                ' followed by the ppm string.
                sText &= "" & c.DisplayName & " 0-" & c.Range.ToString("N" & c.RequiredDP.ToString) & " " & GetUnitString(c.DisplayUnits)
                If Not c Is colMissingChans.Last Then
                    sText &= Environment.NewLine
                End If
            Next
            CrowconMessageBox(sText, "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
        End If


        ResumeDrawing()
    End Sub

    ''' <summary>
    ''' Maps 0, 1 and 2 to the ppm, %Vol and %LEL strings. Any other code returns "".
    ''' </summary>
    Private Function GetUnitString(unit As Integer) As String
        Dim sString As String = ""
        Select Case unit
            Case 0
                sString = LoadStr("UnitPPM")
            Case 1
                sString = LoadStr("UnitPercentVol")
            Case 2
                sString = LoadStr("UnitPercentLEL")
        End Select

        Return sString


    End Function

    ''' <summary>
    ''' Returns True if any control of channel i reports a change, including the gas combo and the
    ''' default calibration box. Every control is checked without stopping early.
    ''' </summary>
    Private Function IsChannelChanged(i As Integer) As Boolean
        Dim changed As Boolean = False

        If cmbGas(i).IsChanged Then
            changed = True
        End If
        If txtName(i).IsChanged Then
            changed = True
        End If
        If nudAmbient(i).IsChanged Then
            changed = True
        End If
        If nudPIDCorrection(i).IsChanged Then
            changed = True
        End If
        If nudThreshold(i).IsChanged Then
            changed = True
        End If
        If nudDefaultCal(i).IsChanged Then
            changed = True
        End If
        If nudCalInterval(i).IsChanged Then
            changed = True
        End If
        If chkBump(i).IsChanged Then
            changed = True
        End If
        If cmbGroup(i).IsChanged Then
            changed = True
        End If
        If chkFollowOn(i).IsChanged Then
            changed = True
        End If
        If nudBumpLevel(i).IsChanged Then
            changed = True
        End If
        If nudOneLevel(i).IsChanged Then
            changed = True
        End If
        If cmbOneDirection(i).IsChanged Then
            changed = True
        End If
        If cmbOneLatching(i).IsChanged Then
            changed = True
        End If
        If nudTwoLevel(i).IsChanged Then
            changed = True
        End If
        If cmbTwoDirection(i).IsChanged Then
            changed = True
        End If
        If nudShort(i).IsChanged Then
            changed = True
        End If
        If nudLong(i).IsChanged Then
            changed = True
        End If

        Return changed
    End Function


    ''' <summary>
    ''' Recomputes all five channels on each child change. A changed channel's heading and alarm
    ''' label switch to the theme's primary colour and bold, and an unchanged one reverts to the
    ''' foreground colour and regular style.
    ''' </summary>
    Protected Overrides Sub ChildItemChanged(sender As Object, e As EventArgs)


        For i As Integer = 1 To 5
            Dim chanChanged As Boolean = IsChannelChanged(i)
            Me(i).ForeColor = If(chanChanged, ActiveColourTheme.Primary, ActiveColourTheme.ForeGround)
            lblAlarmChan(i).ForeColor = If(chanChanged, ActiveColourTheme.Primary, ActiveColourTheme.ForeGround)
            Dim fs As FontStyle = If(chanChanged, FontStyle.Bold, FontStyle.Regular)
            ' The Font is replaced only when its style actually differs, so repeated calls do not
            ' create new Font objects.
            If Me(i).Font.Style <> fs Then Me(i).Font = New Font(Me(i).Font, fs)
            If lblAlarmChan(i).Font.Style <> fs Then lblAlarmChan(i).Font = New Font(lblAlarmChan(i).Font, fs)
        Next

        ' The base handler runs after the highlighting has been refreshed.
        MyBase.ChildItemChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Only the gas combo is considered here. Other edits on the channel do not count.
    ''' </summary>
    Public Function IsCharacterisationChanged(i As Integer) As Boolean
        Return cmbGas(i).IsChanged
    End Function

    Public Function GetCharacterisationID(i As Integer) As Integer
        Dim iNewID As Integer
        ' With no selection the method returns 0, and otherwise it returns the selected item's ID.
        If cmbGas(i).SelectedIndex < 0 Then
            iNewID = 0
        Else
            iNewID = CType(cmbGas(i).SelectedItem, ComboGasItem).ID
        End If

        Return iNewID
    End Function


End Class
