<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpBatteryOption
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(swpBatteryOption))
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.srvInit = New Renriren.Controls.srvCustomItem()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.srvRestore = New Renriren.Controls.srvCustomItem()
        Me.srvExtract = New Renriren.Controls.srvCustomItem()
        Me.tlpPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.srvRestore, 0, 3)
        Me.tlpPage.Controls.Add(Me.srvExtract, 0, 2)
        Me.tlpPage.Controls.Add(Me.srvInit, 0, 1)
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
        'srvInit
        '
        Me.srvInit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.srvInit.AutoSize = True
        Me.srvInit.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvInit.ButtonImage = CType(resources.GetObject("srvInit.ButtonImage"), System.Drawing.Image)
        Me.srvInit.Devices = Nothing
        Me.srvInit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvInit.Header = "InitBattery"
        Me.srvInit.Location = New System.Drawing.Point(193, 94)
        Me.srvInit.Margin = New System.Windows.Forms.Padding(0)
        Me.srvInit.MaximumSize = New System.Drawing.Size(400, 140)
        Me.srvInit.MinimumSize = New System.Drawing.Size(400, 140)
        Me.srvInit.Name = "srvInit"
        Me.srvInit.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.srvInit.ProcessType = Renriren.Controls.pgServicing.ProcessType.Apply
        Me.srvInit.Size = New System.Drawing.Size(400, 140)
        Me.srvInit.TabIndex = 2
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Fits
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.core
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
        'srvRestore
        '
        Me.srvRestore.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.srvRestore.AutoSize = True
        Me.srvRestore.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvRestore.ButtonImage = CType(resources.GetObject("srvRestore.ButtonImage"), System.Drawing.Image)
        Me.srvRestore.Devices = Nothing
        Me.srvRestore.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvRestore.Header = "RestoreBattery"
        Me.srvRestore.Location = New System.Drawing.Point(193, 374)
        Me.srvRestore.Margin = New System.Windows.Forms.Padding(0)
        Me.srvRestore.MaximumSize = New System.Drawing.Size(400, 140)
        Me.srvRestore.MinimumSize = New System.Drawing.Size(400, 140)
        Me.srvRestore.Name = "srvRestore"
        Me.srvRestore.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.srvRestore.ProcessType = Renriren.Controls.pgServicing.ProcessType.Apply
        Me.srvRestore.Size = New System.Drawing.Size(400, 140)
        Me.srvRestore.TabIndex = 4
        Me.srvRestore.Visible = False
        '
        'srvExtract
        '
        Me.srvExtract.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.srvExtract.AutoSize = True
        Me.srvExtract.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvExtract.ButtonImage = CType(resources.GetObject("srvExtract.ButtonImage"), System.Drawing.Image)
        Me.srvExtract.Devices = Nothing
        Me.srvExtract.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvExtract.Header = "ExtractBattery"
        Me.srvExtract.Location = New System.Drawing.Point(193, 234)
        Me.srvExtract.Margin = New System.Windows.Forms.Padding(0)
        Me.srvExtract.MaximumSize = New System.Drawing.Size(400, 140)
        Me.srvExtract.MinimumSize = New System.Drawing.Size(400, 140)
        Me.srvExtract.Name = "srvExtract"
        Me.srvExtract.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.srvExtract.ProcessType = Renriren.Controls.pgServicing.ProcessType.Apply
        Me.srvExtract.Size = New System.Drawing.Size(400, 140)
        Me.srvExtract.TabIndex = 3
        Me.srvExtract.Visible = False
        '
        'swpBatteryOption
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpBatteryOption"
        Me.Size = New System.Drawing.Size(786, 540)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents srvInit As Renriren.Controls.srvCustomItem
    Friend WithEvents srvRestore As Renriren.Controls.srvCustomItem
    Friend WithEvents srvExtract As Renriren.Controls.srvCustomItem
End Class
