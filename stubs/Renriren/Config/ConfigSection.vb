' Stand-in for the framework's ConfigSection (one titled block of settings on a configuration page, with
' change tracking of its editors) and the ITranslatable interface.
Imports System.ComponentModel
Imports LicenseType = Renriren.Controls.LicenseManager.LicenseType
Imports LicenseAction = Renriren.Controls.LicenseManager.LicenseAction

Namespace Renriren.Controls
    Public Interface ITranslatable
        Property Identifier As String
        Property Prefix As String
        Property Suffix As String
        Sub LoadString()
    End Interface

    Public Class ConfigSection
        Inherits UserControl
        Implements ITranslatable

        Private _IsChanged As Boolean
        Private Hooked As New HashSet(Of Control)
        Private Suspended As New List(Of Control)
        Private HeaderText As String = ""

        Public Property Identifier As String Implements ITranslatable.Identifier
        Public Property Prefix As String Implements ITranslatable.Prefix
        Public Property Suffix As String Implements ITranslatable.Suffix
        Public Property SectionID As Integer
        Public Property ForceChanged As Boolean
        Public Property DisableAutosize As Boolean
        Public Property HeaderWidth As Integer = 150
        Public Property LicenseType As LicenseType
        Public Property LicenseAction As LicenseAction
        ''' <summary>The device the section edits. Setting it does nothing else (pages swap it to save a copy).</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property Device As Renriren.Device.Device

        ''' <summary>True when any editor in the section changed since Init (or ForceChanged).</summary>
        Public Property IsChanged As Boolean
            Get
                Return _IsChanged
            End Get
            Set(value As Boolean)
                If value <> _IsChanged Then _IsChanged = value : Invalidate()
            End Set
        End Property

        Public Sub New()
            DoubleBuffered = True
        End Sub

        ''' <summary>Starts the section: watches its editors, translates the header, applies licensing.</summary>
        Public Overridable Sub Init()
            HookChildren(Me)
            LoadString()
            AppGlobals.LicenseManager.Apply(Me)
            IsChanged = ForceChanged
        End Sub

        Public Overridable Sub InitStrings()
            AppGlobals.ActiveLanguage.Translate(Me)
            LoadString()
        End Sub

        Public Sub LoadString() Implements ITranslatable.LoadString
            HeaderText = Prefix & AppGlobals.ActiveLanguage.LoadString(Identifier) & Suffix
            Invalidate()
        End Sub

        ''' <summary>Copies the editors into the device object.</summary>
        Public Overridable Sub ToDataStructure()
        End Sub

        Public Function TryToDataStructure() As Boolean
            Try
                ToDataStructure()
                Return True
            Catch ex As Exception
                AppGlobals.OutMsg(Name & ": " & ex.Message, False)
                Return False
            End Try
        End Function

        ''' <summary>Copies another device's values into the editors (they then show as changed).</summary>
        Public Overridable Sub LoadConfig(dev As Renriren.Device.Device)
        End Sub

        ''' <summary>Re-evaluates IsChanged from the editors and refreshes the header.</summary>
        Protected Overridable Sub ChildItemChanged(sender As Object, e As EventArgs)
            IsChanged = ForceChanged OrElse AnyChanged(Me)
            Invalidate()
        End Sub

        Friend Sub RefreshChanged()
            ChildItemChanged(Nothing, Nothing)
        End Sub

        ''' <summary>Makes the current editor values the unchanged baseline.</summary>
        Friend Sub ClearChanged(ctrl As Control)
            For Each c As Control In ctrl.Controls
                Dim p = c.GetType().GetProperty("IsChanged")
                If p IsNot Nothing AndAlso p.CanWrite AndAlso Not TypeOf c Is ConfigSection Then p.SetValue(c, False)
                ClearChanged(c)
            Next
            IsChanged = ForceChanged
        End Sub

        Private Shared Function AnyChanged(ctrl As Control) As Boolean
            For Each c As Control In ctrl.Controls
                Dim p = c.GetType().GetProperty("IsChanged")
                If p IsNot Nothing AndAlso CBool(p.GetValue(c)) Then Return True
                If AnyChanged(c) Then Return True
            Next
            Return False
        End Function

        Private Sub HookChildren(ctrl As Control)
            For Each c As Control In ctrl.Controls
                If Hooked.Add(c) Then
                    If TypeOf c Is TextBox Then AddHandler c.TextChanged, AddressOf EditorChanged
                    If TypeOf c Is ComboBox Then
                        AddHandler CType(c, ComboBox).SelectedIndexChanged, AddressOf EditorChanged
                        AddHandler c.TextChanged, AddressOf EditorChanged
                    End If
                    If TypeOf c Is NumericUpDown Then AddHandler CType(c, NumericUpDown).ValueChanged, AddressOf EditorChanged
                    If TypeOf c Is CheckBox Then AddHandler CType(c, CheckBox).CheckedChanged, AddressOf EditorChanged
                    If TypeOf c Is RadioButton Then AddHandler CType(c, RadioButton).CheckedChanged, AddressOf EditorChanged
                    If TypeOf c Is DateTimePicker Then AddHandler CType(c, DateTimePicker).ValueChanged, AddressOf EditorChanged
                    AddHandler c.ControlAdded, Sub(s, e) HookChildren(CType(s, Control))
                End If
                If Not TypeOf c Is ConfigSection Then HookChildren(c)
            Next
        End Sub

        Private Sub EditorChanged(sender As Object, e As EventArgs)
            Dim p = sender.GetType().GetProperty("IsChanged")
            If p IsNot Nothing Then p.SetValue(sender, True)
            ChildItemChanged(sender, e)
        End Sub

        ''' <summary>Stops layout of the section (or of ctrl) until ResumeDrawing.</summary>
        Public Overridable Sub SuspendDrawing(Optional ctrl As Control = Nothing)
            DoSuspend(If(ctrl, Me))
        End Sub

        Protected Sub DoSuspend(ctrl As Control)
            ctrl.SuspendLayout()
            Suspended.Add(ctrl)
        End Sub

        Public Sub ResumeDrawing(Optional refresh As Boolean = False)
            For Each c In Suspended
                c.ResumeLayout()
            Next
            Suspended.Clear()
            CalculateSize()
            Invalidate(True)
        End Sub

        ''' <summary>Sets the height, and the minimum size a page restores (Splash.Size = Splash.MinimumSize), to the visible content.</summary>
        Protected Sub CalculateSize()
            If DisableAutosize Then Return
            Dim bottom As Integer = 0
            For Each c As Control In Controls
                If c.Visible AndAlso c.Dock <> DockStyle.Fill AndAlso c.Dock <> DockStyle.Bottom Then bottom = Math.Max(bottom, c.Top + c.PreferredSize.Height)
            Next
            If bottom > 0 Then MinimumSize = New Size(0, bottom + Padding.Bottom) : Height = bottom + Padding.Bottom
        End Sub

        ''' <summary>The header in the left column: primary colour and bold while the section is changed.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim theme = AppGlobals.ActiveColourTheme
            Using f As New Font(Font, If(IsChanged, FontStyle.Bold, FontStyle.Regular))
                TextRenderer.DrawText(e.Graphics, HeaderText, f, New Rectangle(4, 4, HeaderWidth - 8, Height - 8),
                                      If(IsChanged, theme.Primary, theme.ForeGround), TextFormatFlags.WordBreak)
            End Using
        End Sub
    End Class
End Namespace
