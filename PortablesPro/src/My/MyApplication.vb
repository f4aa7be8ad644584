' Handles two application events: a second launch only shows a message, and an unhandled exception
' is logged, optionally emailed to support, then followed by a saved setting.
Imports Microsoft.VisualBasic.ApplicationServices

Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Runs in the already-running instance when another launch is attempted.
        ''' </summary>
        Private Sub MyApplication_StartupNextInstance(sender As Object, e As StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            AppGlobalsModule.CrowconMessageBox(AppGlobalsModule.LoadStr("OneInstance"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' Any failure while logging, prompting or saving is swallowed, so this handler cannot
            ' throw.
            Try
                AppGlobalsModule.OutMsg("Unhandled exception occurred:" & Environment.NewLine & e.Exception.Message & Environment.NewLine & e.Exception.StackTrace, False)
                ' Only a Yes answer sends the support log email.
                If AppGlobalsModule.CrowconMessageBox(AppGlobalsModule.LoadStr("ClosedAbnormally"), AppGlobalsModule.LoadStr("Error"), MessageBoxButtons.YesNo, My.Resources.ic_error_red_18dp, False, "") = DialogResult.Yes Then
                    Global.Renriren.Controls.AppGlobals.SendSupportLogEmail(True)
                End If
                ' Stores False for TidyUpComplete whichever answer was given.
                CType(AppGlobalsModule.AppSettings, Global.Renriren.Device.XmlDocument).SaveSetting("Settings", "TidyUpComplete", CStr(False))
            Catch ex As Exception
            End Try
        End Sub

    End Class

End Namespace
