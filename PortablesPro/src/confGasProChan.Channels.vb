' Binds the settings of up to five Harmony channels to five columns of editor controls and writes
' them back. Indexed properties map a column number from 1 to 5 onto its control, so each routine
' loops ctr = 1 To 5 and pairs column ctr with Harmony.Channels(ctr - 1). Init fills the combo
' texts, hides every column, then loads each channel through InitChannelData, which sets limits,
' values and visibility. ToDataStructure copies the edited values back into the same channel
' objects. BayChange re-links a bay to its channels on a virtual device and reruns the visibility
' and gas-list setup for the affected columns.
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Collections.Generic
Imports System.Runtime.InteropServices
Imports Renriren.Device
Imports Renriren.Detection
Imports Renriren.ReportXML
Imports Renriren.Controls
Imports Renriren.Plot
Imports Renriren


Partial Public Class confGasProChan
    Inherits ConfigSection

    ''' <summary>
    ''' Maps a column number to its bump-test group combo. Any index outside 1 to 5 yields Nothing,
    ''' so callers must stay in that range; the accessors below follow the same pattern.
    ''' </summary>
    Private ReadOnly Property cmbGroup(idx As Integer) As Crowcon.Controls.ComboBox
        Get
            Select Case idx
                Case 1 : Return Me.cmbGroup1
                Case 2 : Return Me.cmbGroup2
                Case 3 : Return Me.cmbGroup3
                Case 4 : Return Me.cmbGroup4
                Case 5 : Return Me.cmbGroup5
                Case Else : Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property chkFollowOn(idx As Integer) As Crowcon.Controls.CheckBox
        Get
            Select Case idx
                Case 1 : Return Me.chkFollowOn1
                Case 2 : Return Me.chkFollowOn2
                Case 3 : Return Me.chkFollowOn3
                Case 4 : Return Me.chkFollowOn4
                Case 5 : Return Me.chkFollowOn5
                Case Else : Return Nothing
            End Select
        End Get
    End Property
#Region "Channel A"
    Private ReadOnly Property lblAlarmChan(idx As Integer) As Crowcon.Controls.Label
        Get
            Select Case idx
                Case 1 : Return Me.lblAlarmChan1
                Case 2 : Return Me.lblAlarmChan2
                Case 3 : Return Me.lblAlarmChan3
                Case 4 : Return Me.lblAlarmChan4
                Case 5 : Return Me.lblAlarmChan5
                Case Else : Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property nudOneLevel(idx As Integer) As Crowcon.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1 : Return Me.nudOne1
                Case 2 : Return Me.nudOne2
                Case 3 : Return Me.nudOne3
                Case 4 : Return Me.nudOne4
                Case 5 : Return Me.nudOne5

                Case Else : Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property cmbOneDirection(idx As Integer) As Crowcon.Controls.ComboBox
        Get
            Select Case idx
                Case 1 : Return Me.cmbOneDir1
                Case 2 : Return Me.cmbOneDir2
                Case 3 : Return Me.cmbOneDir3
                Case 4 : Return Me.cmbOneDir4
                Case 5 : Return Me.cmbOneDir5
                Case Else : Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property cmbOneLatching(idx As Integer) As Crowcon.Controls.ComboBox
        Get
            Select Case idx
                Case 1 : Return Me.cmbOneLatch1
                Case 2 : Return Me.cmbOneLatch2
                Case 3 : Return Me.cmbOneLatch3
                Case 4 : Return Me.cmbOneLatch4
                Case 5 : Return Me.cmbOneLatch5
                Case Else : Return Nothing
            End Select
        End Get
    End Property
#End Region
#Region "channel B"
    Private ReadOnly Property nudTwoLevel(idx As Integer) As Crowcon.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1 : Return Me.nudTwo1
                Case 2 : Return Me.nudTwo2
                Case 3 : Return Me.nudTwo3
                Case 4 : Return Me.nudTwo4
                Case 5 : Return Me.nudTwo5
                Case Else : Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property cmbTwoDirection(idx As Integer) As Crowcon.Controls.ComboBox
        Get
            Select Case idx
                Case 1 : Return Me.cmbTwoDir1
                Case 2 : Return Me.cmbTwoDir2
                Case 3 : Return Me.cmbTwoDir3
                Case 4 : Return Me.cmbTwoDir4
                Case 5 : Return Me.cmbTwoDir5
                Case Else : Return Nothing
            End Select
        End Get
    End Property
