Partial Class pgT3Configuration
    Inherits Renriren.Controls.ConfigPage

    Private Sub InitializeComponent()
        Me.General = New confT3General
        Me.DateTime = New Renriren.Controls.confTime
        Me.Lang = New Renriren.Controls.confLanguage
        Me.bgwInit = New System.ComponentModel.BackgroundWorker
        Me.bgwTime = New System.ComponentModel.BackgroundWorker
        Me.bgwWrite = New System.ComponentModel.BackgroundWorker
        Me.bgwLang = New System.ComponentModel.BackgroundWorker
        Me.SuspendLayout()
        '
        'General
        '
        Me.General.BackColor = System.Drawing.Color.Transparent
        Me.General.DisableAutosize = False
        Me.General.Dock = System.Windows.Forms.DockStyle.Top
        Me.General.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.GraphicsUnit.Pixel)
        Me.General.ForceChanged = False
        Me.General.HeaderWidth = 150
        Me.General.Identifier = "General"
        Me.General.IsChanged = False
        Me.General.Location = New System.Drawing.Point(0, 86)
        Me.General.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.General.Name = "General"
        Me.General.Prefix = Nothing
        Me.General.SectionID = 0
        Me.General.Size = New System.Drawing.Size(913, 174)
        Me.General.Suffix = Nothing
        Me.General.TabIndex = 1
        '
        'DateTime
        '
        Me.DateTime.BackColor = System.Drawing.Color.Transparent
        Me.DateTime.DisableAutosize = False
        Me.DateTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.DateTime.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.GraphicsUnit.Pixel)
        Me.DateTime.ForceChanged = False
        Me.DateTime.HeaderWidth = 150
        Me.DateTime.Identifier = "Time"
        Me.DateTime.IsChanged = False
        Me.DateTime.Location = New System.Drawing.Point(0, 1024)
        Me.DateTime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateTime.Name = "DateTime"
        Me.DateTime.Prefix = Nothing
        Me.DateTime.SectionID = 0
        Me.DateTime.Size = New System.Drawing.Size(913, 122)
        Me.DateTime.Suffix = Nothing
        Me.DateTime.TabIndex = 6
        '
        'Lang
        '
        Me.Lang.BackColor = System.Drawing.Color.Transparent
        Me.Lang.DisableAutosize = False
        Me.Lang.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lang.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.GraphicsUnit.Pixel)
        Me.Lang.ForceChanged = False
        Me.Lang.HeaderWidth = 150
        Me.Lang.Identifier = "Language"
        Me.Lang.IsChanged = False
        Me.Lang.Location = New System.Drawing.Point(0, 260)
        Me.Lang.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Lang.Name = "Lang"
        Me.Lang.Prefix = Nothing
        Me.Lang.SectionID = 0
        Me.Lang.Size = New System.Drawing.Size(913, 99)
        Me.Lang.Suffix = Nothing
        Me.Lang.TabIndex = 7
        '
        'bgwTime
        '
        Me.bgwTime.WorkerReportsProgress = True
        '
        'bgwWrite
        '
        Me.bgwWrite.WorkerReportsProgress = True
        '
        'bgwLang
        '
        Me.bgwLang.WorkerReportsProgress = True
        '
        'pgT3Configuration
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.DateTime)
        Me.Controls.Add(Me.Lang)
        Me.Controls.Add(Me.General)
        Me.Name = "pgT3Configuration"
        Me.Size = New System.Drawing.Size(913, 577)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Production As confHarmonyProduction
    Friend WithEvents General As confT3General
    Friend WithEvents Splash As confT3Splash
    Friend WithEvents Sounder As confHarmonySounder
    Friend WithEvents Users As confHarmonyUsers
    Friend WithEvents DateTime As Renriren.Controls.confTime
    Friend WithEvents Lang As Renriren.Controls.confLanguage
    Friend WithEvents bgwInit As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwTime As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwLang As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwWrite As System.ComponentModel.BackgroundWorker
End Class
