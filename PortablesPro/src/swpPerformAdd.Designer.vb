<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpPerformAdd
    Inherits Renriren.Controls.ServiceWizardPage

    'Form overrides dispose to clean up the component list.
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
        Me.prgAdd = New Renriren.Controls.ProgressBar()
        Me.btnNext = New Renriren.Controls.Button()
        Me.bgwAdd = New System.ComponentModel.BackgroundWorker()
        Me.tlpPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.prgAdd, 0, 1)
        Me.tlpPage.Controls.Add(Me.btnNext, 0, 2)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpPage.Size = New System.Drawing.Size(586, 432)
        Me.tlpPage.TabIndex = 1
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = "ConfiguringSensors"
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20, 75, 20, 50)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(580, 144)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 2
        Me.lblInfo.Text = "Configuring the selected sensor(s)."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'prgAdd
        '
        Me.prgAdd.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.prgAdd.BackColor = System.Drawing.Color.Transparent
        Me.prgAdd.HasBorder = False
        Me.prgAdd.Identifier = Nothing
        Me.prgAdd.Location = New System.Drawing.Point(3, 147)
        Me.prgAdd.Max = 100
        Me.prgAdd.Mode = Renriren.Controls.ProgressBar.ProgressBarMode.Standard
        Me.prgAdd.Name = "prgAdd"
        Me.prgAdd.Prefix = Nothing
        Me.prgAdd.Size = New System.Drawing.Size(580, 34)
        Me.prgAdd.Suffix = Nothing
        Me.prgAdd.TabIndex = 11
        Me.prgAdd.Value = 0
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
        Me.btnNext.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.btnNext.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.btnNext.Location = New System.Drawing.Point(227, 204)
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
        'bgwAdd
        '
        Me.bgwAdd.WorkerReportsProgress = True
        '
        'swpPerformAdd
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpPerformAdd"
        Me.Size = New System.Drawing.Size(586, 432)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents prgAdd As Renriren.Controls.ProgressBar
    Friend WithEvents btnNext As Renriren.Controls.Button
    Friend WithEvents bgwAdd As System.ComponentModel.BackgroundWorker

End Class
