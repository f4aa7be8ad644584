' Binds a settings page's controls to the general fields of a Harmony device's configuration
' record. Init sets numeric limits and unit suffixes, fills the drop-down lists through
' InitStrings, and then gives each control its starting value from the page's own device.
' LoadConfig copies the same fields into the controls from a device passed in as a T4.
' ToDataStructure writes the controls back into the page device's configuration. Drop-down lists
' use the raw field value as the selected index, and check boxes stand for 16-bit flags where any
' nonzero value means on.
Option Explicit On
Option Strict On

Imports Renriren.Device
Imports Renriren.Controls


Public Class confT4General

    ''' <summary>
    ''' Casts the base page's device on every read, so each use assumes that device is a Harmony;
    ''' any other device type makes the cast fail.
    ''' </summary>
    Private ReadOnly Property Harmony As Harmony
        Get
            Return CType(MyBase.Device, Harmony)
        End Get
    End Property

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The base Init runs first; then limits and suffixes are set before any value is applied, so
    ''' every value lands in a control whose range is already fixed.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        ' NumericBox Min/Max
        nudConfidence.Setup(0, 5, 60)
        nudBumpInterval.Setup(0, 1, 180)
        nudBumpCalInterval.Setup(0, 1, 180)
        nudLogging.Setup(0, 10, 120)

        ' number suffix strings
        lblBumpInterval.Suffix = " (" & LoadStr("UnitDays") & ")"
        lblItestInterval.Suffix = " (" & LoadStr("UnitDays") & ")"
        lblConfidenceInterval.Suffix = " (" & LoadStr("UnitSeconds") & ")"
        lblLoggingInterval.Suffix = " (" & LoadStr("UnitSeconds") & ")"

        ' The lists must be filled before the InitValue calls below, because each list value is
        ' applied as an item index and an empty list has nothing to select.
        InitStrings()

        ' Each field is widened to suit its control: list fields become Integer indexes, and flags
        ' become Boolean by comparing them with zero.
        cmbStartup.InitValue(CInt(Harmony.HarmonyConfiguration.StartupZeroAction), CInt(0))
        cmbBacklight.InitValue(CInt(Harmony.HarmonyConfiguration.BacklightControl), CInt(0))
        cmbConfidence.InitValue(CInt(Harmony.HarmonyConfiguration.ConfidenceEnable), CInt(0))
        nudConfidence.InitValue(CInt(Harmony.HarmonyConfiguration.ConfidenceInterval), CInt(10))
        ' A stored flag of 2 still shows as ticked because only zero means off, and saving it
        ' later writes 1.
        chkLogging.InitValue(Harmony.HarmonyConfiguration.ThresholdLoggingEnable <> CShort(0), False)
        nudLogging.InitValue(CInt(Harmony.HarmonyConfiguration.LoggingInterval), CInt(10))
        cmbHome.InitValue(CInt(Harmony.HarmonyConfiguration.HomeScreenMode), CInt(0))
        txtHome.InitValue(Harmony.HarmonyConfiguration.HomeScreenText, Nothing)
        chkHomeFlip.InitValue(Harmony.HarmonyConfiguration.HomeScreenFlip <> CShort(0), False)
        chkLockCalDue.InitValue(Harmony.HarmonyConfiguration.CalDueLockout <> CShort(0), False)
        chkLockBumpFail.InitValue(Harmony.HarmonyConfiguration.BumpLock <> CShort(0), False)
        chkAllowCal.InitValue(Harmony.HarmonyConfiguration.UserConfigAdjust <> CShort(0), False)
        cmbBump.InitValue(CInt(Harmony.HarmonyConfiguration.GlobalBumpTestEnable), CInt(0))
        nudBumpInterval.InitValue(CInt(Harmony.HarmonyConfiguration.BumpTestIntermittentInterval), 180)

        nudBumpCalInterval.InitValue(CInt(Harmony.HarmonyConfiguration.BumpCalInterval), CInt(180))

    End Sub

    ''' <summary>
    ''' Item order is the mapping to the device: the Nth item stands for field value N, as the
    ''' backlight comments show, so inserting or reordering items changes what is stored.
    ''' </summary>
    Public Overrides Sub InitStrings()
        MyBase.InitStrings()

        ' Each list is cleared before it is refilled, so calling this method again leaves no
        ' duplicate entries.
        cmbStartup.Items.Clear()
        cmbStartup.Items.Add(LoadStr("AUTOZERO_EVENT_AUTOZERO_NEVER"))   ' Never
        cmbStartup.Items.Add(LoadStr("AUTOZERO_EVENT_AUTOZERO_CONFIRM")) ' Confirm
        cmbStartup.Items.Add(LoadStr("AUTOZERO_EVENT_AUTOZERO_ALWAYS"))  ' Always

        cmbBacklight.Items.Clear()
        cmbBacklight.Items.Add(LoadStr("BACKLIGHT_ALWAYSOFF")) ' 0 = AlwaysOff
        cmbBacklight.Items.Add(LoadStr("BACKLIGHT_10SECS")) ' 1 = 10Seconds
        cmbBacklight.Items.Add(LoadStr("BACKLIGHT_30SECS")) ' 2 = 30Seconds
        cmbBacklight.Items.Add(LoadStr("BACKLIGHT_ALWAYSON")) ' 3 = AlwaysOn

        cmbConfidence.Items.Clear()
        cmbConfidence.Items.Add(LoadStr("Off"))
        cmbConfidence.Items.Add(LoadStr("Sounder"))
        cmbConfidence.Items.Add(LoadStr("LED"))
        cmbConfidence.Items.Add(LoadStr("SounderAndLED"))
        cmbConfidence.Items.Add(LoadStr("PositiveSafety"))
        cmbConfidence.Items.Add(LoadStr("SounderAndPositiveSafety"))

        cmbHome.Items.Clear()
        cmbHome.Items.Add(LoadStr("HomeScreen_GasReadings"))
        cmbHome.Items.Add(LoadStr("HomeScreen_UserDetails"))

        cmbBump.Items.Clear()
        cmbBump.Items.Add(LoadStr("BumpStrategy_Off")) ' 0 = BumpOff
        cmbBump.Items.Add(LoadStr("BumpStrategy_OnMenuOff")) ' 1 = BumpOn 
        cmbBump.Items.Add(LoadStr("BumpStrategy_OnMenuOn"))

    End Sub

    ''' <summary>
    ''' Reads from the device handed in rather than from the page's own device, casting it to T4,
    ''' and sets the control properties directly instead of through InitValue.
    ''' </summary>
    Public Overrides Sub LoadConfig(dev As Crowcon.Device.Device)
        Dim device As T4 = CType(dev, T4)
        cmbStartup.SelectedIndex = CInt(device.HarmonyConfiguration.StartupZeroAction)
        cmbConfidence.SelectedIndex = CInt(device.HarmonyConfiguration.ConfidenceEnable)
        cmbHome.SelectedIndex = CInt(device.HarmonyConfiguration.HomeScreenMode)
        txtHome.Text = device.HarmonyConfiguration.HomeScreenText
        chkHomeFlip.Checked = device.HarmonyConfiguration.HomeScreenFlip <> 0
        cmbBacklight.SelectedIndex = CInt(device.HarmonyConfiguration.BacklightControl)
        nudConfidence.Value = device.HarmonyConfiguration.ConfidenceInterval
        chkLogging.Checked = device.HarmonyConfiguration.ThresholdLoggingEnable <> 0
        nudLogging.Value = device.HarmonyConfiguration.LoggingInterval
        chkLockCalDue.Checked = device.HarmonyConfiguration.CalDueLockout <> 0
        chkLockBumpFail.Checked = device.HarmonyConfiguration.BumpLock <> 0
        chkAllowCal.Checked = device.HarmonyConfiguration.UserConfigAdjust <> 0
        cmbBump.SelectedIndex = CInt(device.HarmonyConfiguration.GlobalBumpTestEnable)
        nudBumpInterval.Value = device.HarmonyConfiguration.BumpTestIntermittentInterval
        nudBumpCalInterval.Value = device.HarmonyConfiguration.BumpCalInterval
    End Sub

    ''' <summary>
    ''' Writes field by field into the configuration taken from the page's own device, narrowing
    ''' list indexes and numbers to 16-bit values.
    ''' </summary>
    Public Overrides Sub ToDataStructure()
        Dim config As Harmony.ConfigurationData = Harmony.HarmonyConfiguration

        ' A list with nothing selected has index -1, and that is stored as -1.
        config.StartupZeroAction = CShort(cmbStartup.SelectedIndex)
        config.ConfidenceEnable = CShort(cmbConfidence.SelectedIndex)
        config.BacklightControl = CShort(cmbBacklight.SelectedIndex)
        config.ConfidenceInterval = Convert.ToInt16(nudConfidence.Value)
        ' A ticked box stores 1 and a cleared one stores 0, whatever nonzero value was read in.
        config.ThresholdLoggingEnable = CShort(If(chkLogging.Checked, 1, 0))
        config.LoggingInterval = Convert.ToInt16(nudLogging.Value)
        config.CalDueLockout = CShort(If(chkLockCalDue.Checked, 1, 0))
        config.BumpLock = CShort(If(chkLockBumpFail.Checked, 1, 0))
        config.HomeScreenMode = CShort(cmbHome.SelectedIndex)
        config.HomeScreenText = txtHome.Text
        config.HomeScreenFlip = CShort(If(chkHomeFlip.Checked, 1, 0))
        config.UserConfigAdjust = CShort(If(chkAllowCal.Checked, 1, 0))
        config.GlobalBumpTestEnable = CShort(cmbBump.SelectedIndex)
        config.BumpTestIntermittentInterval = Convert.ToInt16(nudBumpInterval.Value)
        ' Unlike the other intervals, this one is converted to an unsigned 16-bit value.
        config.BumpCalInterval = Convert.ToUInt16(nudBumpCalInterval.Value)
    End Sub
End Class
