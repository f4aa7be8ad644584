' Stand-in for the framework's main window: sidebar, menu, page switching and the device list.
Namespace Renriren.Controls
    Partial Public Class frmMain
        Inherits Container
        Public Sub New()
            AppGlobals.MainForm = Me
        End Sub
    End Class
End Namespace
