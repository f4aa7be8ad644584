<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpBackgroundGas
    Inherits Crowcon.Controls.ServiceWizardPage

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(swpBackgroundGas))
        Me.tlpPage = New Crowcon.Controls.TableLayoutPanel()
        Me.srvNitrogen = New Crowcon.Controls.srvCustomItem()
        Me.srvAmbient = New Crowcon.Controls.srvCustomItem()
        Me.lblCO2Zero = New Crowcon.Controls.Label()
        Me.tlpPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.AutoSize = True
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.srvNitrogen, 0, 2)
        Me.tlpPage.Controls.Add(Me.srvAmbient, 0, 1)
        Me.tlpPage.Controls.Add(Me.lblCO2Zero, 0, 0)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 4
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpPage.Size = New System.Drawing.Size(882, 463)
        Me.tlpPage.TabIndex = 6
        '
        'srvNitrogen
        '
        Me.srvNitrogen.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.srvNitrogen.AutoSize = True
        Me.srvNitrogen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvNitrogen.ButtonImage = CType(resources.GetObject("srvNitrogen.ButtonImage"), System.Drawing.Image)
        Me.srvNitrogen.Devices = ""
        Me.srvNitrogen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvNitrogen.Header = "ZeroOnNitrogen"
        Me.srvNitrogen.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.srvNitrogen.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.srvNitrogen.Location = New System.Drawing.Point(141, 303)
        Me.srvNitrogen.Margin = New System.Windows.Forms.Padding(0)
        Me.srvNitrogen.MaximumSize = New System.Drawing.Size(600, 140)
        Me.srvNitrogen.MinimumSize = New System.Drawing.Size(600, 140)
        Me.srvNitrogen.Name = "srvNitrogen"
        Me.srvNitrogen.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.srvNitrogen.ProcessType = Crowcon.Controls.pgServicing.ProcessType.Auto
        Me.srvNitrogen.Size = New System.Drawing.Size(600, 140)
        Me.srvNitrogen.TabIndex = 6
        '
        'srvAmbient
        '
        Me.srvAmbient.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.srvAmbient.AutoSize = True
        Me.srvAmbient.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvAmbient.ButtonImage = CType(resources.GetObject("srvAmbient.ButtonImage"), System.Drawing.Image)
        Me.srvAmbient.Devices = ""
        Me.srvAmbient.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvAmbient.Header = "ZeroOnAmbient"
        Me.srvAmbient.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.srvAmbient.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.srvAmbient.Location = New System.Drawing.Point(141, 163)
        Me.srvAmbient.Margin = New System.Windows.Forms.Padding(0)
        Me.srvAmbient.MaximumSize = New System.Drawing.Size(600, 140)
        Me.srvAmbient.MinimumSize = New System.Drawing.Size(600, 140)
        Me.srvAmbient.Name = "srvAmbient"
        Me.srvAmbient.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.srvAmbient.ProcessType = Crowcon.Controls.pgServicing.ProcessType.Auto
        Me.srvAmbient.Size = New System.Drawing.Size(600, 140)
        Me.srvAmbient.TabIndex = 5
        '
        'lblCO2Zero
        '
        Me.lblCO2Zero.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblCO2Zero.AutoSize = True
        Me.lblCO2Zero.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCO2Zero.Identifier = "CO2ZeroConfirm"
        Me.lblCO2Zero.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.lblCO2Zero.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblCO2Zero.Location = New System.Drawing.Point(155, 0)
        Me.lblCO2Zero.Name = "lblCO2Zero"
        Me.lblCO2Zero.OverrideColor = True
        Me.lblCO2Zero.Padding = New System.Windows.Forms.Padding(20, 75, 0, 50)
        Me.lblCO2Zero.Prefix = Nothing
        Me.lblCO2Zero.Size = New System.Drawing.Size(572, 163)
        Me.lblCO2Zero.Suffix = Nothing
        Me.lblCO2Zero.TabIndex = 4
        Me.lblCO2Zero.Text = "CO2 has been selected." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Do you wish to zero at ambient gas level, or on a true ze" &
    "ro level (e.g. 100%Vol Nitrogen)."
        Me.lblCO2Zero.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'swpBackgroundGas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpBackgroundGas"
        Me.Size = New System.Drawing.Size(882, 624)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpPage As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents srvNitrogen As Crowcon.Controls.srvCustomItem
    Friend WithEvents srvAmbient As Crowcon.Controls.srvCustomItem
    Friend WithEvents lblCO2Zero As Crowcon.Controls.Label
End Class
