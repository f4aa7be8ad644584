<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class swpReloadConfig
    Inherits Renriren.Controls.ServiceWizardPage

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.prgReload = New Renriren.Controls.ProgressBar()
        Me.btnNext = New Renriren.Controls.Button()
        Me.bgwReload = New System.ComponentModel.BackgroundWorker()
        Me.tlpPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.prgReload, 0, 1)
        Me.tlpPage.Controls.Add(Me.btnNext, 0, 2)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpPage.Size = New System.Drawing.Size(617, 451)
        Me.tlpPage.TabIndex = 2
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = "ConfiguringDevice"
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20, 75, 20, 50)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(611, 144)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 2
        Me.lblInfo.Text = "Please wait for the configuration to be loaded to the device."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'prgReload
        '
        Me.prgReload.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.prgReload.BackColor = System.Drawing.Color.Transparent
        Me.prgReload.HasBorder = False
        Me.prgReload.Identifier = Nothing
        Me.prgReload.Location = New System.Drawing.Point(18, 147)
        Me.prgReload.Max = 100
        Me.prgReload.Mode = Renriren.Controls.ProgressBar.ProgressBarMode.Strip
        Me.prgReload.Name = "prgReload"
        Me.prgReload.Prefix = Nothing
        Me.prgReload.Size = New System.Drawing.Size(580, 34)
        Me.prgReload.Suffix = Nothing
        Me.prgReload.TabIndex = 11
        Me.prgReload.Value = 0
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNext.AutosizeWidthOnText = False
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNext.Flash = True
        Me.btnNext.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnNext.Identifier = "Next"
        Me.btnNext.Image = Nothing
        Me.btnNext.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnNext.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnNext.Location = New System.Drawing.Point(243, 204)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.btnNext.MenuStyle = False
        Me.btnNext.MinimumAutosizeWidth = 20
        Me.btnNext.Name = "btnNext"
        Me.btnNext.PadAutosizeWidth = 5
        Me.btnNext.Prefix = Nothing
        Me.btnNext.Selected = False
        Me.btnNext.Size = New System.Drawing.Size(131, 38)
        Me.btnNext.Suffix = Nothing
        Me.btnNext.TabIndex = 10
        Me.btnNext.Text = "[Next]"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNext.Visible = False
        '
        'bgwReload
        '
        Me.bgwReload.WorkerReportsProgress = True
        '
        'swpReloadConfig
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpReloadConfig"
        Me.Size = New System.Drawing.Size(617, 451)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents prgReload As Renriren.Controls.ProgressBar
    Friend WithEvents btnNext As Renriren.Controls.Button
    Friend WithEvents bgwReload As System.ComponentModel.BackgroundWorker
End Class
