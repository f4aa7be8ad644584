' Interim stand-ins (logging helper) for shared device members the logging pages need, until the shell
' branch provides them: FeatureType, SupportsFeature, Unit, the comms feedback (MBComms, TxRxState).
Imports System.Xml.Linq
Namespace Renriren.Device
    ''' <summary>What an instrument can do; every member any file names (one spelling per meaning).</summary>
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
        CalFieldAuto
        Calibrate
        Calibration
        Calibration2
        CalibrationConfigure
        CalProductionAuto
        CalProductionManual
        ClandestineProcesses
        CLANDESTINE_MODE
        CLEAR_FAULTS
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
        SETUP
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
        Zero
        ZeroFieldAuto
        ZeroProductionAuto
        ZeroProductionManual
        ZeroReference
        ZERO_CAL
    End Enum

    Public Enum TxRxState
        None
        Idle = None
        Busy
        RX_Logs
    End Enum

    ''' <summary>The comms link's activity indicator: a long job pins it to one state.</summary>
    Partial Public Class ModbusComms
        Public Property FeedbackLock As TxRxState
        Public Sub LockFeedback(state As TxRxState)
            FeedbackLock = state
        End Sub
    End Class

    Partial Public Class Portable
        Public Property MBComms As New ModbusComms

        ''' <summary>A simulated instrument supports a feature unless its element lists features without it.</summary>
        Public Function SupportsFeature(f As FeatureType) As Boolean
            If IsVirtual Then Return False
            Dim list = Instrument.@features
            Return list Is Nothing OrElse list.Split(" "c).Contains(f.ToString())
        End Function

        ''' <summary>The unit of a channel (1-based), from the instrument's Channel elements.</summary>
        Public Function Unit(channel As Integer) As String
            Return If(Instrument?.Elements("Channel").ElementAtOrDefault(channel - 1)?.@Units, "")
        End Function
    End Class
End Namespace
