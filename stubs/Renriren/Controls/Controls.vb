' Stand-in for the framework's themed controls: WinForms controls that carry a translation key
' (Identifier/Prefix/Suffix, applied by Language.Translate) and a licence requirement
' (LicenseType/LicenseAction, applied by LicenseManager.Apply), plus the few members the program calls.
Imports LicenseType = Renriren.Controls.LicenseManager.LicenseType
Imports LicenseAction = Renriren.Controls.LicenseManager.LicenseAction

Namespace Renriren.Controls
    ''' <summary>
    ''' Subclasses WinForms controls to carry translation keys and licence settings, of which only
    ''' the two LoadString methods read any here, plus InitValue methods that set a starting value
    ''' and clear IsChanged. ComboBox matches an item by its Tag, or by the item itself when it has
    ''' none, and GetIndexByTag also compares numbers by value. GroupBox and TableLayoutPanel adjust
    ''' preferred sizes and layout under Mono: a span past the last column wraps to the next row,
    ''' and auto-size rows spanned by one control grow to hold it. Panel, TabControl and ProgressBar
    ''' paint with AppGlobals.ActiveColourTheme colours.
    ''' </summary>
    Public Class Label
        Inherits System.Windows.Forms.Label
        Public Property Identifier As String
        Public Property Prefix As String
        Public Property Suffix As String
        Public Property LicenseType As LicenseType
        Public Property LicenseAction As LicenseAction
        Public Property OverrideColor As Boolean

        ''' <summary>Shows Prefix, the translated Identifier and Suffix.</summary>
        Public Sub LoadString()
            Text = Prefix & AppGlobals.ActiveLanguage.LoadString(Identifier) & Suffix
        End Sub
    End Class

    Public Class TextBox
        Inherits System.Windows.Forms.TextBox
        Public Property Identifier As String
        Public Property Prefix As String
        Public Property Suffix As String
        Public Property LicenseType As LicenseType
        Public Property LicenseAction As LicenseAction
        Public Property IsChanged As Boolean
        Public Property IsError As Boolean
        Public Property IsReadOnly As Boolean
            Get
                Return [ReadOnly]
            End Get
            Set(value As Boolean)
                [ReadOnly] = value
            End Set
        End Property

        ''' <summary>Sets the starting text (def when Nothing) without marking the box changed.</summary>
        Public Sub InitValue(value As String, def As String)
            Text = If(value, def)
            IsChanged = False
        End Sub
    End Class

    Public Class Button
        Inherits System.Windows.Forms.Button
        Public Property Identifier As String
        Public Property Prefix As String
        Public Property Suffix As String
        Public Property LicenseType As LicenseType
        Public Property LicenseAction As LicenseAction
        Public Property AutosizeWidthOnText As Boolean
        Public Property Flash As Boolean
        Public Property MenuStyle As Boolean
        Public Property MinimumAutosizeWidth As Integer
        Public Property PadAutosizeWidth As Integer
        Public Property Selected As Boolean
    End Class

    Public Class CheckButton
        Inherits Button
        Private _Checked As Boolean
        Public Event CheckedChanged As EventHandler
        ''' <summary>Raises CheckedChanged when the value changes.</summary>
        Public Property Checked As Boolean
            Get
                Return _Checked
            End Get
            Set(value As Boolean)
                If value = _Checked Then Return
                _Checked = value
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Protected Overrides Sub OnClick(e As EventArgs)
            Checked = Not Checked
            MyBase.OnClick(e)
        End Sub
    End Class

    Public Class CheckBox
        Inherits System.Windows.Forms.CheckBox
        Public Property Identifier As String
        Public Property Prefix As String
        Public Property Suffix As String
        Public Property LicenseType As LicenseType
        Public Property LicenseAction As LicenseAction
        Public Property IsChanged As Boolean
        Public Property WordWrap As Boolean
        Private WithEvents _PartnerLabel As System.Windows.Forms.Label
        ''' <summary>A label beside the box: clicking it toggles the box.</summary>
        Public Property PartnerLabel As System.Windows.Forms.Label
            Get
                Return _PartnerLabel
            End Get
            Set(value As System.Windows.Forms.Label)
                _PartnerLabel = value
            End Set
        End Property
        Private Sub PartnerLabel_Click(sender As Object, e As EventArgs) Handles _PartnerLabel.Click
            If Enabled Then Checked = Not Checked
        End Sub
        ''' <summary>Sets the starting value without marking the box changed.</summary>
        Public Sub InitValue(value As Boolean, def As Boolean)
            Checked = value
            IsChanged = False
        End Sub
        ''' <summary>Sets the text again from Identifier in the active language.</summary>
        Public Sub LoadString()
            AppGlobals.ActiveLanguage.SetControl(Me, Identifier, Prefix, Suffix)
        End Sub

        Public Sub InitValue(value As Boolean)
            InitValue(value, False)
        End Sub
    End Class

    Public Class RadioButton
        Inherits System.Windows.Forms.RadioButton
        Public Enum Level
            None
            Zero
            Control
            Section
        End Enum
        Public Property Identifier As String
        Public Property Prefix As String
        Public Property Suffix As String
        Public Property LicenseType As LicenseType
        Public Property LicenseAction As LicenseAction
        Public Property IsChanged As Boolean
        Public Property GroupName As String
        Public Property GroupNameLevel As Level
        Private WithEvents _PartnerLabel As System.Windows.Forms.Label
        ''' <summary>A label beside the button: clicking it selects the button.</summary>
        Public Property PartnerLabel As System.Windows.Forms.Label
            Get
                Return _PartnerLabel
            End Get
            Set(value As System.Windows.Forms.Label)
                _PartnerLabel = value
            End Set
        End Property
        Private Sub PartnerLabel_Click(sender As Object, e As EventArgs) Handles _PartnerLabel.Click
            If Enabled Then Checked = True
        End Sub
    End Class

    Public Class ComboBox
        Inherits System.Windows.Forms.ComboBox
        Public Property LicenseType As LicenseType
        Public Property LicenseAction As LicenseAction
        Public Property IsChanged As Boolean
        Public Property TextInputIsAllowed As Boolean
        ''' <summary>The Tag of the selected item (items that carry a Tag), or selects the item whose Tag equals it.</summary>
        Public Property SelectedTag As Object
            Get
                Dim i As Object = SelectedItem
                If i Is Nothing Then Return Nothing
                Dim p = i.GetType().GetProperty("Tag")
                Return If(p Is Nothing, i, p.GetValue(i))
            End Get
            Set(value As Object)
                For Each i As Object In Items
                    Dim p = i.GetType().GetProperty("Tag")
                    If Object.Equals(If(p Is Nothing, i, p.GetValue(i)), value) Then SelectedItem = i : Return
                Next
            End Set
        End Property
        ''' <summary>Selects the item at index without marking the box changed.</summary>
        Public Sub InitValue(index As Integer, def As Integer)
            SelectedIndex = If(index >= -1 AndAlso index < Items.Count, index, If(def < Items.Count, def, -1))
            IsChanged = False
        End Sub

        ''' <summary>Selects the item at the stored index (a number) without marking the box changed.</summary>
        Public Sub InitValue(value As Object)
            InitValue(CInt(value), -1)
        End Sub
        ''' <summary>Adds an item showing text that carries tag.</summary>
        Public Function AddItem(text As String, tag As Object) As TaggedItem
            Dim i As New TaggedItem With {.Text = text, .Tag = tag}
            Items.Add(i)
            Return i
        End Function
        Public Class TaggedItem
            Public Property Text As String
            Public Property Tag As Object
            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        Public Sub InitValue(index As Integer)
            InitValue(index, 0)
        End Sub

        ''' <summary>Owner-drawn lists show each item's text.</summary>
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim selected = (e.State And DrawItemState.Selected) <> 0
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds,
                                      If(selected, SystemColors.HighlightText, ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub

        ''' <summary>The index of the item whose tag equals tag (numbers compared by value), or -1.</summary>
        Public Function GetIndexByTag(tag As Object) As Integer
            For i = 0 To Items.Count - 1
                Dim t As Object = If(TypeOf Items(i) Is TaggedItem, CType(Items(i), TaggedItem).Tag, Items(i))
                If Object.Equals(t, tag) Then Return i
                If t IsNot Nothing AndAlso tag IsNot Nothing AndAlso IsNumeric(t) AndAlso IsNumeric(tag) AndAlso CDbl(t) = CDbl(tag) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>Whether an item carries tag; with approximate, numbers within 0.0001 count as equal.</summary>
        Public Function ContainsTag(tag As Object, approximate As Boolean) As Boolean
            If GetIndexByTag(tag) >= 0 Then Return True
            If Not approximate OrElse tag Is Nothing OrElse Not IsNumeric(tag) Then Return False
            For Each i In Items
                Dim t As Object = If(TypeOf i Is TaggedItem, CType(i, TaggedItem).Tag, i)
                If t IsNot Nothing AndAlso IsNumeric(t) AndAlso Math.Abs(CDbl(t) - CDbl(tag)) < 0.0001 Then Return True
            Next
            Return False
        End Function
    End Class

    Public Class NumericUpDown
        Inherits System.Windows.Forms.NumericUpDown
        Public Property LicenseType As LicenseType
        Public Property LicenseAction As LicenseAction
        Public Property IsChanged As Boolean
        Public Property InError As Boolean
        Public Property UnitString As String
        ''' <summary>Decimal places and range.</summary>
        Public Sub Setup(dp As Integer, min As Decimal, max As Decimal)
            DecimalPlaces = Math.Max(0, dp)
            Increment = CDec(Math.Pow(10, -DecimalPlaces))
            Minimum = min
            Maximum = max
        End Sub
        ''' <summary>Sets the starting value, kept within the range, without marking the box changed.</summary>
        Public Sub InitValue(value As Decimal, def As Decimal)
            Me.Value = Math.Min(Maximum, Math.Max(Minimum, value))
            IsChanged = False
        End Sub
        Private Updating As Boolean
        Protected Overrides Sub UpdateEditText()
            If Updating Then Return
            Updating = True
            MyBase.UpdateEditText()
            If Not String.IsNullOrEmpty(UnitString) Then Text = Text & " " & UnitString
            Updating = False
        End Sub

        ''' <summary>The value; one outside Minimum..Maximum is brought to the nearer limit (callers set values
        ''' before the range is set up).</summary>
        Public Shadows Property Value As Decimal
            Get
                Return MyBase.Value
            End Get
            Set(v As Decimal)
                MyBase.Value = Math.Min(Maximum, Math.Max(Minimum, v))
            End Set
        End Property
    End Class

    Public Class DateTimePicker
        Inherits System.Windows.Forms.DateTimePicker
        Public Property LicenseType As LicenseType
        Public Property LicenseAction As LicenseAction
        Public Property IsChanged As Boolean
        Public Property IsReadOnly As Boolean

        ''' <summary>Sets the starting value without marking the picker changed.</summary>
        Public Sub InitValue(value As Date, def As Date)
            Me.Value = If(value < MinDate OrElse value > MaxDate, def, value)
            IsChanged = False
        End Sub
    End Class

    Public Class GroupBox
        Inherits System.Windows.Forms.GroupBox
        Public Property Identifier As String
        Public Property Prefix As String
        Public Property Suffix As String
        Public Property Collapsable As Boolean
        Public Property Collapsed As Boolean
        Public Property ListStyle As Boolean

        ''' <summary>A group's preferred height holds its docked-fill child's preferred height, as WinForms does
        ''' (Mono measures that child's bounds, which fill the group, so an AutoSize group grew at every layout).</summary>
        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            Dim sz = MyBase.GetPreferredSize(proposedSize)
            Dim fill = Controls.Cast(Of Control).FirstOrDefault(Function(c) c.Visible AndAlso c.Dock = DockStyle.Fill)
            If fill Is Nothing Then Return sz
            Return New Size(sz.Width, Height - DisplayRectangle.Height + fill.GetPreferredSize(New Size(DisplayRectangle.Width, 0)).Height)
        End Function
    End Class

    Public Class TableLayoutPanel
        Inherits System.Windows.Forms.TableLayoutPanel

        ''' <summary>A control whose span runs past the last column moves to the first column of the next row, its span
        ''' cut to the column count, and the table grows a row when it needs one, as WinForms does (Mono's layout would
        ''' throw). With no percent row, the space left over goes to the last row even when it has an absolute height, as
        ''' WinForms does (Mono gives it to the last row that has none, so a control in an absolute last row gets no
        ''' height).</summary>
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            For Each c As Control In Controls
                Dim col As Integer = GetColumn(c), span = GetColumnSpan(c)
                If ColumnCount > 0 AndAlso col >= 0 AndAlso col + span > ColumnCount Then
                    SetColumnSpan(c, Math.Min(span, ColumnCount))
                    If col > 0 Then SetColumn(c, 0) : SetRow(c, GetRow(c) + 1) : RowCount = Math.Max(RowCount, GetRow(c) + 1)
                End If
            Next
            Dim last = If(RowCount > 0 AndAlso RowStyles.Count >= RowCount, RowStyles(RowCount - 1), Nothing)
            Dim expand = last IsNot Nothing AndAlso last.SizeType = SizeType.Absolute AndAlso Not RowStyles.Cast(Of RowStyle).Any(Function(s) s.SizeType = SizeType.Percent)
            If expand Then
                ' As the only percent row, the last row takes what the others leave (with nothing left, its height).
                SuspendLayout()
                last.SizeType = SizeType.Percent
                MyBase.OnLayout(levent)
                last.SizeType = SizeType.Absolute
                Dim h = GetRowHeights()
                If h.Length <> RowCount OrElse h(RowCount - 1) < last.Height Then MyBase.OnLayout(levent)
                ResumeLayout(False)
            Else
                MyBase.OnLayout(levent)
            End If
            GrowSpannedRows()
        End Sub

        ''' <summary>Auto-size rows spanned by one control grow to hold it, as WinForms does (Mono's layout
        ''' sizes them by their single-row controls only): the last spanned row takes what is missing.</summary>
        Private Sub GrowSpannedRows()
            If Growing Then Return
            Dim heights = GetRowHeights()
            For Each c As Control In Controls
                Dim r As Integer = GetRow(c), n As Integer = GetRowSpan(c)
                If n < 2 OrElse r < 0 OrElse r + n > heights.Length OrElse r + n > RowStyles.Count Then Continue For
                If Enumerable.Range(r, n).Any(Function(i) RowStyles(i).SizeType <> SizeType.AutoSize AndAlso Not Grown.Contains(i)) Then Continue For
                Dim need As Integer = c.GetPreferredSize(New Size(c.Width, 0)).Height + c.Margin.Vertical - Enumerable.Range(r, n).Sum(Function(i) heights(i))
                If need <= 0 Then Continue For
                Growing = True
                RowStyles(r + n - 1) = New RowStyle(SizeType.Absolute, heights(r + n - 1) + need)
                Grown.Add(r + n - 1)
                Growing = False
            Next
        End Sub
        Private Growing As Boolean
        Private ReadOnly Grown As New HashSet(Of Integer)

        ''' <summary>The height that holds every row's tallest control (Mono counts a percent row as empty).</summary>
        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            Dim sz = MyBase.GetPreferredSize(proposedSize)
            Dim rows = Controls.Cast(Of Control).Where(Function(c) c.Visible AndAlso GetRowSpan(c) = 1).GroupBy(Function(c) GetRow(c))
            Dim h As Integer = rows.Sum(Function(g) g.Max(Function(c) c.GetPreferredSize(New Size(c.Width, 0)).Height + c.Margin.Vertical)) + Padding.Vertical
            Return New Size(sz.Width, Math.Max(sz.Height, h))
        End Function
    End Class

    Public Class FlowLayoutPanel
        Inherits System.Windows.Forms.FlowLayoutPanel
    End Class

    Public Class PictureBox
        Inherits System.Windows.Forms.PictureBox
    End Class

    Public Class Panel
        Inherits System.Windows.Forms.Panel
        Public Enum PanelBackgroundStyle
            NotSet
            None
            Normal
            Standard
            Dark
            Alt
            Gradient
            WholeBorder
            OuterHighlight
            Transparent
            [in]
            Style3DListBoxItem
            Empty
        End Enum
        Public Property BackgroundStyle As PanelBackgroundStyle
        Public Property BorderTop As Boolean
        Public Property BorderBottom As Boolean
        Public Property BorderLeft As Boolean
        Public Property BorderRight As Boolean
        Private _Highlight As Boolean
        ''' <summary>Draws a border in the theme's primary colour.</summary>
        Public Property Highlight As Boolean
            Get
                Return _Highlight
            End Get
            Set(value As Boolean)
                _Highlight = value
                Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim c As Color = If(Highlight, AppGlobals.ActiveColourTheme.Primary, AppGlobals.ActiveColourTheme.Border)
            Using p As New Pen(c, If(Highlight, 2, 1))
                If Highlight OrElse BackgroundStyle = PanelBackgroundStyle.WholeBorder Then e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
                If BorderTop Then e.Graphics.DrawLine(p, 0, 0, Width, 0)
                If BorderBottom Then e.Graphics.DrawLine(p, 0, Height - 1, Width, Height - 1)
                If BorderLeft Then e.Graphics.DrawLine(p, 0, 0, 0, Height)
                If BorderRight Then e.Graphics.DrawLine(p, Width - 1, 0, Width - 1, Height)
            End Using
        End Sub
    End Class

    Public Class TabControl
        Inherits System.Windows.Forms.TabControl
        Public Property TabChangeLock As Boolean
        Public Property TextAlign As ContentAlignment

        ''' <summary>Side tabs are drawn with level text (the selected one in the theme's primary colour).</summary>
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If Alignment = TabAlignment.Left OrElse Alignment = TabAlignment.Right Then DrawMode = TabDrawMode.OwnerDrawFixed
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            Dim theme = AppGlobals.ActiveColourTheme
            Using back As New SolidBrush(If(e.Index = SelectedIndex, theme.Primary, theme.BackGround)), fore As New SolidBrush(If(e.Index = SelectedIndex, Color.White, theme.ForeGround))
                e.Graphics.FillRectangle(back, e.Bounds)
                e.Graphics.DrawString(TabPages(e.Index).Text, Font, fore, e.Bounds, New StringFormat With {.LineAlignment = StringAlignment.Center})
            End Using
        End Sub
        Private ReadOnly Order As New List(Of System.Windows.Forms.TabPage)
        ''' <summary>Hides or shows a page, keeping the pages' order.</summary>
        Public Sub SetPageVisible(page As System.Windows.Forms.TabPage, visible As Boolean)
            If Order.Count = 0 Then Order.AddRange(TabPages.Cast(Of System.Windows.Forms.TabPage))
            If Not Order.Contains(page) Then Order.Add(page)
            If visible = TabPages.Contains(page) Then Return
            If Not visible Then
                TabPages.Remove(page)
            Else
                Dim at As Integer = Order.Take(Order.IndexOf(page)).Count(Function(p) TabPages.Contains(p))
                TabPages.Insert(at, page)
            End If
        End Sub
    End Class

    Public Class TabPage
        Inherits System.Windows.Forms.TabPage
        Public Property Identifier As Integer
        Public Property TxtIdentifier As String
        Public Property Prefix As String
        Public Property Suffix As String
    End Class

    Public Class ToolStripMenuItem
        Inherits System.Windows.Forms.ToolStripMenuItem
        Public Property Identifier As String
        Public Property Prefix As String
        Public Property Suffix As String
        Public Property LicenseType As LicenseType
        Public Property LicenseAction As LicenseAction
        Public Property MenuButtonType As MenuPanel.MenuButtonType
    End Class

    Public Class ProgressBar
        Inherits Control
        Public Enum ProgressBarMode
            Normal
            [Default]
            Standard
            Progress
            Percentage
            Continuous
            Busy
            Marquee
            Horizontal
            Strip
            Quarters
        End Enum
        Public Property Identifier As String
        Public Property Prefix As String
        Public Property Suffix As String
        Public Property HasBorder As Boolean
        Private _Mode As ProgressBarMode
        Private _Max As Integer = 100
        Private _Value As Integer
        Public Property Mode As ProgressBarMode
            Get
                Return _Mode
            End Get
            Set(value As ProgressBarMode)
                _Mode = value
                Invalidate()
            End Set
        End Property
        Public Property Max As Integer
            Get
                Return _Max
            End Get
            Set(value As Integer)
                _Max = Math.Max(1, value)
                Invalidate()
            End Set
        End Property
        ''' <summary>Kept within 0..Max.</summary>
        Public Property Value As Integer
            Get
                Return _Value
            End Get
            Set(value As Integer)
                _Value = Math.Min(_Max, Math.Max(0, value))
                Invalidate()
            End Set
        End Property
        Public Sub New()
            DoubleBuffered = True
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim busy As Boolean = Mode = ProgressBarMode.Busy OrElse Mode = ProgressBarMode.Marquee OrElse Mode = ProgressBarMode.Continuous
            Using b As New SolidBrush(AppGlobals.ActiveColourTheme.Primary)
                e.Graphics.FillRectangle(b, 0, 0, If(busy, Width, CInt(CLng(Width) * _Value \ _Max)), Height)
            End Using
            If Mode = ProgressBarMode.Percentage Then TextRenderer.DrawText(e.Graphics, (100L * _Value \ _Max) & "%", Font, ClientRectangle, ForeColor)
            If HasBorder Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, AppGlobals.ActiveColourTheme.Border, ButtonBorderStyle.Solid)
        End Sub
    End Class

    ''' <summary>A colour swatch; clicking it lets the user pick another colour.</summary>
    Public Class ColourBox
        Inherits Control
        Public Property Index As Integer
        Public Event ColorChanged As EventHandler
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Using d As New ColorDialog With {.Color = ForeColor}
                If d.ShowDialog() = DialogResult.OK Then
                    ForeColor = d.Color
                    RaiseEvent ColorChanged(Me, EventArgs.Empty)
                End If
            End Using
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(ForeColor)
        End Sub
    End Class

    ''' <summary>The round sensor ring drawn over an instrument picture.</summary>
    Public Class Processing
        Inherits Control
        Public Property Dual As Boolean
        Public Property GradientColorA As Color = Color.LimeGreen
        Public Property GradientColorB As Color = Color.Green
        Public Property GradientColorDualA As Color = Color.Orange
        Public Property GradientColorDualB As Color = Color.DarkOrange
        Public Property Thickness As Integer = 4
        Public Const CURPRI As Integer = 1
        Public Const CURSEC As Integer = 2
        Private ReadOnly _DontDraw(2) As Boolean
        ''' <summary>Leaves out the primary ring (1), the second ring (2), or both (0).</summary>
        Public Property DontDraw(Optional idx As Integer = 0) As Boolean
            Get
                Return If(idx = 0, _DontDraw(1) And _DontDraw(2), _DontDraw(idx))
            End Get
            Set(value As Boolean)
                If idx <> CURSEC Then _DontDraw(CURPRI) = value
                If idx <> CURPRI Then _DontDraw(CURSEC) = value
                Invalidate()
            End Set
        End Property
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim r As New Rectangle(Thickness \ 2, Thickness \ 2, Width - Thickness - 1, Height - Thickness - 1)
            If Not DontDraw(CURPRI) Then
                Using p As New Pen(GradientColorA, Thickness)
                    e.Graphics.DrawEllipse(p, r)
                End Using
            End If
            If Dual AndAlso Not DontDraw(CURSEC) Then
                Using p As New Pen(GradientColorDualA, Thickness)
                    e.Graphics.DrawArc(p, r, 90, 180)
                End Using
            End If
        End Sub
    End Class

    Public Class MenuPanel
        Inherits System.Windows.Forms.Panel
        Public Enum MenuButtonType
            Normal
            Page
        End Enum
    End Class
End Namespace
