' Stand-in for the framework's instrument kinds. pgSummary compares with 7 (GasPro), 13 (T4) and 15 (T3);
' the other spellings of one family share its value (wzdPerformCal names the T3 family Tetra500/Tetra2000,
' swpPerformZeroCalHarmony names the T4 RaeHarmony2, the T4 sensor-board wizard scans for it as FlexorA4BoardType).
Namespace Renriren.Device
    Public Enum DeviceType
        None = 0
        Portable = 1
        Tetra = 2
        Tetra4 = 3
        TetraDuo = 4
        GasPro = 7
        Gas_Pro = 7
        T4GasPro = 7
        Harmony = 7
        HarmonyPro = 7
        HAR_LIFE = 7
        Harmony4 = 7
        PP2Plus = 8
        SmartPort = 9
        SmartPortVII = 10
        Quattro = 11
        Palm = 12
        T4 = 13
        HAR_LIFE_V2 = 13
        RaeHarmony2 = 13
        T3v2 = 14
        T3 = 15
        Tetra500 = 15
        Tetra2000 = 15
        GasProTK = 16
        GasProC = 17
        PSV30 = 19
        Haven = 20
        ECT = 21
        NGD = 22
        HGD = 23
        S5000 = 24
        S5000Wireless = 25
        MX4 = 26
        MX4Wireless = 27
        CATALYST = 28
        NC_8070CF = 29
        HXG3 = 30
        HWEL = 31
        FlexorA4BoardType = 13
    End Enum

    Public Enum AlarmType
        Descending = 0
        FallingEdge = 0
        Ascending = 1
        RisingEdge = 1
    End Enum

    Public Enum TxRxState
        None
        Idle = None
        Busy
        RX_Logs
    End Enum

    Public Enum SensorType
        None = 0
    End Enum

    Public Enum GasType
        Sensor_Oxygen = 1
    End Enum

    Public Enum TetraGasType
        Unknown = 0
    End Enum

    Public Enum CalibrationResult
        Failed = -1
        Success = 0
    End Enum

    Public Enum TetraCalibrationResult
        OK = 0
        Success = 0
        Working = 1
        Aborted = 2
        CrossCalOK = 8
        Failed = 4
    End Enum

    Public Enum CalibrationState
        INITIALISE = 1
    End Enum

    Public Enum DeviceFeatureState
        PIDDisabled
    End Enum

    Public Enum DeviceServiceState
        GasStandardClear
        AlarmClearToStandard
    End Enum
End Namespace
