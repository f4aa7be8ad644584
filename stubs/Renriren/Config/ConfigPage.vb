' Stand-in for the framework's ConfigPage: a family page (T3/T4/GasPro configuration or sensors) that
' holds ConfigSections, initialises them and collects their changes for a write.
Imports System.ComponentModel

Namespace Renriren.Controls
    Public Class ConfigPage
        Inherits UserControl

        Private _Device As Renriren.Device.Portable
        ''' <summary>The progress dialog of the running write.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property Progress As dlgProgress
        ''' <summary>The section IDs the running write sends.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property Sections As List(Of Integer)

        Public ReadOnly Property Device As Renriren.Device.Portable
            Get
                Return _Device
            End Get
        End Property

        Public Sub SetDevice(dev As Renriren.Device.Device)
            _Device = CType(dev, Renriren.Device.Portable)
            For Each s In AllSections(Me)
                s.Device = dev
            Next
        End Sub

        ''' <summary>The side-bar page hosting this page.</summary>
        Public ReadOnly Property ParentPage As pgConfiguration
            Get
                Dim p As Control = Parent
                While p IsNot Nothing AndAlso Not TypeOf p Is pgConfiguration
                    p = p.Parent
                End While
                Return p
            End Get
        End Property

        Public Overridable Sub Init()
            SetDevice(_Device)
            AppGlobals.ActiveLanguage.Translate(Me)
        End Sub

        Public Overridable Sub LoadConfig(dev As Renriren.Device.Device)
        End Sub

        Public Overridable Function WriteToActive() As Boolean
            Return False
        End Function

        Public Overridable Function WriteCopyToDatabase(name As String) As Boolean
            Return False
        End Function

        ''' <summary>Gives the section the page's device and runs its Init; what it then shows is its unchanged state,
        ''' and its height fits the rows Init shows.</summary>
        Protected Sub TryInit(section As ConfigSection)
            If section Is Nothing Then Return
            section.Device = _Device
            Try
                section.Init()
            Catch ex As Exception
                AppGlobals.OutMsg(section.Name & ": " & ex.Message, False)
            End Try
            section.ClearChanged(section)
            section.ResumeDrawing()
        End Sub

        ''' <summary>Re-evaluates every section's changed state (ForceChanged sections count as changed).</summary>
        Public Sub ForceChangedCheck()
            For Each s In AllSections(Me)
                s.RefreshChanged()
            Next
        End Sub

        Public Overridable Sub SuspendDrawing(Optional ctrl As Control = Nothing)
            Dim c As Control = If(ctrl, Me)
            c.SuspendLayout()
        End Sub

        Public Overridable Sub ResumeDrawing()
            ResumeLayout(True)
            Invalidate(True)
            RefreshScrollbar()
        End Sub

        ''' <summary>A page whose sections hold controls past its right edge scrolls sideways to them, as WinForms AutoScroll
        ''' does (Mono's scrolls only as wide as the page's docked sections), and stays where it was scrolled when it is
        ''' laid out again (Mono's goes back to the left).</summary>
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            Dim scrolled = AutoScrollPosition
            If AutoScroll Then AutoScrollMinSize = New Size(AllSections(Me).SelectMany(Function(s) s.Controls.Cast(Of Control)).Where(Function(c) c.Visible AndAlso c.Dock = DockStyle.None).Select(Function(c) c.Right).DefaultIfEmpty().Max(), 0)
            MyBase.OnLayout(e)
            If AutoScroll Then AutoScrollPosition = New Point(-scrolled.X, -scrolled.Y)
        End Sub

        Protected Sub RefreshScrollbar()
            ParentPage?.scrVertical.RefreshBar()
        End Sub

        Friend Shared Function AllSections(ctrl As Control) As List(Of ConfigSection)
            Dim l As New List(Of ConfigSection)
            For Each c As Control In ctrl.Controls
                If TypeOf c Is ConfigSection Then l.Add(c) Else l.AddRange(AllSections(c))
            Next
            Return l
        End Function
    End Class
End Namespace
