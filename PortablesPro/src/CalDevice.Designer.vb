Imports Renriren.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalDevice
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
        Me.prcBay3 = New Renriren.Controls.Processing()
        Me.prcBay2 = New Renriren.Controls.Processing()
        Me.prcBay4 = New Renriren.Controls.Processing()
        Me.prcBay1 = New Renriren.Controls.Processing()
        Me.btnMute = New Renriren.Controls.Button()
        Me.SuspendLayout()
        '
        'prcBay3
        '
        Me.prcBay3.BackColor = System.Drawing.Color.Transparent
        Me.prcBay3.DontDraw = False
        Me.prcBay3.Dual = False
        Me.prcBay3.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcBay3.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcBay3.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcBay3.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcBay3.Location = New System.Drawing.Point(102, 115)
        Me.prcBay3.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcBay3.Name = "prcBay3"
        Me.prcBay3.Size = New System.Drawing.Size(32, 32)
        Me.prcBay3.TabIndex = 4
        Me.prcBay3.Text = "Processing4"
        Me.prcBay3.Thickness = 6
        '
        'prcBay2
        '
        Me.prcBay2.BackColor = System.Drawing.Color.Transparent
        Me.prcBay2.DontDraw = False
        Me.prcBay2.Dual = False
        Me.prcBay2.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcBay2.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcBay2.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcBay2.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcBay2.Location = New System.Drawing.Point(63, 115)
        Me.prcBay2.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcBay2.Name = "prcBay2"
        Me.prcBay2.Size = New System.Drawing.Size(32, 32)
        Me.prcBay2.TabIndex = 3
        Me.prcBay2.Text = "Processing3"
        Me.prcBay2.Thickness = 6
        '
        'prcBay4
        '
        Me.prcBay4.BackColor = System.Drawing.Color.Transparent
        Me.prcBay4.DontDraw = False
        Me.prcBay4.Dual = False
        Me.prcBay4.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcBay4.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcBay4.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcBay4.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcBay4.Location = New System.Drawing.Point(102, 80)
        Me.prcBay4.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcBay4.Name = "prcBay4"
        Me.prcBay4.Size = New System.Drawing.Size(32, 32)
        Me.prcBay4.TabIndex = 2
        Me.prcBay4.Text = "Processing2"
        Me.prcBay4.Thickness = 6
        '
        'prcBay1
        '
        Me.prcBay1.BackColor = System.Drawing.Color.Transparent
        Me.prcBay1.DontDraw = False
        Me.prcBay1.Dual = False
        Me.prcBay1.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcBay1.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcBay1.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcBay1.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcBay1.Location = New System.Drawing.Point(63, 80)
        Me.prcBay1.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcBay1.Name = "prcBay1"
        Me.prcBay1.Size = New System.Drawing.Size(32, 32)
        Me.prcBay1.TabIndex = 1
        Me.prcBay1.Text = "Processing1"
        Me.prcBay1.Thickness = 6
        '
        'btnMute
        '
        Me.btnMute.AutosizeWidthOnText = False
        Me.btnMute.BackColor = System.Drawing.Color.Transparent
        Me.btnMute.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnMute.Flash = False
        Me.btnMute.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnMute.Identifier = Nothing
        Me.btnMute.Image = Nothing
        Me.btnMute.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnMute.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.btnMute.Location = New System.Drawing.Point(10, 10)
        Me.btnMute.MenuStyle = False
        Me.btnMute.MinimumAutosizeWidth = 20
        Me.btnMute.Name = "btnMute"
        Me.btnMute.PadAutosizeWidth = 5
        Me.btnMute.Prefix = Nothing
        Me.btnMute.Selected = False
        Me.btnMute.Size = New System.Drawing.Size(22, 22)
        Me.btnMute.Suffix = Nothing
        Me.btnMute.TabIndex = 5
        Me.btnMute.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CalDevice
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.btnMute)
        Me.Controls.Add(Me.prcBay3)
        Me.Controls.Add(Me.prcBay2)
        Me.Controls.Add(Me.prcBay4)
        Me.Controls.Add(Me.prcBay1)
        Me.Name = "CalDevice"
        Me.Size = New System.Drawing.Size(200, 210)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents prcBay1 As Processing
    Friend WithEvents prcBay4 As Processing
    Friend WithEvents prcBay2 As Processing
    Friend WithEvents prcBay3 As Processing
    Friend WithEvents btnMute As Button
End Class
