<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpFlamCertification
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(swpFlamCertification))
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.srvUL = New Renriren.Controls.srvCustomItem()
        Me.srvATEX = New Renriren.Controls.srvCustomItem()
        Me.tlpPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.srvUL, 0, 2)
        Me.tlpPage.Controls.Add(Me.srvATEX, 0, 1)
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
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20, 75, 0, 50)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(780, 144)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "[Info]"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'srvUL
        '
        Me.srvUL.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.srvUL.AutoSize = True
        Me.srvUL.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvUL.ButtonImage = CType(resources.GetObject("srvUL.ButtonImage"), System.Drawing.Image)
        Me.srvUL.Devices = Nothing
        Me.srvUL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvUL.Header = "UL"
        Me.srvUL.Location = New System.Drawing.Point(245, 284)
        Me.srvUL.Margin = New System.Windows.Forms.Padding(0)
        Me.srvUL.Name = "srvUL"
        Me.srvUL.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.srvUL.ProcessType = Renriren.Controls.pgServicing.ProcessType.Apply
        Me.srvUL.Size = New System.Drawing.Size(296, 140)
        Me.srvUL.TabIndex = 3
        '
        'srvATEX
        '
        Me.srvATEX.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.srvATEX.AutoSize = True
        Me.srvATEX.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvATEX.ButtonImage = CType(resources.GetObject("srvATEX.ButtonImage"), System.Drawing.Image)
        Me.srvATEX.Devices = Nothing
        Me.srvATEX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvATEX.Header = "ATEX"
        Me.srvATEX.Location = New System.Drawing.Point(245, 144)
        Me.srvATEX.Margin = New System.Windows.Forms.Padding(0)
        Me.srvATEX.Name = "srvATEX"
        Me.srvATEX.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.srvATEX.ProcessType = Renriren.Controls.pgServicing.ProcessType.Apply
        Me.srvATEX.Size = New System.Drawing.Size(296, 140)
        Me.srvATEX.TabIndex = 2
        '
        'swpFlamCertification
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpFlamCertification"
        Me.Size = New System.Drawing.Size(786, 540)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents srvATEX As Renriren.Controls.srvCustomItem
    Friend WithEvents srvUL As Renriren.Controls.srvCustomItem
End Class
