<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class swpPerformRemove
    Inherits Crowcon.Controls.ServiceWizardPage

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
        Me.bgwRemove = New System.ComponentModel.BackgroundWorker()
        Me.tlpPage = New Crowcon.Controls.TableLayoutPanel()
        Me.lblInfo = New Crowcon.Controls.Label()
        Me.prgRemove = New Crowcon.Controls.ProgressBar()
        Me.btnNext = New Crowcon.Controls.Button()
        Me.tlpPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'bgwRemove
        '
        Me.bgwRemove.WorkerReportsProgress = True
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.prgRemove, 0, 1)
        Me.tlpPage.Controls.Add(Me.btnNext, 0, 2)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpPage.Size = New System.Drawing.Size(588, 450)
        Me.tlpPage.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = "ConfiguringSensors"
        Me.lblInfo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Suppress
        Me.lblInfo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Suppress
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20, 75, 20, 50)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(582, 144)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 2
        Me.lblInfo.Text = "Clearing selected sensor information."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'prgRemove
        '
        Me.prgRemove.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.prgRemove.BackColor = System.Drawing.Color.Transparent
        Me.prgRemove.HasBorder = False
        Me.prgRemove.Identifier = Nothing
        Me.prgRemove.Location = New System.Drawing.Point(3, 147)
        Me.prgRemove.Max = 100
        Me.prgRemove.Mode = Crowcon.Controls.ProgressBar.ProgressBarMode.Quarters
        Me.prgRemove.Name = "prgRemove"
        Me.prgRemove.Prefix = Nothing
        Me.prgRemove.Size = New System.Drawing.Size(582, 34)
        Me.prgRemove.Suffix = Nothing
        Me.prgRemove.TabIndex = 11
        Me.prgRemove.Value = 0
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
        Me.btnNext.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Suppress
        Me.btnNext.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Suppress
        Me.btnNext.Location = New System.Drawing.Point(228, 204)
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
        Me.btnNext.Text = "[Finish]"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNext.Visible = False
        '
        'swpPerformRemove
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpPerformRemove"
        Me.Size = New System.Drawing.Size(588, 450)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bgwRemove As ComponentModel.BackgroundWorker
    Friend WithEvents tlpPage As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Crowcon.Controls.Label
    Friend WithEvents btnNext As Crowcon.Controls.Button
    Friend WithEvents prgRemove As Crowcon.Controls.ProgressBar
End Class
