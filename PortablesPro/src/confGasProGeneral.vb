''' <summary>
''' A settings panel that shows and edits the general configuration of a Harmony device. Init fills
''' the controls from the device's HarmonyConfiguration, ToDataStructure writes the control values
''' back into that same configuration, and LoadConfig fills the controls from the configuration of a
''' device passed in. Flags stored as short values become checkboxes, and enumerated settings map
''' straight onto combo box indices, so the item order set in InitStrings fixes the stored numbers.
''' InitStrings has to run before any combo selection is made.
''' </summary>
Public Class confGasProGeneral
    Inherits Renriren.Controls.ConfigSection

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        chkAllowUserConfig.PartnerLabel = lblConfig
        chkLogging.PartnerLabel = lblThresholdEnabled
        chkPumped.PartnerLabel = lblPumped
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Converts the base Device implicitly, so a section attached to a device that is not a Harmony
    ''' fails with an InvalidCastException on first use.
    ''' </summary>
    Private ReadOnly Property Harmony As Renriren.Device.Harmony
        Get
            Return Device
        End Get
    End Property

    Public Overrides Sub Init()

        MyBase.Init()

        ' The pumped option and its label are hidden for virtual devices but are still loaded and
        ' saved below.
        lblPumped.Visible = Not Harmony.IsVirtual
        chkPumped.Visible = Not Harmony.IsVirtual

        ' Runs before the InitValue calls because it clears and refills the combo boxes, whose
        ' selections are then set by index.
        InitStrings()

        chkAllowUserConfig.InitValue(Harmony.HarmonyConfiguration.UserConfigAdjust <> 0)
        cmbStartup.InitValue(Harmony.HarmonyConfiguration.StartupZeroAction)
        chkPumped.InitValue(Harmony.HarmonyConfiguration.Pumped <> 0)

        cmbBacklight.InitValue(Harmony.HarmonyConfiguration.BacklightControl)
        cmbConfidence.InitValue(Harmony.HarmonyConfiguration.ConfidenceEnable)
        nudConfidence.InitValue(Harmony.HarmonyConfiguration.ConfidenceInterval, 10)
        chkLogging.InitValue(Harmony.HarmonyConfiguration.ThresholdLoggingEnable <> 0)
        nudLogging.InitValue(Harmony.HarmonyConfiguration.LoggingInterval, 60)

        ' For clandestine devices each control and its label are enabled only under the
        ' ClandestineHarmony license type. Otherwise they stay visible but read-only.
        ' Non-clandestine devices keep whatever enabled state the controls already have.
        If Harmony.IsClandestine() Then
            chkAllowUserConfig.Enabled = AppGlobalsModule.LicenseManager.Type = Renriren.Controls.LicenseManager.LicenseType.ClandestineHarmony
            lblConfig.Enabled = chkAllowUserConfig.Enabled
            cmbStartup.Enabled = AppGlobalsModule.LicenseManager.Type = Renriren.Controls.LicenseManager.LicenseType.ClandestineHarmony
            lblStartup.Enabled = cmbStartup.Enabled
            chkPumped.Enabled = AppGlobalsModule.LicenseManager.Type = Renriren.Controls.LicenseManager.LicenseType.ClandestineHarmony
            lblPumped.Enabled = chkPumped.Enabled

            cmbBacklight.Enabled = AppGlobalsModule.LicenseManager.Type = Renriren.Controls.LicenseManager.LicenseType.ClandestineHarmony
            lblBacklight.Enabled = cmbBacklight.Enabled
            cmbConfidence.Enabled = AppGlobalsModule.LicenseManager.Type = Renriren.Controls.LicenseManager.LicenseType.ClandestineHarmony
            lblConfidenceStrategy.Enabled = cmbConfidence.Enabled
            nudConfidence.Enabled = AppGlobalsModule.LicenseManager.Type = Renriren.Controls.LicenseManager.LicenseType.ClandestineHarmony
            lblConfidenceInterval.Enabled = nudConfidence.Enabled
            chkLogging.Enabled = AppGlobalsModule.LicenseManager.Type = Renriren.Controls.LicenseManager.LicenseType.ClandestineHarmony
            lblThresholdEnabled.Enabled = chkLogging.Enabled
            nudLogging.Enabled = AppGlobalsModule.LicenseManager.Type = Renriren.Controls.LicenseManager.LicenseType.ClandestineHarmony
            lblLoggingInterval.Enabled = nudLogging.Enabled
        End If


    End Sub


    ''' <summary>
    ''' Clearing each list first keeps items from repeating when this runs again. Each item's
    ''' position is its stored value, so StartupZeroAction 0 is never, 1 is confirm and 2 is always,
    ''' and BacklightControl runs from 0 (always off) to 3 (always on).
    ''' </summary>
    Public Overrides Sub InitStrings()
        MyBase.InitStrings()
        cmbStartup.Items.Clear()
        cmbStartup.Items.Add(LoadStr("AUTOZERO_EVENT_AUTOZERO_NEVER"))
        cmbStartup.Items.Add(LoadStr("AUTOZERO_EVENT_AUTOZERO_CONFIRM"))
        cmbStartup.Items.Add(LoadStr("AUTOZERO_EVENT_AUTOZERO_ALWAYS"))

        cmbBacklight.Items.Clear()
        cmbBacklight.Items.Add(LoadStr("BACKLIGHT_ALWAYSOFF"))
        cmbBacklight.Items.Add(LoadStr("BACKLIGHT_10SECS"))
        cmbBacklight.Items.Add(LoadStr("BACKLIGHT_30SECS"))
        cmbBacklight.Items.Add(LoadStr("BACKLIGHT_ALWAYSON"))

        cmbConfidence.Items.Clear()
        cmbConfidence.Items.Add(LoadStr("Off"))
        cmbConfidence.Items.Add(LoadStr("Sounder"))
        cmbConfidence.Items.Add(LoadStr("LED"))
        cmbConfidence.Items.Add(LoadStr("SounderAndLED"))

        nudConfidence.UnitString = LoadStr("UnitSeconds")
        nudLogging.UnitString = LoadStr("UnitSeconds")
    End Sub

    ''' <summary>
    ''' Checkboxes are written as 1 or 0. A combo box with no selection would write its
    ''' SelectedIndex of -1.
    ''' </summary>
    Public Overrides Sub ToDataStructure()
        With Harmony.HarmonyConfiguration
            .UserConfigAdjust = CShort(If(chkAllowUserConfig.Checked, 1, 0))
            .StartupZeroAction = cmbStartup.SelectedIndex
            .Pumped = CShort(If(chkPumped.Checked, 1, 0))
            .BacklightControl = cmbBacklight.SelectedIndex
            .ConfidenceEnable = cmbConfidence.SelectedIndex
            .ConfidenceInterval = nudConfidence.Value
            .ThresholdLoggingEnable = CShort(If(chkLogging.Checked, 1, 0))
            .LoggingInterval = nudLogging.Value
        End With
    End Sub

    ''' <summary>
    ''' Reads from the device passed in rather than from this section's own device. DirectCast
    ''' throws if that device is not a Harmony.
    ''' </summary>
    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)
        With DirectCast(dev, Renriren.Device.Harmony).HarmonyConfiguration
            ' Any nonzero flag shows as checked, so a stored 2 is written back as 1 on the next
            ' save.
            chkAllowUserConfig.Checked = .UserConfigAdjust <> 0
            cmbStartup.SelectedIndex = .StartupZeroAction
            chkPumped.Checked = .Pumped <> 0
            cmbBacklight.SelectedIndex = .BacklightControl
            cmbConfidence.SelectedIndex = .ConfidenceEnable
            nudConfidence.Value = .ConfidenceInterval
            chkLogging.Checked = .ThresholdLoggingEnable <> 0
            nudLogging.Value = .LoggingInterval
        End With
    End Sub


End Class
