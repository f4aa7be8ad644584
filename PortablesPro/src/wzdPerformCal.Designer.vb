<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class wzdPerformCal
    Inherits Renriren.Controls.ServiceWizard

    'Wizard overrides dispose to clean up the component list.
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

    'Required by the Wizard Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Wizard Designer
    'It can be modified using the Wizard Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.bgwPosSafety = New System.ComponentModel.BackgroundWorker
        Me.SuspendLayout()
        '
        'wzdPerformCal
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Name = "wzdPerformCal"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bgwPosSafety As System.ComponentModel.BackgroundWorker
End Class
