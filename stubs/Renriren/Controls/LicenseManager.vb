' Stand-in for the framework's licence manager: no licence can be had here, so the current licence is
' always the lowest (None) and has no setter; every control or check that asks for more refuses.
Namespace Renriren.Controls
    Public Class LicenseManager
        ''' <summary>Ordered: a requirement is met when it is not above the current licence. Members at or
        ''' below None mean "no requirement". Two spellings of one meaning share a value.</summary>
        Public Enum LicenseType
            Always = -8
            Any = -7
            Unset = -6
            Undefined = -5
            [Nothing] = -4
            NotSet = -3
            All = -2
            None = 0
            Free = 1
            CommsLimited = 2
            IncompatibleLicenses = 3
            Customer = 4
            Tetra = 5
            BaseProduct = 6
            Standard = 7
            Functional = 8
            MultiLanguage = 9
            Trial = 10
            NoBump = 11
            Suppress = 12
            Legionnaires = 13
            core = 14
            Basic = 15
            BasicHarmony = 16
            Harmony = 17
            GasPro = 18
            G = 19
            Gold = 20
            CommsOn = 21
            BatteryPack = 22
            BatteryCharger = 23
            BumpModule = 24
            GasMap = 25
            Maintenance = 26
            Calibration = 27
            Pro = 28
            Professional = 29
            [Advanced] = 30
            Elite = 31
            Expert = 32
            Service = 33
            Reprogramming = 34
            Engineer = 35
            Administrator = 36
            F5420 = 37
            GASCalClients = 38
            Clandestine = 39
            ClandestineHarmony = 40
            TorteZaSpecial = 41
            IRBayCAL = 42
            eGasProBayConfig = 43
            EVT_Raw = 44
            EVT_Corrupt = 45
        End Enum

        ''' <summary>What a control does when the current licence does not meet its LicenseType.</summary>
        Public Enum LicenseAction
            None
            [Do]
            NoAction
            Normal
            AlwaysShow
            Undefined
            [Default]
            Apply
            Editing
            Enable
            Enhanced
            Fits
            LastDevice
            Read
            Show
            ShowIcon
            SiteLicense
            Standard
            STD
            Suppress
            Warn
            Display
            Disable
            Disabled
            DisableControl
            DisableWhenNoLicense
            ForceDisable
            RequiresLicense
            Hide
            HideIfNoLicense
            HideIfUnlicensed
            Visible
        End Enum

        Public Enum CompanyType
            Renriren_Detection
            Cynorel
            CynorelPro
            FENMENIX_AG
            PROIUM
            RaldaliaAlertSoltalinCynorel
        End Enum

        Public ReadOnly Property Type As LicenseType
            Get
                Return LicenseType.None
            End Get
        End Property
        Public ReadOnly Property Company As CompanyType = CompanyType.Renriren_Detection
        Public ReadOnly Property DefaultOEM As CompanyType = CompanyType.Renriren_Detection

        Public Function Allows(required As LicenseType) As Boolean
            Return required <= Type
        End Function

        ''' <summary>Disables or hides each control in the tree whose LicenseType the licence does not meet.</summary>
        Public Sub Apply(ctrl As Object)
            Dim p = ctrl.GetType().GetProperty("LicenseType")
            If p IsNot Nothing AndAlso p.PropertyType Is GetType(LicenseType) AndAlso Not Allows(CType(p.GetValue(ctrl), LicenseType)) Then
                Select Case CType(ctrl.GetType().GetProperty("LicenseAction").GetValue(ctrl), LicenseAction)
                    Case LicenseAction.Disable, LicenseAction.Disabled, LicenseAction.DisableControl, LicenseAction.DisableWhenNoLicense, LicenseAction.ForceDisable, LicenseAction.RequiresLicense
                        ctrl.Enabled = False
                    Case LicenseAction.Hide, LicenseAction.HideIfNoLicense, LicenseAction.HideIfUnlicensed, LicenseAction.Visible
                        ctrl.Visible = False
                End Select
            End If
            If TypeOf ctrl Is Control Then
                For Each c As Control In CType(ctrl, Control).Controls
                    Apply(c)
                Next
                If CType(ctrl, Control).ContextMenuStrip IsNot Nothing Then Apply(CType(ctrl, Control).ContextMenuStrip)
                If TypeOf ctrl Is ToolStrip Then
                    For Each i As ToolStripItem In CType(ctrl, ToolStrip).Items
                        Apply(i)
                    Next
                End If
            End If
        End Sub

        Public Enum Types
            advanced = LicenseType.Advanced
        End Enum
    End Class

    ''' <summary>The licence levels the pages compare with LicenseManager.Type, on the scale of LicenseManager.LicenseType.</summary>
    Public Enum LicenceType
        None = LicenseManager.LicenseType.None
        Basic = LicenseManager.LicenseType.Basic
        Pro = LicenseManager.LicenseType.Pro
        Professional = LicenseManager.LicenseType.Professional
        Admin = LicenseManager.LicenseType.Administrator
    End Enum
End Namespace
