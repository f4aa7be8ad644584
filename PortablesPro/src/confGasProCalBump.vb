' Moves a device's bump-test and calibration settings between its Harmony configuration and this
' section's controls. Init fills the combo items through InitStrings and then seeds each control
' from the configuration. LoadConfig copies another device's values into the controls, and
' ToDataStructure writes the controls back. The combo's selected index is stored as the bump
' setting, and each check box maps to a 1-or-0 flag.
Imports Renriren.Controls
Imports Renriren.Device
Public Class confGasProCalBump
    Inherits ConfigSection

    ''' <summary>
    ''' Returns the section's Device as a Harmony, so every read and write here needs that device to
    ''' convert to Harmony.
    ''' </summary>
    Private ReadOnly Property Harmony As Harmony
        Get
            Return Device
        End Get
    End Property

    Public Sub New()
        InitializeComponent()

        chkCalBumpFail.PartnerLabel = lblCalBumpFail
        chkLockBumpFail.PartnerLabel = lblLockBumpFail
        chkLockCalDue.PartnerLabel = lblLockCalDue
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        ' InitStrings must run before cmbBump.InitValue so the items already exist when the stored
        ' index is selected.
        InitStrings()

        cmbBump.InitValue(Harmony.HarmonyConfiguration.GlobalBumpTestEnable, 0)
        nudBumpInterval.InitValue(Harmony.HarmonyConfiguration.BumpTestIntermittentInterval, 7)
        nudBumpCalInterval.InitValue(Harmony.HarmonyConfiguration.BumpCalInterval, 30)

        ' Here any nonzero flag counts as checked, while LoadConfig counts only values above zero.
        chkLockCalDue.InitValue(Harmony.HarmonyConfiguration.CalDueLockout <> 0, False)
        chkLockBumpFail.InitValue(Harmony.HarmonyConfiguration.BumpLock <> 0, False)
        chkCalBumpFail.InitValue(Harmony.HarmonyConfiguration.GlobalFollowOnCalEnable <> 0, False)

        ' With no active device the null-conditional gives Nothing, so nothing is disabled. The
        ' calibration-due lockout stays editable in every case.
        If ActiveDevice?.IsClandestine Then
            cmbBump.Enabled = False
            lblBumpType.Enabled = False
            nudBumpInterval.Enabled = False
            lblIntermittentInterval.Enabled = False
            nudBumpCalInterval.Enabled = False
            lblBumpCalInterval.Enabled = False
            chkLockBumpFail.Enabled = False
            lblLockBumpFail.Enabled = False
            chkCalBumpFail.Enabled = False
            lblCalBumpFail.Enabled = False
        End If
    End Sub


    Public Overrides Sub ToDataStructure()
        With Harmony.HarmonyConfiguration
            ' The index order comes from InitStrings: 0 Disabled, 1 Speedy, 2 Smart.
            .GlobalBumpTestEnable = cmbBump.SelectedIndex
            ' Convert rounds the decimal, with halves going to even (8.5 gives 8), and throws if
            ' the value is outside the Int16 range.
            .BumpTestIntermittentInterval = Convert.ToInt16(nudBumpInterval.Value)
            .BumpCalInterval = Convert.ToUInt16(nudBumpCalInterval.Value)

            .CalDueLockout = If(chkLockCalDue.Checked, 1, 0)
            .BumpLock = If(chkLockBumpFail.Checked, 1, 0)
            .GlobalFollowOnCalEnable = If(chkCalBumpFail.Checked, 1, 0)
        End With
    End Sub


    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)
        With CType(dev, Harmony).HarmonyConfiguration

            cmbBump.SelectedIndex = .GlobalBumpTestEnable
            nudBumpInterval.Value = .BumpTestIntermittentInterval
            nudBumpCalInterval.Value = .BumpCalInterval
            chkLockCalDue.Checked = .CalDueLockout > 0
            chkLockBumpFail.Checked = .BumpLock > 0
            chkCalBumpFail.Checked = .GlobalFollowOnCalEnable > 0
        End With
    End Sub

    Public Overrides Sub InitStrings()
        MyBase.InitStrings()

        ' Calibration 
        cmbBump.Items.Clear()
        ' The order of these items sets the stored value, so adding or reordering entries changes
        ' what is saved.
        cmbBump.Items.Add(LoadStr("Disabled"))
        cmbBump.Items.Add(LoadStr("Speedy"))
        cmbBump.Items.Add(LoadStr("Smart"))

        nudBumpInterval.UnitString = LoadStr("UnitDays")
        nudBumpCalInterval.UnitString = LoadStr("UnitDays")
    End Sub
End Class
