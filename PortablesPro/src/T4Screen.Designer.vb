<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class T4Screen
    Inherits System.Windows.Forms.UserControl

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
        Me.components = New System.ComponentModel.Container()
        Me.tmrScroll = New System.Windows.Forms.Timer(Me.components)
        Me.sb21 = New PortablesPro.Starburst()
        Me.sb22 = New PortablesPro.Starburst()
        Me.sb23 = New PortablesPro.Starburst()
        Me.sb24 = New PortablesPro.Starburst()
        Me.sb25 = New PortablesPro.Starburst()
        Me.sb26 = New PortablesPro.Starburst()
        Me.sb27 = New PortablesPro.Starburst()
        Me.sb11 = New PortablesPro.Starburst()
        Me.sb12 = New PortablesPro.Starburst()
        Me.sb13 = New PortablesPro.Starburst()
        Me.sb14 = New PortablesPro.Starburst()
        Me.sb15 = New PortablesPro.Starburst()
        Me.sb16 = New PortablesPro.Starburst()
        Me.sb17 = New PortablesPro.Starburst()
        Me.SuspendLayout()
        '
        'tmrScroll
        '
        Me.tmrScroll.Enabled = True
        Me.tmrScroll.Interval = 500
        '
        'sb21
        '
        Me.sb21.BackColor = System.Drawing.Color.Transparent
        Me.sb21.Character = ""
        Me.sb21.Connected = False
        Me.sb21.Inverted = False
        Me.sb21.Location = New System.Drawing.Point(12, 60)
        Me.sb21.Margin = New System.Windows.Forms.Padding(0)
        Me.sb21.Name = "sb21"
        Me.sb21.ProgressAmount = 0
        Me.sb21.ProgressMode = False
        Me.sb21.ProgressSection = 0
        Me.sb21.Size = New System.Drawing.Size(28, 40)
        Me.sb21.TabIndex = 7
        Me.sb21.Text = "Label1"
        '
        'sb22
        '
        Me.sb22.BackColor = System.Drawing.Color.Transparent
        Me.sb22.Character = ""
        Me.sb22.Connected = False
        Me.sb22.Inverted = False
        Me.sb22.Location = New System.Drawing.Point(39, 60)
        Me.sb22.Margin = New System.Windows.Forms.Padding(0)
        Me.sb22.Name = "sb22"
        Me.sb22.ProgressAmount = 0
        Me.sb22.ProgressMode = False
        Me.sb22.ProgressSection = 0
        Me.sb22.Size = New System.Drawing.Size(28, 40)
        Me.sb22.TabIndex = 8
        Me.sb22.Text = "Starburst1"
        '
        'sb23
        '
        Me.sb23.BackColor = System.Drawing.Color.Transparent
        Me.sb23.Character = ""
        Me.sb23.Connected = False
        Me.sb23.Inverted = False
        Me.sb23.Location = New System.Drawing.Point(66, 60)
        Me.sb23.Margin = New System.Windows.Forms.Padding(0)
        Me.sb23.Name = "sb23"
        Me.sb23.ProgressAmount = 0
        Me.sb23.ProgressMode = False
        Me.sb23.ProgressSection = 0
        Me.sb23.Size = New System.Drawing.Size(28, 40)
        Me.sb23.TabIndex = 9
        Me.sb23.Text = "Starburst2"
        '
        'sb24
        '
        Me.sb24.BackColor = System.Drawing.Color.Transparent
        Me.sb24.Character = ""
        Me.sb24.Connected = False
        Me.sb24.Inverted = False
        Me.sb24.Location = New System.Drawing.Point(93, 60)
        Me.sb24.Margin = New System.Windows.Forms.Padding(0)
        Me.sb24.Name = "sb24"
        Me.sb24.ProgressAmount = 0
        Me.sb24.ProgressMode = False
        Me.sb24.ProgressSection = 0
        Me.sb24.Size = New System.Drawing.Size(28, 40)
        Me.sb24.TabIndex = 10
        Me.sb24.Text = "Starburst3"
        '
        'sb25
        '
        Me.sb25.BackColor = System.Drawing.Color.Transparent
        Me.sb25.Character = ""
        Me.sb25.Connected = False
        Me.sb25.Inverted = False
        Me.sb25.Location = New System.Drawing.Point(120, 60)
        Me.sb25.Margin = New System.Windows.Forms.Padding(0)
        Me.sb25.Name = "sb25"
        Me.sb25.ProgressAmount = 0
        Me.sb25.ProgressMode = False
        Me.sb25.ProgressSection = 0
        Me.sb25.Size = New System.Drawing.Size(28, 40)
        Me.sb25.TabIndex = 11
        Me.sb25.Text = "Starburst4"
        '
        'sb26
        '
        Me.sb26.BackColor = System.Drawing.Color.Transparent
        Me.sb26.Character = ""
        Me.sb26.Connected = False
        Me.sb26.Inverted = False
        Me.sb26.Location = New System.Drawing.Point(148, 60)
        Me.sb26.Margin = New System.Windows.Forms.Padding(0)
        Me.sb26.Name = "sb26"
        Me.sb26.ProgressAmount = 0
        Me.sb26.ProgressMode = False
        Me.sb26.ProgressSection = 0
        Me.sb26.Size = New System.Drawing.Size(28, 40)
        Me.sb26.TabIndex = 12
        Me.sb26.Text = "Starburst5"
        '
        'sb27
        '
        Me.sb27.BackColor = System.Drawing.Color.Transparent
        Me.sb27.Character = ""
        Me.sb27.Connected = False
        Me.sb27.Inverted = False
        Me.sb27.Location = New System.Drawing.Point(175, 60)
        Me.sb27.Margin = New System.Windows.Forms.Padding(0)
        Me.sb27.Name = "sb27"
        Me.sb27.ProgressAmount = 0
        Me.sb27.ProgressMode = False
        Me.sb27.ProgressSection = 0
        Me.sb27.Size = New System.Drawing.Size(28, 40)
        Me.sb27.TabIndex = 13
        Me.sb27.Text = "Starburst6"
        '
        'sb11
        '
        Me.sb11.BackColor = System.Drawing.Color.Transparent
        Me.sb11.Character = ""
        Me.sb11.Connected = False
        Me.sb11.Inverted = False
        Me.sb11.Location = New System.Drawing.Point(12, 18)
        Me.sb11.Margin = New System.Windows.Forms.Padding(0)
        Me.sb11.Name = "sb11"
        Me.sb11.ProgressAmount = 0
        Me.sb11.ProgressMode = False
        Me.sb11.ProgressSection = 0
        Me.sb11.Size = New System.Drawing.Size(28, 40)
        Me.sb11.TabIndex = 0
        Me.sb11.Text = "Label1"
        '
        'sb12
        '
        Me.sb12.BackColor = System.Drawing.Color.Transparent
        Me.sb12.Character = ""
        Me.sb12.Connected = False
        Me.sb12.Inverted = False
        Me.sb12.Location = New System.Drawing.Point(39, 18)
        Me.sb12.Margin = New System.Windows.Forms.Padding(0)
        Me.sb12.Name = "sb12"
        Me.sb12.ProgressAmount = 0
        Me.sb12.ProgressMode = False
        Me.sb12.ProgressSection = 0
        Me.sb12.Size = New System.Drawing.Size(28, 40)
        Me.sb12.TabIndex = 1
        Me.sb12.Text = "Starburst1"
        '
        'sb13
        '
        Me.sb13.BackColor = System.Drawing.Color.Transparent
        Me.sb13.Character = ""
        Me.sb13.Connected = False
        Me.sb13.Inverted = False
        Me.sb13.Location = New System.Drawing.Point(66, 18)
        Me.sb13.Margin = New System.Windows.Forms.Padding(0)
        Me.sb13.Name = "sb13"
        Me.sb13.ProgressAmount = 0
        Me.sb13.ProgressMode = False
        Me.sb13.ProgressSection = 0
        Me.sb13.Size = New System.Drawing.Size(28, 40)
        Me.sb13.TabIndex = 2
        Me.sb13.Text = "Starburst2"
        '
        'sb14
        '
        Me.sb14.BackColor = System.Drawing.Color.Transparent
        Me.sb14.Character = ""
        Me.sb14.Connected = False
        Me.sb14.Inverted = False
        Me.sb14.Location = New System.Drawing.Point(93, 18)
        Me.sb14.Margin = New System.Windows.Forms.Padding(0)
        Me.sb14.Name = "sb14"
        Me.sb14.ProgressAmount = 0
        Me.sb14.ProgressMode = False
        Me.sb14.ProgressSection = 0
        Me.sb14.Size = New System.Drawing.Size(28, 40)
        Me.sb14.TabIndex = 3
        Me.sb14.Text = "Starburst3"
        '
        'sb15
        '
        Me.sb15.BackColor = System.Drawing.Color.Transparent
        Me.sb15.Character = ""
        Me.sb15.Connected = False
        Me.sb15.Inverted = False
        Me.sb15.Location = New System.Drawing.Point(120, 18)
        Me.sb15.Margin = New System.Windows.Forms.Padding(0)
        Me.sb15.Name = "sb15"
        Me.sb15.ProgressAmount = 0
        Me.sb15.ProgressMode = False
        Me.sb15.ProgressSection = 0
        Me.sb15.Size = New System.Drawing.Size(28, 40)
        Me.sb15.TabIndex = 4
        Me.sb15.Text = "Starburst4"
        '
        'sb16
        '
        Me.sb16.BackColor = System.Drawing.Color.Transparent
        Me.sb16.Character = ""
        Me.sb16.Connected = False
        Me.sb16.Inverted = False
        Me.sb16.Location = New System.Drawing.Point(148, 18)
        Me.sb16.Margin = New System.Windows.Forms.Padding(0)
        Me.sb16.Name = "sb16"
        Me.sb16.ProgressAmount = 0
        Me.sb16.ProgressMode = False
        Me.sb16.ProgressSection = 0
        Me.sb16.Size = New System.Drawing.Size(28, 40)
        Me.sb16.TabIndex = 5
        Me.sb16.Text = "Starburst5"
        '
        'sb17
        '
        Me.sb17.BackColor = System.Drawing.Color.Transparent
        Me.sb17.Character = ""
        Me.sb17.Connected = False
        Me.sb17.Inverted = False
        Me.sb17.Location = New System.Drawing.Point(175, 18)
        Me.sb17.Margin = New System.Windows.Forms.Padding(0)
        Me.sb17.Name = "sb17"
        Me.sb17.ProgressAmount = 0
        Me.sb17.ProgressMode = False
        Me.sb17.ProgressSection = 0
        Me.sb17.Size = New System.Drawing.Size(28, 40)
        Me.sb17.TabIndex = 6
        Me.sb17.Text = "Starburst6"
        '
        'T4Screen
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImage = Global.PortablesPro.My.Resources.Resources.blank_screen
        Me.Controls.Add(Me.sb21)
        Me.Controls.Add(Me.sb22)
        Me.Controls.Add(Me.sb23)
        Me.Controls.Add(Me.sb24)
        Me.Controls.Add(Me.sb25)
        Me.Controls.Add(Me.sb26)
        Me.Controls.Add(Me.sb27)
        Me.Controls.Add(Me.sb11)
        Me.Controls.Add(Me.sb12)
        Me.Controls.Add(Me.sb13)
        Me.Controls.Add(Me.sb14)
        Me.Controls.Add(Me.sb15)
        Me.Controls.Add(Me.sb16)
        Me.Controls.Add(Me.sb17)
        Me.MaximumSize = New System.Drawing.Size(214, 117)
        Me.MinimumSize = New System.Drawing.Size(214, 117)
        Me.Name = "T4Screen"
        Me.Size = New System.Drawing.Size(214, 117)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents sb11 As Starburst
    Friend WithEvents sb12 As Starburst
    Friend WithEvents sb13 As Starburst
    Friend WithEvents sb14 As Starburst
    Friend WithEvents sb15 As Starburst
    Friend WithEvents sb16 As Starburst
    Friend WithEvents sb17 As Starburst
    Friend WithEvents tmrScroll As Timer
    Friend WithEvents sb21 As Starburst
    Friend WithEvents sb22 As Starburst
    Friend WithEvents sb23 As Starburst
    Friend WithEvents sb24 As Starburst
    Friend WithEvents sb25 As Starburst
    Friend WithEvents sb26 As Starburst
    Friend WithEvents sb27 As Starburst
End Class
