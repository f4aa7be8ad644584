' Shows a Harmony device's positive-safety settings as combo boxes and moves them between the
' controls and the device configuration. Init first fills every combo through InitStrings, then
' selects initial values from the configuration of the section's own Device. LoadConfig reselects
' the same controls from the device it is passed. ToDataStructure writes the selected item tags
' back into Device's configuration. A stored state is turned into a selection by index arithmetic,
' but writing back uses the items' tags.
Imports Renriren.Controls
Imports Renriren.Device

Public Class confGasProPosSafety
    Inherits ConfigSection

    ''' <summary>
    ''' Casts the section's Device to Harmony, so this section only works with a Harmony device.
    ''' </summary>
    Private ReadOnly Property Harmony As Harmony
        Get
            Return CType(Me.Device, Harmony)
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        With Harmony.HarmonyConfiguration.PositiveSafety
            'load possible values
            InitStrings()

            ' The alarm-active and fault rows show fixed states (Off and Red) and stay disabled,
            ' and neither LoadConfig nor ToDataStructure touches them.
            cmbAlarmActive.Enabled = False
            cmbFault.Enabled = False

            'Positive Safety
            InitComboItem(Me.cmbCalDue, .CalDue)
            InitComboItem(Me.cmbBumpDue, .BumpDue)
            InitComboItem(Me.cmbAlarm1, .Alarm1)
            InitComboItem(Me.cmbAlarm2, .Alarm2)
            InitComboItem(Me.cmbSTWA, .STWA)
            InitComboItem(Me.cmbLTWA, .LTWA)
            InitComboItem(Me.cmbBattery, .BatteryLow)
            InitComboItem(Me.cmbOverrange, .Overrange)
            InitComboItem(Me.cmbAlarmActive, Harmony.PositiveSafety.PositiveSafetyState.Off)
            InitComboItem(Me.cmbFault, Harmony.PositiveSafety.PositiveSafetyState.Red)

            cmbDefault.InitValue(.PSDefault, 0)

        End With

    End Sub


    Public Overrides Sub InitStrings()
        MyBase.InitStrings()
        'Positive Safety
        InitComboStrings(Me.cmbCalDue)
        InitComboStrings(Me.cmbBumpDue)
        InitComboStrings(Me.cmbAlarm1)
        InitComboStrings(Me.cmbAlarm2)
        InitComboStrings(Me.cmbSTWA)
        InitComboStrings(Me.cmbLTWA)
        InitComboStrings(Me.cmbBattery)
        InitComboStrings(Me.cmbOverrange)
        InitComboStrings(Me.cmbFault)
        InitComboStrings(Me.cmbAlarmActive)

        ' The default items are tagged 0 to 2 in index order, so tag and index match, which lets
        ' LoadConfig assign PSDefault straight to SelectedIndex.
        cmbDefault.Items.Clear()

        cmbDefault.AddItem(LoadStr("PS_GreenFlash"), 0)
        cmbDefault.AddItem(LoadStr("PS_Off"), 1)
        cmbDefault.AddItem(LoadStr("PS_Green"), 2)

    End Sub

    ''' <summary>
    ''' Every state combo gets the same four items in the same order, each tagged with its state, so
    ''' ToDataStructure can store the selected tag as is.
    ''' </summary>
    Private Sub InitComboStrings(ByVal combo As ComboBox)

        combo.Items.Clear()
        combo.AddItem(LoadStr("PS_NM"), Harmony.PositiveSafety.PositiveSafetyState.Norm)
        combo.AddItem(LoadStr("PS_Amber"), Harmony.PositiveSafety.PositiveSafetyState.AmberSlow)
        combo.AddItem(LoadStr("PS_Red"), Harmony.PositiveSafety.PositiveSafetyState.Red)
        combo.AddItem(LoadStr("PS_Off"), Harmony.PositiveSafety.PositiveSafetyState.Off)

    End Sub

    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)
        With CType(dev, Harmony).HarmonyConfiguration.PositiveSafety

            'Positive Safety
            SelectComboItem(Me.cmbCalDue, .CalDue)
            SelectComboItem(Me.cmbBumpDue, .BumpDue)
            SelectComboItem(Me.cmbAlarm1, .Alarm1)
            SelectComboItem(Me.cmbAlarm2, .Alarm2)
            SelectComboItem(Me.cmbSTWA, .STWA)
            SelectComboItem(Me.cmbLTWA, .LTWA)
            SelectComboItem(Me.cmbBattery, .BatteryLow)
            SelectComboItem(Me.cmbOverrange, .Overrange)

            cmbDefault.SelectedIndex = .PSDefault

        End With

    End Sub


    ''' <summary>
    ''' Norm maps to the first item, and any other state maps to its numeric value minus one, so a
    ''' state whose value is 3 selects index 2. This holds only while the enum numbering lines up
    ''' with the item order built in InitComboStrings.
    ''' </summary>
    Private Sub InitComboItem(ByVal combo As ComboBox, ByVal value As Harmony.PositiveSafety.PositiveSafetyState)
        If value = Harmony.PositiveSafety.PositiveSafetyState.Norm Then
            combo.InitValue(0, 0)
            Return
        End If
        combo.InitValue(CInt(value) - 1, 0)

    End Sub

    ''' <summary>
    ''' Uses the same state-to-index mapping as InitComboItem, but sets the selection directly.
    ''' </summary>
    Private Sub SelectComboItem(ByVal combo As ComboBox, ByVal value As Harmony.PositiveSafety.PositiveSafetyState)
        If value = Harmony.PositiveSafety.PositiveSafetyState.Norm Then
            combo.SelectedIndex = 0
            Return
        End If
        combo.SelectedIndex = CInt(value) - 1

    End Sub

    ''' <summary>
    ''' Each tag is narrowed to Short on the way back, so the stored value is whatever tag the
    ''' selected item carries, not its index.
    ''' </summary>
    Public Overrides Sub ToDataStructure()
        With Harmony.HarmonyConfiguration.PositiveSafety

            'Positive Safety
            .CalDue = CType(Me.cmbCalDue.SelectedTag, Short)
            .BumpDue = CType(Me.cmbBumpDue.SelectedTag, Short)
            .Alarm1 = CType(Me.cmbAlarm1.SelectedTag, Short)
            .Alarm2 = CType(Me.cmbAlarm2.SelectedTag, Short)
            .STWA = CType(Me.cmbSTWA.SelectedTag, Short)
            .LTWA = CType(Me.cmbLTWA.SelectedTag, Short)
            .BatteryLow = CType(Me.cmbBattery.SelectedTag, Short)
            .Overrange = CType(Me.cmbOverrange.SelectedTag, Short)
            .PSDefault = CType(Me.cmbDefault.SelectedTag, Short)

        End With
    End Sub

End Class
