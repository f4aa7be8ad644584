' Settings dialog handlers for the PDF export folder and for saving or resetting database
' connection strings. Each save button passes its own server, database, user and password text
' boxes to the matching Connection save method. The reset button resets the connection through
' Connection and then calls PopulateConnections.
Imports ConfigurableConnection
Imports Renriren.Controls

Partial Public Class dlgSettings
    Inherits Renriren.Controls.Dialog

    Private Sub btnPDFPath_Click(sender As Object, e As EventArgs) Handles btnPDFPath.Click
        ' The folder browser opens at the saved export path; the chosen folder goes only into the
        ' text box here, not into AppSettings.
        dlgFolder.SelectedPath = AppSettings.AutoExportPDFPath

        If dlgFolder.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtPDFFolder.Text = dlgFolder.SelectedPath
        End If
    End Sub

    Private Sub CommonServiceRepairSaveButton_Click(sender As Object, e As EventArgs) Handles CommonServiceRepairSaveButton.Click
        Connection.SaveCommonString(CommonServiceRepairServer.Text, CommonServiceRepairDatabase.Text, CommonServiceRepairUser.Text, CommonServiceRepairPass.Text)
    End Sub

    Private Sub XGardIQSaveButton_Click(sender As Object, e As EventArgs) Handles XGardIQSaveButton.Click
        Connection.SaveXGardString(XGardServer.Text, XGardDatabase.Text, XGardUser.Text, XGardPass.Text)
    End Sub

    Private Sub HarmonyDataSaveButton_Click(sender As Object, e As EventArgs) Handles HarmonyDataSaveButton.Click
        Connection.SaveHarmonyString(HarmonyServer.Text, HarmonyDatabase.Text, HarmonyUser.Text, HarmonyPass.Text)
    End Sub

    Private Sub EFACSSaveButton_Click(sender As Object, e As EventArgs) Handles EFACSSaveButton.Click
        Connection.SaveEFACSString(EFACSServerText.Text, EFACSDatabaseText.Text, EFACSUserText.Text, EFACSPassText.Text)
    End Sub

    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles resetButton.Click
        Connection.ResetConnection()
        ' Runs after the reset, so it reads the state that the reset left behind.
        PopulateConnections()
    End Sub
End Class
