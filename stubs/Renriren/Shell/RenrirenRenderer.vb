' Stand-in for the framework's themed menu renderer: menus drawn in the active colour theme.
Namespace Renriren.Controls
    Public Class RenrirenRenderer
        Inherits ToolStripProfessionalRenderer

        Protected Overrides Sub OnRenderToolStripBackground(e As ToolStripRenderEventArgs)
            Using b As New SolidBrush(AppGlobals.ActiveColourTheme.BackGround)
                e.Graphics.FillRectangle(b, e.AffectedBounds)
            End Using
        End Sub

        Protected Overrides Sub OnRenderItemText(e As ToolStripItemTextRenderEventArgs)
            e.TextColor = If(e.Item.Enabled, AppGlobals.ActiveColourTheme.ForeGround, AppGlobals.ActiveColourTheme.Disabled)
            MyBase.OnRenderItemText(e)
        End Sub
    End Class
End Namespace
