Imports Renriren.Controls
Imports Renriren.Device

Partial Class pgGasProConfiguration
    Inherits Renriren.Controls.ConfigPage

    Friend WithEvents Production As confHarmonyProduction
    Friend WithEvents General As confGasProGeneral
    Friend WithEvents CalBump As confGasProCalBump
    Friend WithEvents PosSafety As confGasProPosSafety
    Friend WithEvents Splash As confGasProSplash
    Friend WithEvents Sounder As confHarmonySounder
    Friend WithEvents Users As confHarmonyUsers
    Friend WithEvents DateTime As confTime
    Friend WithEvents Lang As confLanguage
    Friend WithEvents bgwInit As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwTime As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwLang As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwWrite As System.ComponentModel.BackgroundWorker

    Private Sub InitializeComponent()
        Me.Production = New confHarmonyProduction()
        Me.General = New confGasProGeneral()
        Me.CalBump = New confGasProCalBump()
        Me.PosSafety = New confGasProPosSafety()
        Me.Splash = New confGasProSplash()
        Me.Sounder = New confHarmonySounder()
        Me.Users = New confHarmonyUsers()
        Me.DateTime = New Renriren.Controls.confTime()
        Me.Lang = New Renriren.Controls.confLanguage()
        Me.bgwInit = New System.ComponentModel.BackgroundWorker()
        Me.bgwTime = New System.ComponentModel.BackgroundWorker()
        Me.bgwWrite = New System.ComponentModel.BackgroundWorker()
        Me.bgwLang = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'HChan
        '
        Me.HChan = New Renriren.Device.HarmonyChannel()
        '
        'Production
        '
        Me.Production.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Production.Device = Nothing
        Me.Production.DisableAutosize = False
        Me.Production.Dock = System.Windows.Forms.DockStyle.Top
        Me.Production.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Production.ForceChanged = False
        Me.Production.HeaderWidth = 150
        Me.Production.Identifier = "Production"
        Me.Production.IsChanged = False
        Me.Production.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Normal
        Me.Production.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.Production.Location = New System.Drawing.Point(0, 0)
        Me.Production.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.Production.Name = "Production"
        Me.Production.Prefix = Nothing
        Me.Production.SectionID = 0
        Me.Production.Size = New System.Drawing.Size(998, 88)
        Me.Production.Suffix = Nothing
        Me.Production.TabIndex = 0
        '
        'General
        '
        Me.General.BackColor = System.Drawing.Color.WhiteSmoke
        Me.General.Device = Nothing
        Me.General.DisableAutosize = False
        Me.General.Dock = System.Windows.Forms.DockStyle.Top
        Me.General.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.General.ForceChanged = False
        Me.General.HeaderWidth = 150
        Me.General.Identifier = "General"
        Me.General.IsChanged = False
        Me.General.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Normal
        Me.General.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.General.Location = New System.Drawing.Point(0, 88)
        Me.General.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.General.Name = "General"
        Me.General.Prefix = Nothing
        Me.General.SectionID = 0
        Me.General.Size = New System.Drawing.Size(998, 149)
        Me.General.Suffix = Nothing
        Me.General.TabIndex = 1
        '
        'CalBump
        '
        Me.CalBump.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CalBump.Device = Nothing
        Me.CalBump.DisableAutosize = False
        Me.CalBump.Dock = System.Windows.Forms.DockStyle.Top
        Me.CalBump.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.CalBump.ForceChanged = False
        Me.CalBump.HeaderWidth = 150
        Me.CalBump.Identifier = "CalibrationBump"
        Me.CalBump.IsChanged = False
        Me.CalBump.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Normal
        Me.CalBump.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.CalBump.Location = New System.Drawing.Point(0, 237)
        Me.CalBump.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.CalBump.Name = "CalBump"
        Me.CalBump.Prefix = Nothing
        Me.CalBump.SectionID = 0
        Me.CalBump.Size = New System.Drawing.Size(998, 123)
        Me.CalBump.Suffix = Nothing
        Me.CalBump.TabIndex = 2
        '
        'PosSafety
        '
        Me.PosSafety.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PosSafety.Device = Nothing
        Me.PosSafety.DisableAutosize = False
        Me.PosSafety.Dock = System.Windows.Forms.DockStyle.Top
        Me.PosSafety.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.PosSafety.ForceChanged = False
        Me.PosSafety.HeaderWidth = 150
        Me.PosSafety.Identifier = "PositiveSafetyTriggers"
        Me.PosSafety.IsChanged = False
        Me.PosSafety.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Normal
        Me.PosSafety.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.PosSafety.Location = New System.Drawing.Point(0, 360)
        Me.PosSafety.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.PosSafety.Name = "PosSafety"
        Me.PosSafety.Prefix = Nothing
        Me.PosSafety.SectionID = 0
        Me.PosSafety.Size = New System.Drawing.Size(998, 210)
        Me.PosSafety.Suffix = Nothing
        Me.PosSafety.TabIndex = 3
        '
        'Splash
        '
        Me.Splash.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Splash.Device = Nothing
        Me.Splash.DisableAutosize = False
        Me.Splash.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splash.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Splash.ForceChanged = False
        Me.Splash.HeaderWidth = 150
        Me.Splash.Identifier = "SplashScreen"
        Me.Splash.IsChanged = False
        Me.Splash.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Normal
        Me.Splash.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.Splash.Location = New System.Drawing.Point(0, 670)
        Me.Splash.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.Splash.Name = "Splash"
        Me.Splash.Prefix = Nothing
        Me.Splash.SectionID = 0
        Me.Splash.Size = New System.Drawing.Size(998, 232)
        Me.Splash.Suffix = Nothing
        Me.Splash.TabIndex = 0
        '
        'Sounder
        '
        Me.Sounder.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Sounder.Device = Nothing
        Me.Sounder.DisableAutosize = False
        Me.Sounder.Dock = System.Windows.Forms.DockStyle.Top
        Me.Sounder.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Sounder.ForceChanged = False
        Me.Sounder.HeaderWidth = 150
        Me.Sounder.Identifier = "Sounder"
        Me.Sounder.IsChanged = False
        Me.Sounder.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Normal
        Me.Sounder.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.Sounder.Location = New System.Drawing.Point(0, 902)
        Me.Sounder.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.Sounder.Name = "Sounder"
        Me.Sounder.Prefix = Nothing
        Me.Sounder.SectionID = 0
        Me.Sounder.Size = New System.Drawing.Size(998, 192)
        Me.Sounder.Suffix = Nothing
        Me.Sounder.TabIndex = 4
        '
        'Users
        '
        Me.Users.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Users.Device = Nothing
        Me.Users.DisableAutosize = False
        Me.Users.Dock = System.Windows.Forms.DockStyle.Top
        Me.Users.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Users.ForceChanged = False
        Me.Users.HeaderWidth = 150
        Me.Users.Identifier = "Users"
        Me.Users.IsChanged = False
        Me.Users.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Normal
        Me.Users.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.Users.Location = New System.Drawing.Point(0, 1094)
        Me.Users.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.Users.Name = "Users"
        Me.Users.Prefix = Nothing
        Me.Users.SectionID = 0
        Me.Users.Size = New System.Drawing.Size(998, 190)
        Me.Users.Suffix = Nothing
        Me.Users.TabIndex = 5
        '
        'DateTime
        '
        Me.DateTime.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DateTime.Device = Nothing
        Me.DateTime.DisableAutosize = False
        Me.DateTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.DateTime.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.DateTime.ForceChanged = False
        Me.DateTime.HeaderWidth = 150
        Me.DateTime.Identifier = "Time"
        Me.DateTime.IsChanged = False
        Me.DateTime.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Normal
        Me.DateTime.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.DateTime.Location = New System.Drawing.Point(0, 1284)
        Me.DateTime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateTime.Name = "DateTime"
        Me.DateTime.Prefix = Nothing
        Me.DateTime.SectionID = 0
        Me.DateTime.Size = New System.Drawing.Size(998, 126)
        Me.DateTime.Suffix = Nothing
        Me.DateTime.TabIndex = 6
        '
        'Lang
        '
        Me.Lang.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lang.Device = Nothing
        Me.Lang.DisableAutosize = False
        Me.Lang.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lang.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Lang.ForceChanged = False
        Me.Lang.HeaderWidth = 150
        Me.Lang.Identifier = "Language"
        Me.Lang.IsChanged = False
        Me.Lang.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Normal
        Me.Lang.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.Lang.Location = New System.Drawing.Point(0, 570)
        Me.Lang.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Lang.Name = "Lang"
        Me.Lang.Prefix = Nothing
        Me.Lang.SectionID = 0
        Me.Lang.Size = New System.Drawing.Size(998, 100)
        Me.Lang.Suffix = Nothing
        Me.Lang.TabIndex = 7
        '
        'bgwInit
        '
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
        'pgGasProConfiguration
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.DateTime)
        Me.Controls.Add(Me.Users)
        Me.Controls.Add(Me.Sounder)
        Me.Controls.Add(Me.Splash)
        Me.Controls.Add(Me.Lang)
        Me.Controls.Add(Me.PosSafety)
        Me.Controls.Add(Me.CalBump)
        Me.Controls.Add(Me.General)
        Me.Controls.Add(Me.Production)
        Me.Name = "pgGasProConfiguration"
        Me.Size = New System.Drawing.Size(998, 577)
        Me.ResumeLayout(False)

    End Sub

End Class
