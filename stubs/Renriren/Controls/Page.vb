' Stand-in for the framework's windows: Container (the themed window base), Dialog, Page and the
' message box.
Namespace Renriren.Controls
    Public Class Container
        Inherits Form
        Public Sub New()
            Font = New Font("Segoe UI", 9.0!)
        End Sub

        ''' <summary>Windows take the active theme's colours.</summary>
        Protected Overrides Sub OnLoad(e As EventArgs)
            BackColor = AppGlobals.ActiveColourTheme.BackGround
            ForeColor = AppGlobals.ActiveColourTheme.ForeGround
            MyBase.OnLoad(e)
        End Sub
    End Class

    Public Class Dialog
        Inherits Container
        Public Property Identifier As String
        Public Property Prefix As String
        Public Property Suffix As String
        Public Property HideCloseButton As Boolean
        Public Property Image As Image
        Protected Friend pnlDialog As System.Windows.Forms.Panel

        Public Sub New()
            pnlDialog = New System.Windows.Forms.Panel With {.Dock = DockStyle.Fill}
            Controls.Add(pnlDialog)
            StartPosition = FormStartPosition.CenterParent
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
        End Sub

        ''' <summary>Sets the title and every control's text from the active language.</summary>
        Public Overridable Sub InitStrings()
            AppGlobals.ActiveLanguage.Translate(Me)
            If Not String.IsNullOrEmpty(Identifier) Then Text = Prefix & AppGlobals.ActiveLanguage.LoadString(Identifier) & Suffix
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
        End Sub
    End Class

    Partial Public Class Page
        Inherits UserControl
        Public Property Identifier As String
        Public Property Prefix As String
        Public Property Suffix As String
        Private _Device As Renriren.Device.Portable

        ''' <summary>The instrument this page shows.</summary>
        Public ReadOnly Property Device As Renriren.Device.Portable
            Get
                Return _Device
            End Get
        End Property

        Public Sub SetDevice(dev As Renriren.Device.Device)
            _Device = dev
        End Sub

        ''' <summary>Runs when the page is shown: translation, then licensing.</summary>
        Public Overridable Sub Init()
            InitStrings()
            InitLicensing()
        End Sub

        Public Overridable Sub InitStrings()
            AppGlobals.ActiveLanguage.Translate(Me)
        End Sub

        Public Overridable Sub InitLicensing()
            AppGlobals.LicenseManager.Apply(Me)
        End Sub

        ''' <summary>While a job runs, the tab controls that hold the page may not change tab.</summary>
        Public Sub SetUILock(lock As Boolean)
            Dim p As Control = Parent
            While p IsNot Nothing
                If TypeOf p Is TabControl Then CType(p, TabControl).TabChangeLock = lock
                p = p.Parent
            End While
        End Sub

        Public Overridable Sub SuspendDrawing(Optional ctrl As Control = Nothing)
            _Suspended = If(ctrl, Me)
            _Suspended.SuspendLayout()
        End Sub
        Private _Suspended As Control

        Public Overridable Sub ResumeDrawing()
            Call If(_Suspended, Me).ResumeLayout(True)
        End Sub

        ''' <summary>Runs when the page is left.</summary>
        Public Overridable Sub Deinit()
        End Sub
    End Class

    ''' <summary>The themed message box behind CrowconMessageBox.</summary>
    Public Class MessageBoxForm
        Inherits Container
        Public ReadOnly chkDontShow As New System.Windows.Forms.CheckBox With {.AutoSize = True, .Dock = DockStyle.Bottom}
        Public ReadOnly lblText As New System.Windows.Forms.Label With {.AutoSize = True, .MaximumSize = New Size(420, 0), .Dock = DockStyle.Fill, .Padding = New Padding(8)}

        Public Sub New(text As String, header As String, type As MessageBoxButtons, img As Image, dontshow As Boolean)
            Me.Text = header
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            MinimizeBox = False : MaximizeBox = False : ShowInTaskbar = False
            AutoSize = True : AutoSizeMode = AutoSizeMode.GrowAndShrink
            lblText.Text = text
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True, .FlowDirection = FlowDirection.RightToLeft}
            Dim results As DialogResult() = {DialogResult.OK}
            Select Case type
                Case MessageBoxButtons.OKCancel : results = {DialogResult.Cancel, DialogResult.OK}
                Case MessageBoxButtons.YesNo : results = {DialogResult.No, DialogResult.Yes}
                Case MessageBoxButtons.YesNoCancel : results = {DialogResult.Cancel, DialogResult.No, DialogResult.Yes}
                Case MessageBoxButtons.RetryCancel : results = {DialogResult.Cancel, DialogResult.Retry}
                Case MessageBoxButtons.AbortRetryIgnore : results = {DialogResult.Ignore, DialogResult.Retry, DialogResult.Abort}
            End Select
            For Each r In results
                Dim b As New System.Windows.Forms.Button With {.Text = AppGlobals.ActiveLanguage.LoadString(r.ToString()), .DialogResult = r, .Name = "btn" & r.ToString()}
                buttons.Controls.Add(b)
                If r = DialogResult.Cancel OrElse r = DialogResult.No OrElse results.Length = 1 Then CancelButton = b
            Next
            chkDontShow.Text = AppGlobals.ActiveLanguage.LoadString("DontShowAgain")
            chkDontShow.Visible = dontshow
            Controls.Add(lblText)
            lblText.MinimumSize = lblText.GetPreferredSize(New Size(lblText.MaximumSize.Width, 0))   ' the wrapped height (Mono sizes the box for one line)
            If img IsNot Nothing Then Controls.Add(New System.Windows.Forms.PictureBox With {.Image = img, .Dock = DockStyle.Left, .SizeMode = PictureBoxSizeMode.CenterImage, .Width = 32})
            Controls.Add(chkDontShow)
            Controls.Add(buttons)
        End Sub
    End Class
End Namespace
