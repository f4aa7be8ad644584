' Stand-in for the framework's dlgProgress: the modal dialog that shows each step of a write and its result.
Namespace Renriren.Controls
    Public Class dlgProgress
        Inherits Dialog

        Public ReadOnly lblTitle As New System.Windows.Forms.Label With {.Dock = DockStyle.Top, .Height = 24}
        Public ReadOnly prgSteps As New System.Windows.Forms.ProgressBar With {.Dock = DockStyle.Top, .Height = 18}
        Public ReadOnly lstSteps As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
        Public ReadOnly btnOK As New System.Windows.Forms.Button With {.Dock = DockStyle.Bottom, .Enabled = False, .DialogResult = DialogResult.OK}

        ''' <summary>Nothing while running; then whether the write succeeded.</summary>
        Public ReadOnly Property Success As Boolean?

        Public Sub New()
            Size = New Size(420, 300)
            Text = AppGlobals.ActiveLanguage.LoadString("Progress")
            btnOK.Text = AppGlobals.ActiveLanguage.LoadString("OK")
            pnlDialog.Controls.AddRange({lstSteps, btnOK, prgSteps, lblTitle})
            AcceptButton = btnOK
        End Sub

        Public Sub InitProgress(steps As Integer, title As String)
            lblTitle.Text = title
            prgSteps.Maximum = Math.Max(1, steps)
            prgSteps.Value = 0
        End Sub

        ''' <summary>Shows one step (a text id; value is a channel number or 0) and advances the bar.</summary>
        Public Sub SetProgressMessage(msgId As String, value As Integer)
            lstSteps.Items.Add(AppGlobals.ActiveLanguage.LoadString(msgId) & If(value > 0, " " & value, ""))
            If prgSteps.Value < prgSteps.Maximum Then prgSteps.Value += 1
        End Sub

        ''' <summary>Shows the result (a text id or text already translated) and lets the user close the dialog.</summary>
        Public Sub SetResult(msg As String, success As Boolean)
            _Success = success
            If success Then prgSteps.Value = prgSteps.Maximum
            lstSteps.Items.Add(AppGlobals.ActiveLanguage.LoadString(msg))
            btnOK.Enabled = True
            btnOK.Focus()
        End Sub

        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            If Not _Success.HasValue AndAlso e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
            MyBase.OnFormClosing(e)
        End Sub
    End Class
End Namespace
