Partial Class pgLogging
#Region "Windows Form Designer generated code "
    Private Sub InitializeComponent()
        Me.tcLog.SuspendLayout()
        Me.pnlLog.SuspendLayout()
        Me.SuspendLayout()
        '
        'pgLogging
        '
        Me.Name = "pgLogging"
        Me.tcLog.ResumeLayout(False)
        Me.pnlLog.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
