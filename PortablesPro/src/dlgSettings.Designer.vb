<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class dlgSettings
    Inherits Renriren.Controls.Dialog

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbLanguage As Renriren.Controls.ComboBox
    Friend WithEvents txtOutput As Renriren.Controls.TextBox
    Friend WithEvents btnOutput As Renriren.Controls.Button
    Friend WithEvents btnOK As Renriren.Controls.Button
    Friend WithEvents btnCancel As Renriren.Controls.Button
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkDontShow As Renriren.Controls.CheckBox
    Friend WithEvents chkDisableTransitions As Renriren.Controls.CheckBox
    Friend WithEvents tcSettings As Renriren.Controls.TabControl
    Friend WithEvents tpApplication As Renriren.Controls.TabPage
    Friend WithEvents tpLocalisation As Renriren.Controls.TabPage
    Friend WithEvents tpScan As Renriren.Controls.TabPage
    Friend WithEvents tpReporting As Renriren.Controls.TabPage
    Friend WithEvents tlpApplication As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpLocalisation As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblLanguage As Renriren.Controls.Label
    Friend WithEvents tlpScanning As Renriren.Controls.TableLayoutPanel
    Friend WithEvents grpBehaviour As Renriren.Controls.GroupBox
    Friend WithEvents chkAutoFirst As Renriren.Controls.CheckBox
    Friend WithEvents chkScanOnStartup As Renriren.Controls.CheckBox
    Friend WithEvents chkStopScan As Renriren.Controls.CheckBox
    Friend WithEvents grpCOMPorts As Renriren.Controls.GroupBox
    Friend WithEvents chkAllCOM As Renriren.Controls.CheckBox
    Friend WithEvents lstCOMPorts As Renriren.Controls.ListViewEx
    Friend WithEvents grpBaud As Renriren.Controls.GroupBox
    Friend WithEvents lblBaud As Renriren.Controls.Label
    Friend WithEvents lstBaud As Renriren.Controls.ListViewEx
    Friend WithEvents lblLogs As Renriren.Controls.Label
    Friend WithEvents lblTemp As Renriren.Controls.Label
    Friend WithEvents radCelsius As Renriren.Controls.RadioButton
    Friend WithEvents radFahrenheit As Renriren.Controls.RadioButton
    Friend WithEvents chkKeepAlive As Renriren.Controls.CheckBox
    Friend WithEvents lblMaxLogs As Renriren.Controls.Label
    Friend WithEvents nudMaxLogs As Renriren.Controls.NumericUpDown
    Friend WithEvents lblCelsius As Renriren.Controls.Label
    Friend WithEvents lblFahrenheit As Renriren.Controls.Label
    Friend WithEvents cmbTheme As Renriren.Controls.ComboBox
    Friend WithEvents lblTheme As Renriren.Controls.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tlpReporting As Renriren.Controls.TableLayoutPanel
    Friend WithEvents txtLogo As Renriren.Controls.TextBox
    Friend WithEvents lblLogo As Renriren.Controls.Label
    Friend WithEvents lblWebsite As Renriren.Controls.Label
    Friend WithEvents txtAddress As Renriren.Controls.TextBox
    Friend WithEvents lblAddress As Renriren.Controls.Label
    Friend WithEvents lblCompany As Renriren.Controls.Label
    Friend WithEvents txtCompany As Renriren.Controls.TextBox
    Friend WithEvents lblPhone As Renriren.Controls.Label
    Friend WithEvents txtPhone As Renriren.Controls.TextBox
    Friend WithEvents lblEmail As Renriren.Controls.Label
    Friend WithEvents txtEmail As Renriren.Controls.TextBox
    Friend WithEvents txtWebsite As Renriren.Controls.TextBox
    Friend WithEvents btnLogo As Renriren.Controls.Button
    Friend WithEvents tlpBaud As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpCOM As Renriren.Controls.TableLayoutPanel
    Friend WithEvents dlgFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtConformity As Renriren.Controls.TextBox
    Friend WithEvents lblConformity As Renriren.Controls.Label
    Friend WithEvents chkMuteOnDetect As Renriren.Controls.CheckBox
    Friend WithEvents tpUnitor As Renriren.Controls.TabPage
    Friend WithEvents TableLayoutPanel1 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblShipName As Renriren.Controls.Label
    Friend WithEvents txtShipName As Renriren.Controls.TextBox
    Friend WithEvents lblIMO As Renriren.Controls.Label
    Friend WithEvents txtIMO As Renriren.Controls.TextBox
    Friend WithEvents lblLocation As Renriren.Controls.Label
    Friend WithEvents txtLocation As Renriren.Controls.TextBox
    Friend WithEvents txtPDFFolder As Renriren.Controls.TextBox
    Friend WithEvents txtSignature As Renriren.Controls.TextBox
    Friend WithEvents lblExportFolder As Renriren.Controls.Label
    Friend WithEvents lblAutoExport As Renriren.Controls.Label
    Friend WithEvents lblSignature As Renriren.Controls.Label
    Friend WithEvents btnSignature As Renriren.Controls.Button
    Friend WithEvents btnPDFPath As Renriren.Controls.Button
    Friend WithEvents chkAutoExport As Renriren.Controls.CheckBox
    Friend WithEvents chkUpdate As Renriren.Controls.CheckBox
    Friend WithEvents tpConnections As Renriren.Controls.TabPage
    Friend WithEvents GroupBox4 As Renriren.Controls.GroupBox
    Friend WithEvents EFACSSaveButton As Renriren.Controls.Button
    Friend WithEvents Label13 As Renriren.Controls.Label
    Friend WithEvents Label14 As Renriren.Controls.Label
    Friend WithEvents Label15 As Renriren.Controls.Label
    Friend WithEvents Label16 As Renriren.Controls.Label
    Friend WithEvents EFACSPassText As Renriren.Controls.TextBox
    Friend WithEvents EFACSUserText As Renriren.Controls.TextBox
    Friend WithEvents EFACSDatabaseText As Renriren.Controls.TextBox
    Friend WithEvents EFACSServerText As Renriren.Controls.TextBox
    Friend WithEvents GroupBox3 As Renriren.Controls.GroupBox
    Friend WithEvents HarmonyDataSaveButton As Renriren.Controls.Button
    Friend WithEvents Label9 As Renriren.Controls.Label
    Friend WithEvents Label10 As Renriren.Controls.Label
    Friend WithEvents Label11 As Renriren.Controls.Label
    Friend WithEvents Label12 As Renriren.Controls.Label
    Friend WithEvents HarmonyPass As Renriren.Controls.TextBox
    Friend WithEvents HarmonyUser As Renriren.Controls.TextBox
    Friend WithEvents HarmonyDatabase As Renriren.Controls.TextBox
    Friend WithEvents HarmonyServer As Renriren.Controls.TextBox
    Friend WithEvents GroupBox2 As Renriren.Controls.GroupBox
    Friend WithEvents XGardIQSaveButton As Renriren.Controls.Button
    Friend WithEvents Label5 As Renriren.Controls.Label
    Friend WithEvents Label6 As Renriren.Controls.Label
    Friend WithEvents Label7 As Renriren.Controls.Label
    Friend WithEvents Label8 As Renriren.Controls.Label
    Friend WithEvents XGardPass As Renriren.Controls.TextBox
    Friend WithEvents XGardUser As Renriren.Controls.TextBox
    Friend WithEvents XGardDatabase As Renriren.Controls.TextBox
    Friend WithEvents XGardServer As Renriren.Controls.TextBox
    Friend WithEvents GroupBox1 As Renriren.Controls.GroupBox
    Friend WithEvents CommonServiceRepairSaveButton As Renriren.Controls.Button
    Friend WithEvents Label4 As Renriren.Controls.Label
    Friend WithEvents Label3 As Renriren.Controls.Label
    Friend WithEvents Label2 As Renriren.Controls.Label
    Friend WithEvents Label1 As Renriren.Controls.Label
    Friend WithEvents CommonServiceRepairPass As Renriren.Controls.TextBox
    Friend WithEvents CommonServiceRepairUser As Renriren.Controls.TextBox
    Friend WithEvents CommonServiceRepairDatabase As Renriren.Controls.TextBox
    Friend WithEvents CommonServiceRepairServer As Renriren.Controls.TextBox
    Friend WithEvents resetButton As Renriren.Controls.Button
End Class
