<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class swpBatterySelectScaler
    Inherits Crowcon.Controls.ServiceWizardPage

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the UserControl Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.tlpPage = New Crowcon.Controls.TableLayoutPanel()
        Me.btnNext = New Crowcon.Controls.Button()
        Me.lblInfo = New Crowcon.Controls.Label()
        Me.tlpPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.btnNext, 0, 3)
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 4
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpPage.Size = New System.Drawing.Size(786, 540)
        Me.tlpPage.TabIndex = 0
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
        Me.btnNext.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Show
        Me.btnNext.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.BatteryPack
        Me.btnNext.Location = New System.Drawing.Point(327, 114)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.btnNext.MenuStyle = False
        Me.btnNext.MinimumAutosizeWidth = 20
        Me.btnNext.Name = "btnNext"
        Me.btnNext.PadAutosizeWidth = 5
        Me.btnNext.Prefix = Nothing
        Me.btnNext.Selected = False
        Me.btnNext.Size = New System.Drawing.Size(131, 38)
        Me.btnNext.Suffix = Nothing
        Me.btnNext.TabIndex = 14
        Me.btnNext.Text = "[Next]"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNext.Visible = False
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = "SelectExtractedBatteryData"
        Me.lblInfo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Show
        Me.lblInfo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.BatteryPack
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20, 50, 0, 25)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(780, 94)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "[Info]"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'swpBatterySelectScaler
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpBatterySelectScaler"
        Me.Size = New System.Drawing.Size(786, 540)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpPage As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Crowcon.Controls.Label
    Friend WithEvents btnNext As Crowcon.Controls.Button

End Class
