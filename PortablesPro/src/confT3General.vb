' Edits a T3 device's general settings through a configuration panel. Init sets control ranges,
' loads localized text through InitStrings, then binds each control to its current
' TetraConfiguration value. LoadConfig refreshes the controls from a given device, and
' ToDataStructure writes the control values back into the configuration, turning check boxes into
' 0 or 1 flags.
Option Explicit On


Imports System
Imports System.Data.SqlTypes
Imports System.ComponentModel
Imports Renriren.Controls
Imports Renriren.Device

Public Class confT3General
    Inherits ConfigSection

    ''' <summary>
    ''' Casts the inherited Device to a T3; CType throws InvalidCastException if this section holds
    ''' any other device type.
    ''' </summary>
    Private ReadOnly Property T3() As Crowcon.Device.T3
        Get
            Return CType(Device, T3)
        End Get
    End Property

#Region "Form Constructors"
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

    Public Overrides Sub Init()
        MyBase.Init()

        nudBumpStabTime.Setup(0, CDec(5), CDec(60))
        nudDataLoggingInterval.Setup(0, CDec(10), CDec(120))
        nudCalInterval.Setup(0, 1, 180)
        nudCalStabTime.Setup(0, CDec(5), CDec(60))
        nudDisplayContrast.Setup(0, CDec(0), CDec(255))

        ' Runs before cmbStartup.InitValue so the combo already holds the three startup entries
        ' when it is bound to StartupZero.
        InitStrings()

        cmbStartup.InitValue(T3.TetraConfiguration.StartupZero, 0)
        chkConfSounder.InitValue(T3.TetraConfiguration.ConfidenceBlip <> 0, True)
        chkConfLED.InitValue(T3.TetraConfiguration.ConfidenceLED <> 0, True)
        chkPellRestart.InitValue(T3.TetraConfiguration.PellistorRestartAllowed <> 0, False)
        chkCalLock.InitValue(T3.TetraConfiguration.LockOnCalDue <> 0, False)
        nudCalInterval.InitValue(T3.TetraConfiguration.OneButtonCalibrationInterval, 180)
        nudCalStabTime.InitValue(T3.TetraConfiguration.OneButtonCalibrationStabTime, 60)
        nudDisplayContrast.InitValue(T3.TetraConfiguration.DisplayContrast, 128)
        chkDataLoggingEnable.InitValue(T3.TetraConfiguration.DataLoggingEnabled <> 0, False)
        nudDataLoggingInterval.InitValue(T3.TetraConfiguration.DataLoggingInterval, 60)
        nudBumpStabTime.InitValue(T3.TetraConfiguration.BumpStabTime, 30)
        chkCalEnable.InitValue(T3.TetraConfiguration.OneButtonCalibrationEnabled <> 0, False)
    End Sub

    Public Overrides Sub InitStrings()
        MyBase.InitStrings()
        ' Clearing first means a repeated call rebuilds the list instead of appending duplicate
        ' entries.
        cmbStartup.Items.Clear()
        ' Item order is the StartupZero encoding: 0 confirm, 1 never, 2 always. Reordering these
        ' lines changes what is read from and stored on the device.
        cmbStartup.Items.Add(LoadStr("AUTOZERO_EVENT_AUTOZERO_CONFIRM"))
        cmbStartup.Items.Add(LoadStr("AUTOZERO_EVENT_AUTOZERO_NEVER"))
        cmbStartup.Items.Add(LoadStr("AUTOZERO_EVENT_AUTOZERO_ALWAYS"))
        nudCalInterval.UnitString = LoadStr("UNITDAYS")
        nudCalStabTime.UnitString = LoadStr("UNITSECONDS")
        nudBumpStabTime.UnitString = LoadStr("UNITSECONDS")
        nudDataLoggingInterval.UnitString = LoadStr("UNITSECONDS")
    End Sub

    Public Overrides Sub LoadConfig(ByVal dev As Device)
        ' The local variable shadows the T3 property, so this method reads from the device passed
        ' in rather than the one the section holds.
        Dim T3 As Crowcon.Device.T3 = CType(dev, Crowcon.Device.T3)
        cmbStartup.SelectedIndex = T3.TetraConfiguration.StartupZero
        ' Only a stored value of exactly 1 checks these two boxes, whereas the flags below count
        ' any nonzero value as checked.
        chkConfSounder.Checked = (T3.TetraConfiguration.ConfidenceBlip = 1)
        chkConfLED.Checked = (T3.TetraConfiguration.ConfidenceLED = 1)
        chkPellRestart.Checked = (T3.TetraConfiguration.PellistorRestartAllowed <> 0)
        chkCalLock.Checked = (T3.TetraConfiguration.LockOnCalDue <> 0)
        nudCalInterval.Value = T3.TetraConfiguration.OneButtonCalibrationInterval
        nudCalStabTime.Value = T3.TetraConfiguration.OneButtonCalibrationStabTime
        nudBumpStabTime.Value = T3.TetraConfiguration.BumpStabTime
        nudDisplayContrast.Value = T3.TetraConfiguration.DisplayContrast
        chkDataLoggingEnable.Checked = (T3.TetraConfiguration.DataLoggingEnabled <> 0)
        nudDataLoggingInterval.Value = T3.TetraConfiguration.DataLoggingInterval
        nudBumpStabTime.Value = T3.TetraConfiguration.BumpStabTime
        chkCalEnable.Checked = (T3.TetraConfiguration.OneButtonCalibrationEnabled <> 0)
    End Sub

    Public Overrides Sub ToDataStructure()
        Dim cfg As Crowcon.Device.TetraBase.ConfigurationData = T3.TetraConfiguration
        ' SelectedIndex is stored as is, so with nothing selected this would write -1.
        cfg.StartupZero = CType(cmbStartup.SelectedIndex, System.Int16)
        ' Convert.ToUInt16 turns True into 1 and False into 0, which is then narrowed to Int16 for
        ' the field.
        cfg.ConfidenceBlip = CType(Convert.ToUInt16(chkConfSounder.Checked), System.Int16)
        cfg.PellistorRestartAllowed = CType(Convert.ToUInt16(chkPellRestart.Checked), System.Int16)
        cfg.OneButtonCalibrationEnabled = CType(Convert.ToUInt16(chkCalEnable.Checked), System.Int16)
        ' Convert rounds decimal values to the nearest integer, with halves going to the even
        ' neighbour, so 30.5 becomes 30 and 31.5 becomes 32.
        cfg.OneButtonCalibrationInterval = Convert.ToUInt32(nudCalInterval.Value)
        cfg.DataLoggingEnabled = CType(Convert.ToUInt16(chkDataLoggingEnable.Checked), System.Int16)
        cfg.BumpStabTime = Convert.ToUInt16(nudBumpStabTime.Value)
        cfg.ConfidenceLED = CType(Convert.ToUInt16(chkConfLED.Checked), System.Int16)
        cfg.DisplayContrast = Convert.ToInt16(nudDisplayContrast.Value)
        cfg.LockOnCalDue = CType(Convert.ToUInt16(chkCalLock.Checked), System.Int16)
        cfg.OneButtonCalibrationStabTime = Convert.ToUInt16(nudCalStabTime.Value)
        cfg.DataLoggingInterval = Convert.ToInt16(nudDataLoggingInterval.Value)
    End Sub
End Class
