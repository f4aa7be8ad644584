' Stand-in for the framework's feature ids, process states, instrument clock and firmware-version number,
' as the configuration pages call them. Interim, until the shell and calibration areas' versions are
' merged: then this file goes.
Imports System.Xml.Linq

Namespace Renriren.Device
    ''' <summary>The order of the first members matters: service pages compare with ClandestineProcesses.</summary>
    Public Enum FeatureType
        Measure
        UserCal
        CLANDESTINE_MODE
        CLEAR_FAULTS
        TEST_GAS_ENABLE
        Device
        Service
        Alarm
        LoopControl
        ZERO
        GAS
        ZERO_CAL
        GAS_CAL
        SetPellistorSaverMode
        SetIdealZero
        SetAutoZero
        SetCO2Zero
        SetUserCalibration
        SetIdealCalibration
        MaybeSetCardLevel
        SetHighRangeCal
        DoHighRangeCal
        AutoPumpDisable
        ZeroReference
        Calibrate
        Bump
        ClandestineProcesses
        PostiveSafety
        SyncAO
        BatteryAgeScaler
        PauseSampling
        D2045
        BatterySoH
        TxPortableBattery
        PumpCommand
        Pump
        PumpCalibration
        BumpN
        BumpT90
        BumpTCD
        BumpTest
        BumpTest2
        BumpTestAdvanced
        BumpTestSmart
        BumpTestSpeedy
        CalFieldAuto
        CalProductionAuto
        CalProductionManual
        Calibration
        Calibration2
        CalibrationConfigure
        Configure
        External
        GASPRO_CONFIGURATION
        LogDownload
        PrecisionBumpTest
        ProtectionTest
        Purge
        Recal
        Recovery
        SETUP
        SensorBump
        SensorInit
        SensorReInit
        SerialBumpTest
        Span
        StopCalibrate
        SultanTest
        Tones
        WriteEndSession
        WriteEndSession2
        WriteSensorConfig
        ZeroFieldAuto
        ZeroProductionAuto
        ZeroProductionManual
    End Enum

    Public Enum EverywhereProcessStateType
        IDLE = 0
        STARTED = 1
        FINISHED = 2
    End Enum

    Partial Public Class Portable


        ''' <summary>Sets the instrument's clock: kept as its ClockOffset attribute, the seconds it runs ahead of the PC.</summary>
        Public Function SetDateTime(d As Date) As Boolean
            If Instrument Is Nothing Then Return False
            Instrument.SetAttributeValue("ClockOffset", Math.Round((d - Now).TotalSeconds).ToString(Globalization.CultureInfo.InvariantCulture))
            Return True
        End Function

        ''' <summary>The instrument's clock.</summary>
        Public Function GetDateTime() As Date
            Dim o = Instrument?.@ClockOffset
            Return Now.AddSeconds(If(String.IsNullOrEmpty(o), 0, Double.Parse(o, Globalization.CultureInfo.InvariantCulture)))
        End Function

        ''' <summary>The firmware version as a number: its digits ("1.30" gives 130, "1.9.2" gives 192).</summary>
        Public ReadOnly Property VersionValue As Integer
            Get
                Dim digits = New String(If(Version, "").Where(Function(c) Char.IsDigit(c)).ToArray())
                Return If(digits = "", 0, CInt(digits))
            End Get
        End Property
    End Class
End Namespace
