' Stand-in for the framework's LicenceType enum (the licence levels the pages compare with
' LicenseManager.Type), on the same scale as LicenseManager.LicenseType.
Namespace Renriren.Controls
    Public Enum LicenceType
        None = LicenseManager.LicenseType.None
        Basic = LicenseManager.LicenseType.Basic
        Pro = LicenseManager.LicenseType.Pro
        Professional = LicenseManager.LicenseType.Professional
        Admin = LicenseManager.LicenseType.Administrator
    End Enum
End Namespace
