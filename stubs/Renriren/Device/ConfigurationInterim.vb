' Stand-in for the framework's process-state calls, feature ids and the clandestine / firmware-version
' flags, as the configuration pages call them. Interim, until the shell and calibration areas' versions are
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
        ''' <summary>Sets a process state on the instrument (kept as a ProcessState element per feature).</summary>
        Public Function SetProcessState(feature As FeatureType, state As Integer, Optional ch As Integer = 0) As Boolean
            If Instrument Is Nothing Then Return IsVirtual
            Dim el = Instrument.Elements("ProcessState").FirstOrDefault(Function(x) CStr(x.Attribute("Feature")) = feature.ToString() AndAlso CInt(x.Attribute("Channel")) = ch)
            If el Is Nothing Then el = New XElement("ProcessState", New XAttribute("Feature", feature.ToString()), New XAttribute("Channel", ch)) : Instrument.Add(el)
            el.SetAttributeValue("State", state)
            Return True
        End Function

        ''' <summary>A unit in clandestine mode (the instrument's Clandestine element).</summary>
        Public ReadOnly Property IsClandestine As Boolean
            Get
                Return CInt(If(Store?.Element("Clandestine")?.Value, "0")) <> 0
            End Get
        End Property

        ''' <summary>The firmware version as a number (Version "1.25" gives 125).</summary>
        Public ReadOnly Property VersionValue As Integer
            Get
                Dim v As Double
                Return If(Double.TryParse(Version, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, v), CInt(v * 100), 0)
            End Get
        End Property
    End Class
End Namespace
