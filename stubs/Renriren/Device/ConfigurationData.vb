' Stand-in for the framework's family configuration blocks (T3 / Harmony settings the configuration
' sections edit) and the configuration section/result ids.
Imports System.Xml.Linq

Namespace Renriren.Device
    Partial Public Class TetraBase
        ''' <summary>The T3's general settings.</summary>
        Partial Public Class ConfigurationData
            Inherits DataBlock
            Public StartupZero As Short
            Public ConfidenceBlip As Short = 1
            Public ConfidenceLED As Short = 1
            Public PellistorRestartAllowed As Short
            Public LockOnCalDue As Short
            Public OneButtonCalibrationEnabled As Short
            Public OneButtonCalibrationInterval As UInteger = 180
            Public OneButtonCalibrationStabTime As UShort = 60
            Public BumpStabTime As UShort = 30
            Public DisplayContrast As Short = 128
            Public DataLoggingEnabled As Short
            Public DataLoggingInterval As Short = 60
            Public Sub New(owner As Portable)
                MyBase.New(owner, "Configuration")
            End Sub
            Protected Overrides Function SectionOf(member As String) As Integer
                Return Renriren.Device.Harmony.CONFIG_SECTION.GENERAL
            End Function
        End Class

        Protected Overrides Function NewConfiguration() As DataBlock
            Return New ConfigurationData(Me)
        End Function

        Public ReadOnly Property TetraConfiguration As ConfigurationData
            Get
                Return CType(Configuration, ConfigurationData)
            End Get
        End Property
    End Class

    Partial Public Class Harmony
        ''' <summary>The channel id of a bay's unused channel.</summary>
        Public Const NO_CHANNEL As Integer = 0

        Public Enum CONFIG_SECTION
            PRODUCTION = 0
            GENERAL = 1
            GENERAL_STAR = 2
            CAL_BUMP = 2
            POSITIVE_SAFETY = 3
            SPLASH = 4
            SPLASH_IMAGE = 5
            SOUNDER = 6
            USERS = 7
            T3_DATE_TIME = 8
            HTS_LANGUAGE = 9
            T3_LANGUAGE = 10
        End Enum

        Public Enum CONFIG_RESULT
            SUCCESSFUL = 0
            Success = 0
            OK = 0
            FAILED_NO_SECTIONS = 1
            NoSectionsSel = 1
            FAIL_NO_SECTIONS = 1
            FAILED_SOFTWARE_ERROR = 2
            Fail = 2
            FAIL_ERROR = 2
            W_LANGUAGE = 3
            LanguageFailed = 3
            FAIL_LANG = 3
            W_CONFIGURATION = 4
            ConfigurationFailed = 4
            FAIL_CONFIG = 4
            SYNCHRONISE = 5
            TimeFailed = 5
            FAIL_SYNC = 5
        End Enum

        Public Enum VOLUME_TYPE
            Normal = 0
            Enhanced = 1
        End Enum

        Public Enum TONE_TYPE
            Tone1 = 1
            Tone2
            Tone3
            Tone4
            Tone5
            Tone6
        End Enum

        ''' <summary>Which LED state each condition shows on a Positive-Safety unit.</summary>
        Public Class PositiveSafety
            Public Enum PositiveSafetyState As Short
                Norm = 0
                Green = 1
                AmberSlow = 2
                Red = 3
                Off = 4
            End Enum
            Public CalDue As PositiveSafetyState
            Public BumpDue As PositiveSafetyState
            Public Alarm1 As PositiveSafetyState = PositiveSafetyState.Red
            Public Alarm2 As PositiveSafetyState = PositiveSafetyState.Red
            Public STWA As PositiveSafetyState = PositiveSafetyState.Red
            Public LTWA As PositiveSafetyState = PositiveSafetyState.Red
            Public BatteryLow As PositiveSafetyState = PositiveSafetyState.AmberSlow
            Public Overrange As PositiveSafetyState = PositiveSafetyState.Red
            Public PSDefault As Short
        End Class

        ''' <summary>The Harmony (T4 / Gas-Pro) settings.</summary>
        Partial Public Class ConfigurationData
            Inherits DataBlock
            Public StartupZeroAction As Short
            Public BacklightControl As Short = 1
            Public ConfidenceEnable As Short
            Public ConfidenceInterval As Short = 10
            Public ThresholdLoggingEnable As Short
            Public LoggingInterval As Short = 60
            Public HomeScreenMode As Short
            Public HomeScreenText As String = ""
            Public HomeScreenFlip As Short
            Public CalDueLockout As Short
            Public BumpLock As Short
            Public UserConfigAdjust As Short
            Public GlobalBumpTestEnable As Short
            Public BumpTestIntermittentInterval As Short = 30
            Public BumpCalInterval As UShort = 180
            Public GlobalFollowOnCalEnable As Short
            Public Pumped As Short
            Public SelectedLanguage As Short
            Public Splash2Enable As Short
            Public Splash2Line1 As String = ""
            Public Splash2Line2 As String = ""
            Public Splash1Image As Bitmap
            Public Splash2Image As Bitmap
            Public Alarm1Tune As Short = 1
            Public Alarm2Tune As Short = 2
            Public TWATune As Short = 3
            Public Volume As Short
            Public User1 As String = ""
            Public User2 As String = ""
            Public User3 As String = ""
            Public User4 As String = ""
            Public User5 As String = ""
            Public SelectedUser As Short
            Public PositiveSafety As New Renriren.Device.Harmony.PositiveSafety

            Public Class ImageUpdatedEventArgs
                Inherits EventArgs
                Public ReadOnly Property Image As Bitmap
                Public Sub New(img As Bitmap)
                    Image = img
                End Sub
            End Class
            ''' <summary>Raised when a splash image has been read from the instrument.</summary>
            Public Event ImageUpdated As EventHandler(Of ImageUpdatedEventArgs)

            Public Sub New(owner As Portable)
                MyBase.New(owner, "Configuration")
            End Sub

            ''' <summary>The pump is also kept on the &lt;Instrument&gt; element itself; the language chosen is the one its
            ''' &lt;Language&gt; element names (its ID in the language list, 0 when it names none).</summary>
            Friend Overrides Sub Load(store As XElement)
                MyBase.Load(store)
                If store.Attribute("Pumped") IsNot Nothing Then Pumped = CShort(store.@Pumped)
                Dim shown = store.Element("Language")?.Element("Name")?.Value
                SelectedLanguage = If(Owner?.GasDBComms.GetLanguages().FirstOrDefault(Function(l) l.Name = shown)?.ID, 0S)
            End Sub

            ''' <summary>The section of each setting, as the configuration sections edit them.</summary>
            Protected Overrides Function SectionOf(member As String) As Integer
                Select Case member
                    Case "CalDueLockout", "BumpLock", "GlobalBumpTestEnable", "BumpTestIntermittentInterval", "BumpCalInterval", "GlobalFollowOnCalEnable" : Return CONFIG_SECTION.CAL_BUMP
                    Case "PositiveSafety" : Return CONFIG_SECTION.POSITIVE_SAFETY
                    Case "Splash2Enable", "Splash2Line1", "Splash2Line2" : Return CONFIG_SECTION.SPLASH
                    Case "Splash1Image", "Splash2Image" : Return CONFIG_SECTION.SPLASH_IMAGE
                    Case "Alarm1Tune", "Alarm2Tune", "TWATune", "Volume" : Return CONFIG_SECTION.SOUNDER
                    Case "User1", "User2", "User3", "User4", "User5", "SelectedUser" : Return CONFIG_SECTION.USERS
                    Case Else : Return CONFIG_SECTION.GENERAL
                End Select
            End Function

            Friend Overrides Sub Save(store As XElement, Optional sections As List(Of Integer) = Nothing)
                MyBase.Save(store, sections)
                If sections IsNot Nothing AndAlso Not sections.Contains(CONFIG_SECTION.GENERAL) Then Return
                store.SetAttributeValue("Pumped", Pumped)
            End Sub

            ''' <summary>Reads splash image n (1 or 2) from the instrument.</summary>
            Public Function GetSplash(n As Integer) As Bitmap
                Dim el = Owner.Instrument?.Element(ElementName)?.Element("Splash" & n & "Image")
                If el Is Nothing OrElse el.Value = "" Then Return Nothing
                Dim img = New Bitmap(New IO.MemoryStream(Convert.FromBase64String(el.Value)))
                RaiseEvent ImageUpdated(Me, New ImageUpdatedEventArgs(img))
                Return img
            End Function

            ''' <summary>Writes splash image n (1 or 2) to the instrument.</summary>
            Public Function SetSplash(n As Integer, img As Bitmap) As Boolean
                If Owner.Instrument Is Nothing Then Return False
                If n = 1 Then Splash1Image = img Else Splash2Image = img
                Save(Owner.Instrument)
                Return True
            End Function

            Public Function ReadSplashImages() As Boolean
                If Owner.Instrument Is Nothing Then Return False
                Splash1Image = GetSplash(1)
                Splash2Image = GetSplash(2)
                Return True
            End Function
        End Class

        Protected Overrides Function NewConfiguration() As DataBlock
            Return New ConfigurationData(Me)
        End Function

        Public ReadOnly Property HarmonyConfiguration As ConfigurationData
            Get
                Return CType(Configuration, ConfigurationData)
            End Get
        End Property
    End Class

    Partial Public Class Portable
        Partial Public Class IdentificationData
            Public PartNumber As String = ""
            Public SoftwareVersion As Double
            Public PCBVersion As ControlBoardVersion
            Public BoardVersion As Integer
        End Class
    End Class
End Namespace