#End Region
#Region "Channel A + B"
    Private ReadOnly Property nudShort(idx As Integer) As Crowcon.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1 : Return Me.nudShort1
                Case 2 : Return Me.nudShort2
                Case 3 : Return Me.nudShort3
                Case 4 : Return Me.nudShort4
                Case 5 : Return Me.nudShort5

                Case Else : Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property nudLong(idx As Integer) As Crowcon.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1 : Return Me.nudLong1
                Case 2 : Return Me.nudLong2
                Case 3 : Return Me.nudLong3
                Case 4 : Return Me.nudLong4
                Case 5 : Return Me.nudLong5

                Case Else : Return Nothing
            End Select
        End Get
    End Property
#End Region

    ''' <summary>
    ''' IsInit stays True while the columns are built, which keeps BayChange from calling
    ''' ResumeDrawing during this rebuild. ChildItemChanged is called once at the end, after IsInit
    ''' is cleared, with no sender and no arguments.
    ''' </summary>
    Public Overrides Sub Init()
        Me.IsInit = True
        MyBase.Init()

        Me.InitStrings()

        ' Every column is hidden first, so a channel that InitChannelData leaves early stays
        ' collapsed.
        For ctr As Integer = 1 To 5
            Me.InitVisible(ctr, Harmony.BAYTYPE.BAY_TYPE_NONE)
        Next

        For ctr As Integer = 1 To 5
            Me.InitChannelData(ctr)
        Next

        Me.SetLabels()
        Me.IsInit = False
        Me.ChildItemChanged(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Row labels are shared by all columns, so their visibility is decided across every bay. TWA
    ''' rows show if any bay is PID, Zirox, IR_COST or IR, the ambient row only for Zirox, and PID
    ''' correction only for PID. The whole section is hidden when every bay has SensorType 0.
    ''' </summary>
    Private Sub SetLabels()
        Dim GasExists As Boolean = False
        Dim PIDExists As Boolean = False
        Dim TWAExists As Boolean = False
        Dim AmbientExists As Boolean = False
        For Each B As HarmonyBay In Harmony.Bays
            If B.SensorType <> 0 Then GasExists = True
            If B.SensorType = Harmony.BAYTYPE.BAY_TYPE_KEY_PID Then
                PIDExists = True
                TWAExists = True
            End If
            If B.SensorType = Harmony.BAYTYPE.BAY_TYPE_KEY_ZIROX Then
                AmbientExists = True
                TWAExists = True
            End If
            If B.SensorType = Harmony.BAYTYPE.BAY_TYPE_KEY_IR_COST Then
                TWAExists = True
            End If
            If B.SensorType = Harmony.BAYTYPE.BAY_TYPE_KEY_IR Then
                TWAExists = True
            End If
        Next
        Me.lblDefaultCal.Visible = False
        Me.lblAmbientLevel.Visible = AmbientExists
        Me.lblPIDCorrection.Visible = PIDExists
        Me.lblTWA.Visible = TWAExists
        Me.lblShort.Visible = TWAExists
        Me.lblLong.Visible = TWAExists
        Me.Visible = GasExists
    End Sub
    ''' <summary>
    ''' idx selects the column and chanIdx the device channel whose unit name is looked up. The same
    ''' localised unit goes on all eight level controls of that column.
    ''' </summary>
    Private Sub SetUnits(idx As Integer, chanIdx As Integer)
        Dim u As String = AppGlobalsModule.LoadStr(Harmony.Unit(chanIdx))
        Me.nudOneLevel(idx).UnitString = u
        Me.nudTwoLevel(idx).UnitString = u
        Me.nudLong(idx).UnitString = u
        Me.nudShort(idx).UnitString = u
        Me.nudAmbient(idx).UnitString = u
        Me.nudThreshold(idx).UnitString = u
        Me.nudDefaultCal(idx).UnitString = u
        Me.nudBumpLevel(idx).UnitString = u
    End Sub
    Public Overrides Sub InitStrings()
        MyBase.InitStrings()
        Me.LoadString()
        ' Item order defines the stored codes. Direction is 0 Falling and 1 Rising; latching is 0
        ' non-latching, 1 latched and 2 latch-accept; group is 0 None, 1 Daily and 2 Intermittent.
        ' ToDataStructure saves SelectedIndex as these codes and InitChannelData selects by them,
        ' so reordering items changes the saved values. Each list is cleared first, so repeated
        ' calls do not duplicate entries.
        For ctr As Integer = 1 To 5
            Me.cmbOneDirection(ctr).Items.Clear()
            Me.cmbOneDirection(ctr).Items.Add(AppGlobalsModule.LoadStr("Falling"))
            Me.cmbOneDirection(ctr).Items.Add(AppGlobalsModule.LoadStr("Rising"))

            Me.cmbOneLatching( ctr ).Items.Clear()
            Me.cmbOneLatching( ctr ).Items.Add(AppGlobalsModule.LoadStr( "LatchingNon" ) )
            Me.cmbOneLatching( ctr ).Items.Add(AppGlobalsModule.LoadStr( "Latched" ) )
            Me.cmbOneLatching( ctr ).Items.Add(AppGlobalsModule.LoadStr( "LatchAccept" ) )

            Me.cmbTwoDirection( ctr ).Items.Clear()
            Me.cmbTwoDirection( ctr ).Items.Add(AppGlobalsModule.LoadStr( "Falling" ) )
            Me.cmbTwoDirection( ctr ).Items.Add(AppGlobalsModule.LoadStr( "Rising" ) )

            Me.cmbGroup( ctr ).Items.Clear()
            Me.cmbGroup( ctr ).Items.Add(AppGlobalsModule.LoadStr( "None" ) )
            Me.cmbGroup( ctr ).Items.Add(AppGlobalsModule.LoadStr( "Daily" ) )
            Me.cmbGroup( ctr ).Items.Add(AppGlobalsModule.LoadStr( "Intermittent" ) )
            Me.nudCalInterval( ctr ).UnitString = AppGlobalsModule.LoadStr( "UnitDays" )
        Next
    End Sub
    ''' <summary>
    ''' Column ctr writes to Harmony.Channels(ctr - 1). A missing channel is skipped, and the values
    ''' in its column are not saved.
    ''' </summary>
    Public Overrides Sub ToDataStructure()

        For ctr As Integer = 1 To 5

            Dim h As HarmonyChannel
            Dim o As ComboGasItem


            h = Harmony.Channels(ctr - 1)

            If h Is Nothing Then
                Continue For
            End If

            ' Only a virtual device takes its gas from this form. When the gas combo is hidden,
            ' the channel is detached with SensorID 0 and no bay. When the combo is visible but
            ' nothing is selected, the previous SensorID is kept.
            If Harmony.IsVirtual Then
                If Me.cmbGas(ctr).Visible Then
                    o = CType(Me.cmbGas(ctr).SelectedItem, ComboGasItem)
                    If o IsNot Nothing Then h.SensorID = CType(o.ID, Short)
                Else
                    h.SensorID = 0
                    h.Bay = Nothing
                End If
            End If

            h.DisplayName = Me.txtName(ctr).Text

            h.AmbientGasLevel = CType(Me.nudAmbient(ctr).Value, Single)
            h.PIDCorrectionFactor = CType(Me.nudPIDCorrection(ctr).Value, Single)
            h.LogThreshold = Me.nudThreshold(ctr).Value

            h.CalInterval = Me.nudCalInterval(ctr).Value
            ' Check boxes are stored as a Short, 1 when checked and 0 when not.
            h.BumpTestEnable = CType(If(Me.chkBump(ctr).Checked, 1, 0), Short)
            h.BumpTestLevel = Me.nudBumpLevel(ctr).Value
            h.BumpTestGroup = CType(Me.cmbGroup(ctr).SelectedIndex, Short)
            h.FollowOnCalEnable = CType(If(Me.chkFollowOn(ctr).Checked, 1, 0), Short)

            h.Alarm1Level = Me.nudOneLevel(ctr).Value
            h.Alarm1Type = CType(Me.cmbOneDirection(ctr).SelectedIndex, Short)
            h.Alarm1Latching = CType(Me.cmbOneLatching(ctr).SelectedIndex, Short)


            h.Alarm2Level = Me.nudTwoLevel(ctr).Value
            h.Alarm2Type = CType(Me.cmbTwoDirection(ctr).SelectedIndex, Short)

            ' Both time-weighted averages are narrowed from Decimal to Single.
            h.STWA = CType(Me.nudShort(ctr).Value, Single)
            h.LTWA = CType(Me.nudLong(ctr).Value, Single)


        Next

    End Sub
    ''' <summary>
    ''' Column idx shows Harmony.Channels(idx - 1). For a channel with no bay, the gas combo is
    ''' emptied, which also resets the column through ClearChannel, and the column is collapsed;
    ''' nothing else is loaded.
    ''' </summary>
    Private Sub InitChannelData(idx As Integer)
        Dim h As HarmonyChannel

        h = CType(Harmony.Channels(idx - 1), HarmonyChannel)
        If h.Bay Is Nothing Then
            Me.InitGasCombo(idx, Harmony.BAYTYPE.BAY_TYPE_NONE)
            Me.InitVisible(idx, Harmony.BAYTYPE.BAY_TYPE_NONE)
            Exit Sub

        End If
        Dim b As HarmonyBay = CType(h.Bay, HarmonyBay)

        ' x is passed as the first Setup argument and as the digit count of the N format in the
        ' range text. l is the device channel index that picks the unit and the full-scale range.
        Dim x As Integer = h.RequiredDP
        Dim l As Integer = h.Index
        SetUnits(idx, l)
        ' Threshold, ambient, alarm and bump levels run from 0 up to the channel's full scale,
        ' Harmony.Range(l). The TWA limits stay open-ended at Decimal.MaxValue.
        Me.nudThreshold(idx).Setup(x, 0, Harmony.Range(l))
        Me.nudAmbient(idx).Setup(x, 0, Harmony.Range(l))
        ' PID correction and calibration interval use fixed limits for every channel: 0.11 to 10
        ' with 2 as the first argument, and 1 to 730 with 0.
        Me.nudPIDCorrection(idx).Setup(2, 0.11, 10)

        Me.nudOneLevel(idx).Setup(x, 0, Harmony.Range(l))
        Me.nudTwoLevel(idx).Setup(x, 0, Harmony.Range(l))
        Me.nudShort(idx).Setup(x, 0, Decimal.MaxValue)
        Me.nudLong(idx).Setup(x, 0, Decimal.MaxValue)

        Me.nudCalInterval(idx).Setup(0, 1, 730)
        Me.nudBumpLevel(idx).Setup(x, 0,Harmony.Range(l))

        If b Is Nothing Then
            Me.InitGasCombo(idx, Harmony.BAYTYPE.BAY_TYPE_NONE)
            Me.InitVisible(idx, Harmony.BAYTYPE.BAY_TYPE_NONE)
        Else
            Me.InitGasCombo(idx, b.SensorType, h.SensorID)
            Me.InitVisible(idx, b.SensorType)
            ' Example: with h.Range 100 and x 1, the text reads "0 - 100.0 " followed by the unit
            ' name. The box is read-only and disabled, so it only displays the range.
            Me.txtRange(idx).InitValue(String.Format("0 - {0} {1}", h.Range.ToString("N" & x.ToString), AppGlobalsModule.LoadStr(Harmony.Unit(l))), Nothing)
            Me.txtRange(idx).IsReadOnly = True
            Me.txtRange(idx).Enabled = False
            Me.txtName(idx).InitValue(h.DisplayName, Nothing)

            ' The second InitValue argument matches what ClearChannel writes, for example 180 for
            ' the calibration interval and 1 for PID correction.
            Me.nudThreshold(idx).InitValue(CDec(h.LogThreshold), 0)

            Me.nudPIDCorrection(idx).InitValue(h.PIDCorrectionFactor, 1)


            Me.nudOneLevel(idx).InitValue(h.Alarm1Level, 0)
            Me.cmbOneDirection(idx).InitValue(h.Alarm1Type, 0)
            Me.cmbOneLatching(idx).InitValue(h.Alarm1Latching, 0)
            Me.nudTwoLevel(idx).InitValue(h.Alarm2Level, 0)
            Me.cmbTwoDirection(idx).InitValue(h.Alarm2Type, 0)

            Me.nudShort(idx).InitValue(h.STWA, 0)
            Me.nudLong(idx).InitValue(h.LTWA, 0)

            Me.nudCalInterval(idx).InitValue(h.CalInterval, 180)
            Me.chkBump(idx).InitValue((h.BumpTestEnable <> 0), False)
            Me.nudBumpLevel(idx).InitValue(h.BumpTestLevel, 0F)
            Me.cmbGroup(idx).InitValue(h.BumpTestGroup, 0)
            Me.chkFollowOn(idx).InitValue((h.FollowOnCalEnable <> 0), False)
            Me.nudAmbient(idx).InitValue(h.AmbientGasLevel, 0F)
        End If

        ' In clandestine mode the license level gates each column, compared through the integer
        ' order of LicenseType. Above CommsLimited, the gas, threshold, bump, group, direction,
        ' latching and follow-on controls are visible. At or below it, the name and calibration
        ' interval remain visible but disabled, and the alarm 1 level stays editable.
        If Harmony.IsClandestine Then
            Me.lblTargetGas.Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            Me.cmbGas(idx).Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            Me.txtName(idx).ReadOnly = (CInt(AppGlobalsModule.LicenseManager.Type) <= CInt(LicenseManager.LicenseType.CommsLimited))
            Me.txtName(idx).Enabled = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            Me.nudCalInterval(idx).Enabled = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            Me.nudThreshold(idx).Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            Me.nudBumpLevel(idx).Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            ' Bump level, bump enable, group and follow-on are disabled at every license level;
            ' only their visibility depends on the license.
            Me.nudBumpLevel(idx).Enabled = False
            Me.chkBump(idx).Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            Me.chkBump(idx).Enabled = False
            Me.cmbGroup(idx).Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            Me.cmbGroup(idx).Enabled = False

            ' Alarm 1 level is the one setting left enabled at every level, and it is tagged with
            ' the CommsLimited license type.
            Me.nudOneLevel(idx).LicenseType = LicenseManager.LicenseType.CommsLimited
            Me.nudOneLevel(idx).Enabled = True
            Me.cmbOneDirection(idx).Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            ' Direction becomes enabled from a lower threshold, IncompatibleLicenses, than the
            ' CommsLimited threshold that makes it visible.
            Me.cmbOneDirection(idx).Enabled = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.IncompatibleLicenses))
            Me.cmbOneLatching(idx).Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            Me.chkFollowOn(idx).Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            Me.chkFollowOn(idx).Enabled = False
            Me.lblThreshold.Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            Me.lblSmartBumpLevel.Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            Me.lblEnable.Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            ' These shared labels copy the enabled state of check boxes that were just disabled,
            ' and they are rewritten for each column processed.
            Me.lblEnable.Enabled = Me.chkBump(idx).Enabled
            Me.lblGroup.Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            Me.lblOneDirection.Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            Me.lblOneLatching.Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            Me.lblFollowOnCal.Visible = (CInt(AppGlobalsModule.LicenseManager.Type) > CInt(LicenseManager.LicenseType.CommsLimited))
            Me.lblFollowOnCal.Enabled = Me.chkFollowOn(idx).Enabled
        End If

    End Sub
    ''' <summary>
    ''' Out-of-range indexes return without change, including the 0 that BayChange passes for a bay
    ''' without channel B.
    ''' </summary>
    Private Sub InitVisible(idx As Integer, type As Harmony.BAYTYPE)
        If idx < 1 Or idx > 5 Then Exit Sub
        ' vis holds for any type except NONE. The ambient box shows only for Zirox and PID
        ' correction only for PID, while TWA shows for those two plus IR_COST and IR.
        Dim vis As Boolean = type <> Harmony.BAYTYPE.BAY_TYPE_NONE
        Dim IsPID As Boolean = type = Harmony.BAYTYPE.BAY_TYPE_KEY_PID
        Dim IsAmbient As Boolean = type = Harmony.BAYTYPE.BAY_TYPE_KEY_ZIROX
        Dim AnyTWA As Boolean = IsPID Or IsAmbient Or type = Harmony.BAYTYPE.BAY_TYPE_KEY_IR_COST Or type = Harmony.BAYTYPE.BAY_TYPE_KEY_IR

        ' The class's default indexed element and the alarm-channel label are hidden in
        ' clandestine mode, even for a fitted bay.
        Me(idx).Visible = vis And Not Harmony.IsClandestine
        Me.cmbGas(idx).Visible = vis
        Me.txtRange(idx).Visible = vis
        Me.txtName(idx).Visible = vis
        Me.nudThreshold(idx).Visible = vis
        Me.nudAmbient(idx).Visible = IsAmbient
        Me.nudPIDCorrection(idx).Visible = IsPID
        Me.nudDefaultCal(idx).Visible = False

        Me.lblAlarmChan(idx).Visible = vis And Not Harmony.IsClandestine
        Me.nudOneLevel(idx).Visible = vis
        Me.cmbOneDirection(idx).Visible = vis
        Me.cmbOneLatching(idx).Visible = vis

        ' Alarm 2 row labels depend only on clandestine mode, while the alarm 2 controls also need
        ' a fitted bay.
        Me.lblTwo.Visible = Not Harmony.IsClandestine
        Me.nudTwoLevel(idx).Visible = vis And Not Harmony.IsClandestine
        Me.lblTwoLevel.Visible = Not Harmony.IsClandestine
        Me.cmbTwoDirection(idx).Visible = vis And Not Harmony.IsClandestine
        Me.lblTwoDirection.Visible = Not Harmony.IsClandestine


        Me.nudShort(idx).Visible = AnyTWA
        Me.nudLong(idx).Visible = AnyTWA


        Me.nudCalInterval(idx).Visible = vis
        Me.chkBump(idx).Visible = vis
        Me.nudBumpLevel(idx).Visible = vis
        Me.cmbGroup(idx).Visible = vis
        Me.chkFollowOn(idx).Visible = vis
        ' A width of 0 collapses column idx in all four table layouts, so an empty channel takes
        ' no space, and 100 restores it. Column 0 is never touched, since idx starts at 1.
        Me.tlpGas.ColumnStyles(idx).Width = If(vis, 100, 0)
        Me.tlpGrpGas.ColumnStyles(idx).Width = If(vis, 100, 0)
        Me.tlpAlarm.ColumnStyles(idx).Width = If(vis, 100, 0)
        Me.tlpGrpAlarm.ColumnStyles(idx).Width = If(vis, 100, 0)
        ' Shared labels and the section size are recomputed after every column change, so they
        ' follow the current bay types.
        Me.SetLabels()
        Me.CalculateSize()
    End Sub
    ''' <summary>
    ''' Rebuilds the gas list for one column from the bay type and selects the entry whose ID equals
    ''' value. bSuppressGasCombo stays True for the whole rebuild. With no match the index passed is
    ''' -1, and the default value 0 matches only an item whose ID is 0.
    ''' </summary>
    Private Sub InitGasCombo(idx As Integer, type As Harmony.BAYTYPE, Optional value As Integer = 0)
        If idx < 1 Or idx > 5 Then Exit Sub

        Dim GL As List(Of Crowcon.Device.GasDatabaseComms.GasItem)
        Dim GI As ComboGasItem
        Dim ID As Integer

        Me.bSuppressGasCombo = True
        Me.cmbGas(idx).Items.Clear()

        ' A column with no bay gets an empty list, and its values are reset through ClearChannel.
        If type = CInt(Harmony.BAYTYPE.BAY_TYPE_NONE) Then
            ClearChannel(idx)
        Else
            GL = DBComms.GetCharacterisationList(type)

            For Each I As GasDatabaseComms.GasItem In GL
                GI = New ComboGasItem()
                GI.Text = I.Name
                GI.ID = I.ID
                Me.cmbGas(idx).Items.Add(GI)
            Next

            ID = -1
            For Each I As ComboGasItem In Me.cmbGas(idx).Items
                If I.ID = value Then
                    ID = Me.cmbGas(idx).Items.IndexOf(I)
                    Exit For
                End If
            Next

            Me.cmbGas(idx).InitValue(ID, 0)
        End If
        ' The gas can be changed only on a virtual device or with an IRBayCAL license, and this is
        ' re-evaluated on every rebuild.
        Me.cmbGas(idx).Enabled = (Harmony.IsVirtual Or AppGlobalsModule.LicenseManager.Type = LicenseManager.LicenseType.IRBayCAL)
        Me.bSuppressGasCombo = False
    End Sub
    ''' <summary>
    ''' These defaults mirror the fallbacks InitChannelData passes to InitValue. Calibration is set
    ''' to 180, PID factor to 1, and the group, direction and latching combos to item 0; the gas
    ''' combo is deselected, and other values become 0 or empty.
    ''' </summary>
    Private Sub ClearChannel(idx As Integer)
        Me.cmbGas(idx).SelectedIndex = -1
        Me.txtRange(idx).Text = ""
        Me.txtName(idx).Text = ""
        Me.nudAmbient(idx).Value = 0
        Me.nudPIDCorrection(idx).Value = 1
        Me.nudThreshold(idx).Value = 0
        Me.nudDefaultCal(idx).Value = 0
        Me.nudCalInterval(idx).Value = 180
        Me.chkBump(idx).Checked = False
        Me.nudBumpLevel(idx).Value = 0
        Me.cmbGroup(idx).SelectedIndex = 0
        Me.chkFollowOn(idx).Checked = False

        Me.nudOneLevel(idx).Value = 0
        Me.cmbOneDirection(idx).SelectedIndex = 0
        Me.cmbOneLatching(idx).SelectedIndex = 0
        Me.nudTwoLevel(idx).Value = 0
        Me.cmbTwoDirection(idx).SelectedIndex = 0

        Me.nudShort(idx).Value = 0
        Me.nudLong(idx).Value = 0

    End Sub
    ''' <summary>
    ''' Applies a new sensor type to bay idx of a virtual device and links its channels. Channel A
    ''' is channel idx for bay 1 and idx + 1 for later bays, so an emptied bay 1 gets channels 1 and
    ''' 2 and an emptied bay 3 gets channel 4 with B set to 0.
    ''' </summary>
    Public Sub BayChange(idx As Integer, type As Harmony.BAYTYPE)

        If Harmony Is Nothing Then Exit Sub
        If Not Harmony.IsVirtual Then Exit Sub

        Dim b As HarmonyBay
        Dim c As HarmonyChannel

        b = CType(Harmony.Bays(idx - 1), HarmonyBay)
        b.SensorType = type
        If type = CInt(Harmony.BAYTYPE.BAY_TYPE_NONE) Then
            b.ChannelAID = CType(If(idx < 2, idx, idx + 1), Short)
            b.ChannelBID = CType(If(idx < 2, idx + 1, 0), Short)
        End If

        ' A fitted bay without channel A gets the same numbering, and that channel object is
        ' pointed back at the bay; for example, bay 2 links channel 3.
        If b.ChannelAID = 0 And type <> CInt(Harmony.BAYTYPE.BAY_TYPE_NONE) Then
            b.ChannelAID = CType(If(idx < 2, idx, idx + 1), Short)
            c = CType(Harmony.HarmonyChannel(b.ChannelAID - 1), HarmonyChannel)
            c.Bay = b
        End If

        ' Only an IR bay without a channel B takes a second channel, numbered idx + 1, which is
        ' linked back to the bay.
        If b.ChannelBID = 0 And type = Harmony.BAYTYPE.BAY_TYPE_KEY_IR Then
            b.ChannelBID = CType(idx + 1, Short)
            c = CType(Harmony.HarmonyChannel(b.ChannelBID - 1), HarmonyChannel)
            c.Bay = b
        End If

        ' Channel B is shown only for IR; other types hide it as type 0. A B of 0 makes both
        ' InitVisible and InitGasCombo return at once.
        Me.InitVisible(b.ChannelAID, type)
        Me.InitVisible(b.ChannelBID, CType(If(type = Harmony.BAYTYPE.BAY_TYPE_KEY_IR, type, 0), Harmony.BAYTYPE))
        Me.InitGasCombo(b.ChannelAID, type)
        Me.InitGasCombo(b.ChannelBID, type)
        ' Drawing is resumed only when IsInit is not set.
        If Not Me.IsInit Then Me.ResumeDrawing()

    End Sub


End Class
