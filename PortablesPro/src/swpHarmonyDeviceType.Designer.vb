<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpHarmonyDeviceType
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
        Me.srvGasPro = New Renriren.Controls.srvCustomItem()
        Me.srvT4 = New Renriren.Controls.srvCustomItem()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.tlpPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.srvGasPro, 0, 2)
        Me.tlpPage.Controls.Add(Me.srvT4, 0, 1)
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.Size = New System.Drawing.Size(786, 540)
        Me.tlpPage.TabIndex = 0
        '
        'srvGasPro
        '
        Me.srvGasPro.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.srvGasPro.AutoSize = True
        Me.srvGasPro.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvGasPro.ButtonImage = Nothing
        Me.srvGasPro.Devices = Nothing
        Me.srvGasPro.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvGasPro.Header = ""
        Me.srvGasPro.Location = New System.Drawing.Point(245, 284)
        Me.srvGasPro.Margin = New System.Windows.Forms.Padding(0)
        Me.srvGasPro.MaximumSize = New System.Drawing.Size(296, 140)
        Me.srvGasPro.MinimumSize = New System.Drawing.Size(296, 140)
        Me.srvGasPro.Name = "srvGasPro"
        Me.srvGasPro.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.srvGasPro.ProcessType = Renriren.Controls.pgServicing.ProcessType.NormalProcess
        Me.srvGasPro.Size = New System.Drawing.Size(296, 140)
        Me.srvGasPro.TabIndex = 3
        '
        'srvT4
        '
        Me.srvT4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.srvT4.AutoSize = True
        Me.srvT4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvT4.ButtonImage = Nothing
        Me.srvT4.Devices = Nothing
        Me.srvT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvT4.Header = ""
        Me.srvT4.Location = New System.Drawing.Point(245, 144)
        Me.srvT4.Margin = New System.Windows.Forms.Padding(0)
        Me.srvT4.MaximumSize = New System.Drawing.Size(296, 140)
        Me.srvT4.MinimumSize = New System.Drawing.Size(296, 140)
        Me.srvT4.Name = "srvT4"
        Me.srvT4.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.srvT4.ProcessType = Renriren.Controls.pgServicing.ProcessType.NormalProcess
        Me.srvT4.Size = New System.Drawing.Size(296, 140)
        Me.srvT4.TabIndex = 2
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Warn
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.CommsOn
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20, 75, 0, 50)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(780, 144)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "[Info]"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'swpHarmonyDeviceType
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpHarmonyDeviceType"
        Me.Size = New System.Drawing.Size(786, 540)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents srvT4 As Renriren.Controls.srvCustomItem
    Friend WithEvents srvGasPro As Renriren.Controls.srvCustomItem

End Class
