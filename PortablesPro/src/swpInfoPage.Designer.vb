<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class swpInfoPage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(swpInfoPage))
        Me.tlpPage = New Crowcon.Controls.TableLayoutPanel()
        Me.srvContinue = New Crowcon.Controls.srvCustomItem()
        Me.lblInfo = New Crowcon.Controls.Label()
        Me.tlpPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.srvContinue, 0, 1)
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
        'srvContinue
        '
        Me.srvContinue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.srvContinue.AutoSize = True
        Me.srvContinue.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvContinue.ButtonImage = CType(resources.GetObject("srvContinue.ButtonImage"), System.Drawing.Image)
        Me.srvContinue.Devices = Nothing
        Me.srvContinue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvContinue.Header = "ClickToContinue"
        Me.srvContinue.Location = New System.Drawing.Point(245, 144)
        Me.srvContinue.Margin = New System.Windows.Forms.Padding(0)
        Me.srvContinue.Name = "srvContinue"
        Me.srvContinue.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.srvContinue.ProcessType = Crowcon.Controls.pgServicing.ProcessType.Item
        Me.srvContinue.Size = New System.Drawing.Size(296, 140)
        Me.srvContinue.TabIndex = 2
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Suppress
        Me.lblInfo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Suppress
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
        'swpInfoPage
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpInfoPage"
        Me.Size = New System.Drawing.Size(786, 540)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpPage As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Crowcon.Controls.Label
    Friend WithEvents srvContinue As Crowcon.Controls.srvCustomItem
End Class
