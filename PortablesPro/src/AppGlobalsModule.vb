' Exposes shared application state and helpers as plain module members, so the rest of the program
' can call them without qualifying them by AppGlobals. Each member hands its work to the
' AppGlobals member of the same role and keeps no state of its own. Writes to ActiveDevice and the
' language set by SetLanguage are stored in AppGlobals, so every later read through this module or
' through AppGlobals sees the same value.
Imports Renriren.Controls

Module AppGlobalsModule
    '// properties
    Public Property ActiveDevice() As Crowcon.Device.Portable
        Get
            Return AppGlobals.ActiveDevice
        End Get
        Set(ByVal value As Crowcon.Device.Portable)
            AppGlobals.ActiveDevice = value
        End Set
    End Property
    Public ReadOnly Property AppSettings() As Crowcon.Controls.Settings
        Get
            Return AppGlobals.AppSettings
        End Get
    End Property
    Public ReadOnly Property ActiveColourTheme() As IColourTheme
        Get
            Return AppGlobals.ActiveColourTheme
        End Get
    End Property
    Public ReadOnly Property LicenseManager() As LicenseManager
        Get
            Return AppGlobals.LicenseManager
        End Get
    End Property
    Public ReadOnly Property MainForm() As frmMain
        Get
            Return AppGlobals.MainForm
        End Get
    End Property

    '// functions
    Public Sub SetLanguage(ByVal lang As String)
        ' The new Language is stored as the shared one first, and then UpdateControls is called on
        ' that same instance, so later LoadStr and LoadEStr calls read the language that was just
        ' set.
        AppGlobals.ActiveLanguage = New Language(lang)
        AppGlobals.ActiveLanguage.UpdateControls()
    End Sub
    Public Sub DoEvents()
        AppGlobals.DoEvents()
    End Sub
    ''' <summary>
    ''' Both message box overloads pass every argument through unchanged, including the "DEFAULT"
    ''' header marker. By default the box has OK buttons, no image and no suppression, and the
    ''' second overload adds the parent container.
    ''' </summary>
    Public Function CrowconMessageBox(ByVal text As String, Optional ByVal header As String = "DEFAULT", Optional ByVal type As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal img As System.Drawing.Image = Nothing, Optional ByVal dontshow As Boolean = False, Optional ByVal dontshowID As String = "") As DialogResult
        Return AppGlobals.CrowconMessageBox(text, header, type, img, dontshow, dontshowID)
    End Function
    Public Function CrowconMessageBox(ByVal parent As Container, ByVal text As String, Optional ByVal header As String = "DEFAULT", Optional ByVal type As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal img As System.Drawing.Image = Nothing, Optional ByVal dontshow As Boolean = False, Optional ByVal dontshowID As String = "") As DialogResult
        Return AppGlobals.CrowconMessageBox(parent, text, header, type, img, dontshow, dontshowID)
    End Function
    Public Function LoadStr(ByVal id As String) As String
        Return AppGlobals.ActiveLanguage.LoadString(id)
    End Function
    Public Function LoadEStr(ByVal e As Object) As String
        ' The second argument is always True here, so callers cannot choose another value through
        ' this helper.
        Return AppGlobals.ActiveLanguage.LoadEnumString(e, True)
    End Function
    Public Sub LoadStr(ByVal ctrl As Object, ByVal id As String, Optional prefix As String = "", Optional suffix As String = "")
        ' An empty id returns before SetControl is reached, so the control keeps its current text
        ' and neither the prefix nor the suffix is applied.
        If id = "" Then Return
        AppGlobals.ActiveLanguage.SetControl(ctrl, id, prefix, suffix)
    End Sub
    ''' <summary>
    ''' loadStr defaults to True and is passed on with str exactly as given.
    ''' </summary>
    Public Sub OutMsg(ByVal str As String, Optional loadStr As Boolean = True)
        AppGlobals.OutMsg(str, loadStr)
    End Sub
End Module
