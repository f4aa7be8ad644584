Imports Renriren.Controls

Partial Class pgT4Configuration
    Inherits ConfigPage

    Friend WithEvents Production As confHarmonyProduction
    Friend WithEvents General As confT4General
    Friend WithEvents Splash As confT4Splash
    Friend WithEvents Sounder As confHarmonySounder
    Friend WithEvents Users As confHarmonyUsers
    Friend WithEvents DateTime As Renriren.Controls.confTime
    Friend WithEvents Lang As Renriren.Controls.confLanguage
    Friend WithEvents bgwInit As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwTime As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwLang As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwWrite As System.ComponentModel.BackgroundWorker

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.Production = New PortablesPro.confHarmonyProduction()
        Me.General = New PortablesPro.confT4General()
        Me.Splash = New PortablesPro.confT4Splash()
        Me.Sounder = New PortablesPro.confHarmonySounder()
        Me.Users = New PortablesPro.confHarmonyUsers()
        Me.DateTime = New Renriren.Controls.confTime()
        Me.Lang = New Renriren.Controls.confLanguage()
        Me.bgwInit = New System.ComponentModel.BackgroundWorker()
        Me.bgwTime = New System.ComponentModel.BackgroundWorker()
        Me.bgwWrite = New System.ComponentModel.BackgroundWorker()
        Me.bgwLang = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'Production
        '
        Me.Production.BackColor = System.Drawing.Color.Transparent
        Me.Production.DisableAutosize = False
        Me.Production.Dock = System.Windows.Forms.DockStyle.Top
        Me.Production.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.GraphicsUnit.Pixel)
        Me.Production.ForceChanged = False
        Me.Production.HeaderWidth = 150
        Me.Production.Identifier = "Production"
        Me.Production.IsChanged = False
        Me.Production.Location = New System.Drawing.Point(0, 0)
        Me.Production.Margin = New System.Windows.Forms.Padding(0)
        Me.Production.Name = "Production"
        Me.Production.Prefix = Nothing
        Me.Production.SectionID = 0
        Me.Production.Size = New System.Drawing.Size(913, 86)
        Me.Production.Suffix = Nothing
        Me.Production.TabIndex = 0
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
        'Splash
        '
        Me.Splash.BackColor = System.Drawing.Color.Transparent
        Me.Splash.DisableAutosize = False
        Me.Splash.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splash.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Splash.ForceChanged = False
        Me.Splash.HeaderWidth = 150
        Me.Splash.Identifier = "SplashScreen"
        Me.Splash.IsChanged = False
        Me.Splash.Location = New System.Drawing.Point(0, 359)
        Me.Splash.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.Splash.Name = "Splash"
        Me.Splash.Prefix = Nothing
        Me.Splash.SectionID = 0
        Me.Splash.Size = New System.Drawing.Size(913, 295)
        Me.Splash.Suffix = Nothing
        Me.Splash.TabIndex = 0
        '
        'Sounder
        '
        Me.Sounder.BackColor = System.Drawing.Color.Transparent
        Me.Sounder.DisableAutosize = False
        Me.Sounder.Dock = System.Windows.Forms.DockStyle.Top
        Me.Sounder.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.GraphicsUnit.Pixel)
        Me.Sounder.ForceChanged = False
        Me.Sounder.HeaderWidth = 150
        Me.Sounder.Identifier = "Sounder"
        Me.Sounder.IsChanged = False
        Me.Sounder.Location = New System.Drawing.Point(0, 654)
        Me.Sounder.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.Sounder.Name = "Sounder"
        Me.Sounder.Prefix = Nothing
        Me.Sounder.SectionID = 0
        Me.Sounder.Size = New System.Drawing.Size(913, 187)
        Me.Sounder.Suffix = Nothing
        Me.Sounder.TabIndex = 4
        '
        'Users
        '
        Me.Users.BackColor = System.Drawing.Color.Transparent
        Me.Users.DisableAutosize = False
        Me.Users.Dock = System.Windows.Forms.DockStyle.Top
        Me.Users.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.GraphicsUnit.Pixel)
        Me.Users.ForceChanged = False
        Me.Users.HeaderWidth = 150
        Me.Users.Identifier = "Users"
        Me.Users.IsChanged = False
        Me.Users.Location = New System.Drawing.Point(0, 841)
        Me.Users.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.Users.Name = "Users"
        Me.Users.Prefix = Nothing
        Me.Users.SectionID = 0
        Me.Users.Size = New System.Drawing.Size(913, 183)
        Me.Users.Suffix = Nothing
        Me.Users.TabIndex = 5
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
        'pgT4Configuration
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.DateTime)
        Me.Controls.Add(Me.Users)
        Me.Controls.Add(Me.Sounder)
        Me.Controls.Add(Me.Splash)
        Me.Controls.Add(Me.Lang)
        Me.Controls.Add(Me.General)
        Me.Controls.Add(Me.Production)
        Me.Name = "pgT4Configuration"
        Me.Size = New System.Drawing.Size(913, 577)
        Me.ResumeLayout(False)

    End Sub

End Class
