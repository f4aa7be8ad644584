' Stand-in for the framework Page's members the pages call: the UI lock during a long job, drawing
' suspension and Deinit (run when the page is left).
Namespace Renriren.Controls
    Partial Public Class Page
        Public ReadOnly Property UILocked As Boolean

        ''' <summary>While a job runs, the tab controls that hold the page may not change tab.</summary>
        Public Sub SetUILock(lock As Boolean)
            _UILocked = lock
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
End Namespace
