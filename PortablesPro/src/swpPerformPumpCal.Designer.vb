<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpPerformPumpCal
    Inherits Renriren.Controls.ServiceWizardPage

    'ServiceWizardPage overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.prgPump = New Renriren.Controls.ProgressBar()
        Me.btnNext = New Renriren.Controls.Button()
        Me.bgwCalibrate = New System.ComponentModel.BackgroundWorker()
        Me.tlpPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.prgPump, 0, 1)
        Me.tlpPage.Controls.Add(Me.btnNext, 0, 2)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpPage.Size = New System.Drawing.Size(685, 532)
        Me.tlpPage.TabIndex = 2
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = "CalibratingPump"
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20, 75, 20, 50)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(679, 144)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 2
        Me.lblInfo.Text = "[CalibratingPump]"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'prgPump
        '
        Me.prgPump.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.prgPump.BackColor = System.Drawing.Color.Transparent
        Me.prgPump.HasBorder = False
        Me.prgPump.Identifier = Nothing
        Me.prgPump.Location = New System.Drawing.Point(52, 147)
        Me.prgPump.Max = 100
        Me.prgPump.Mode = Renriren.Controls.ProgressBar.ProgressBarMode.Horizontal
        Me.prgPump.Name = "prgPump"
        Me.prgPump.Prefix = Nothing
        Me.prgPump.Size = New System.Drawing.Size(580, 34)
        Me.prgPump.Suffix = Nothing
        Me.prgPump.TabIndex = 11
        Me.prgPump.Value = 0
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNext.AutosizeWidthOnText = False
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNext.Flash = True
        Me.btnNext.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnNext.Identifier = "Finish"
        Me.btnNext.Image = Nothing
        Me.btnNext.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnNext.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnNext.Location = New System.Drawing.Point(277, 204)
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
        'bgwCalibrate
        '
        Me.bgwCalibrate.WorkerReportsProgress = True
        '
        'swpPerformPumpCal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpPerformPumpCal"
        Me.Size = New System.Drawing.Size(685, 532)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents prgPump As Renriren.Controls.ProgressBar
    Friend WithEvents btnNext As Renriren.Controls.Button
    Friend WithEvents bgwCalibrate As System.ComponentModel.BackgroundWorker
End Class
