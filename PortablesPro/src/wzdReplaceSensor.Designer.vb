<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class wzdReplaceSensor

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.bgwPosSafety = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'wzdReplaceSensor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Name = "wzdReplaceSensor"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bgwPosSafety As System.ComponentModel.BackgroundWorker

End Class
