Partial Class pgGasProSensors
    Inherits Renriren.Controls.ConfigPage

    Friend WithEvents BaySection As confGasProBay
    Friend WithEvents ChanSection As confGasProChan


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BaySection = New PortablesPro.confGasProBay()
        Me.ChanSection = New PortablesPro.confGasProChan()
        Me.SuspendLayout()
        '
        'BaySection
        '
        Me.BaySection.AutoSize = True
        Me.BaySection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BaySection.DisableAutosize = False
        Me.BaySection.Dock = System.Windows.Forms.DockStyle.Top
        Me.BaySection.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.BaySection.Identifier = "FittedSensors"
        Me.BaySection.Location = New System.Drawing.Point(0, 0)
        Me.BaySection.Name = "BaySection"
        Me.BaySection.Prefix = Nothing
        Me.BaySection.SectionID = 0
        Me.BaySection.Size = New System.Drawing.Size(855, 311)
        Me.BaySection.Suffix = Nothing
        Me.BaySection.TabIndex = 1
        '
        'ChanSection
        '
        Me.ChanSection.AutoSize = True
        Me.ChanSection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ChanSection.DisableAutosize = False
        Me.ChanSection.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChanSection.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.ChanSection.Identifier = "Channels"
        Me.ChanSection.Location = New System.Drawing.Point(0, 311)
        Me.ChanSection.Name = "ChanSection"
        Me.ChanSection.Prefix = Nothing
        Me.ChanSection.SectionID = 0
        Me.ChanSection.Size = New System.Drawing.Size(855, 532)
        Me.ChanSection.Suffix = Nothing
        Me.ChanSection.TabIndex = 0
        '
        'pgGasProSensors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScroll = True
        Me.Controls.Add(Me.ChanSection)
        Me.Controls.Add(Me.BaySection)
        Me.Name = "pgGasProSensors"
        Me.Size = New System.Drawing.Size(855, 847)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
