' Stand-in for the framework's feature ids, process states and firmware-version number, as the
' configuration pages call them. Interim, until the shell and calibration areas' versions are
' merged: then this file goes.
Imports System.Xml.Linq

Namespace Renriren.Device
    Public Enum FeatureType
        Alarm
        AutoPumpDisable
        BatteryAgeScaler
        BatterySoH
        Bump
        BumpN
        BumpT90
        BumpTCD
        BumpTest
        BumpTest2
        BumpTestAdvanced
        BumpTestSmart
        BumpTestSpeedy
        CLANDESTINE_MODE
        CLEAR_FAULTS
        CalFieldAuto
        CalProductionAuto
        CalProductionManual
        Calibrate
        Calibration
        Calibration2
        CalibrationConfigure
        ClandestineProcesses
        Configure
        D2045
        Device
        DoHighRangeCal
        External
        GAS
        GASPRO_CONFIGURATION
        GAS_CAL
        LogDownload
        LoopControl
        MaybeSetCardLevel
        Measure
        PauseSampling
        PostiveSafety
        PrecisionBumpTest
        ProtectionTest
        Pump
        PumpCalibration
        PumpCommand
        Purge
        Recal
        Recovery
        SETUP
        SensorBump
        SensorInit
        SensorReInit
        SerialBumpTest
        Service
        SetAutoZero
        SetCO2Zero
        SetHighRangeCal
        SetIdealCalibration
        SetIdealZero
        SetPellistorSaverMode
        SetUserCalibration
        Span
        StopCalibrate
        SultanTest
        SyncAO
        TEST_GAS_ENABLE
        Tones
        TxPortableBattery
        UserCal
        WriteEndSession
        WriteEndSession2
        WriteSensorConfig
        ZERO
        ZERO_CAL
        ZeroFieldAuto
        ZeroProductionAuto
        ZeroProductionManual
        ZeroReference
    End Enum

    Public Enum EverywhereProcessStateType
        IDLE = 0
        STARTED = 1
        FINISHED = 2
    End Enum

    Partial Public Class Portable


        ''' <summary>The firmware version as a number (Version "1.25" gives 125).</summary>
        Public ReadOnly Property VersionValue As Integer
            Get
                Dim v As Double
                Return If(Double.TryParse(Version, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, v), CInt(v * 100), 0)
            End Get
        End Property
    End Class
End Namespace
