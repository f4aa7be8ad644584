' Stand-in for the framework's list control ListViewEx with its items and groups: a details list (or a
' check-box list) whose items carry sub-item texts, a colour, a category and a time stamp.
Namespace Renriren.Controls
    Public Class ListViewExGroup
        Public Property Header As String
    End Class

    Public Class ListViewExItem
        Private _Text As String
        Public Property Owner As ListViewEx
        Public Property Group As ListViewExGroup
        Public ReadOnly Property SubItems As New List(Of String)
        Public Property Tag As Object
        Public Property Color As Color = SystemColors.WindowText
        Public Property Category As String
        Public Property TimeStamp As Date
        Public Property Checked As Boolean

        Public Sub New(owner As ListViewEx, group As ListViewExGroup, image As Object)
            Me.Owner = owner
            Me.Group = group
        End Sub

        ''' <summary>The first sub-item's text (unless set).</summary>
        Public Property Text As String
            Get
                Return If(_Text, SubItems.FirstOrDefault())
            End Get
            Set(value As String)
                _Text = value
            End Set
        End Property

        Public Sub AddSubItem(text As String)
            SubItems.Add(text)
        End Sub
    End Class

    Public Class ListViewEx
        Inherits UserControl
        Public Enum ListMode
            Detail
            Expandable_List
            CheckBox
        End Enum
        Public Property AllowHeaderClick As Boolean
        Public Property AllowSelection As Boolean = True
        Public Property AutosizeColumns As Boolean
        Public Property CheckBoxes As Boolean
        Public Property ImageColumns As Boolean
        Public Property UseColumns As Boolean = True
        Public Property UseGroups As Boolean
        Public Property BlockSize As Size
        Public Property Mode As ListMode
        Public Property MouseOverItem As ListViewExItem
        Public ReadOnly Property Items As New List(Of ListViewExItem)
        Public ReadOnly Property Columns As New List(Of ColumnHeader)
        Public ReadOnly Property Groups As New List(Of ListViewExGroup)
        Public Event SelectedItemChanged(sender As Object, e As EventArgs)
        Private WithEvents lv As New ListView With {.View = System.Windows.Forms.View.Details, .FullRowSelect = True, .HideSelection = False, .Dock = DockStyle.Fill, .MultiSelect = False}
        Private _Selected As ListViewExItem

        Public Sub New()
            Controls.Add(lv)
        End Sub

        ''' <summary>An AutoSize list (GrowOnly) is never measured shorter than it is, as in WinForms (Mono measures its docked list as nothing).</summary>
        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            Dim sz = MyBase.GetPreferredSize(proposedSize)
            Return If(AutoSizeMode = AutoSizeMode.GrowOnly, New Size(sz.Width, Math.Max(sz.Height, Height)), sz)
        End Function

        Public ReadOnly Property CheckedItems As List(Of ListViewExItem)
            Get
                Return Items.Where(Function(i) i.Checked).ToList()
            End Get
        End Property

        Public Property SelectedItem As ListViewExItem
            Get
                Return _Selected
            End Get
            Set(value As ListViewExItem)
                If value Is _Selected Then Return
                _Selected = value
                For Each v As ListViewItem In lv.Items
                    v.Selected = v.Tag Is value
                Next
                RaiseEvent SelectedItemChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub AddColumn(text As String, width As Integer)
            Columns.Add(New ColumnHeader With {.Text = text, .Width = width})
        End Sub

        Public Sub AddItem(item As ListViewExItem)
            Items.Add(item)
        End Sub

        ''' <summary>Shows the items (in their groups when UseGroups) under the columns, with check boxes in CheckBox mode.</summary>
        Public Sub Populate()
            lv.BeginUpdate()
            lv.Items.Clear()
            lv.Groups.Clear()
            lv.Columns.Clear()
            lv.CheckBoxes = Mode = ListMode.CheckBox OrElse CheckBoxes
            If Mode = ListMode.CheckBox AndAlso Columns.Count = 0 Then lv.Columns.Add("", Math.Max(60, Width - 24)) Else lv.Columns.AddRange(Columns.ToArray())
            lv.HeaderStyle = If(UseColumns AndAlso Mode <> ListMode.CheckBox, ColumnHeaderStyle.Clickable, ColumnHeaderStyle.None)
            Dim shown As New Dictionary(Of ListViewExGroup, ListViewGroup)
            For Each i In Items
                Dim subs = i.SubItems.Concat(Enumerable.Repeat("", Math.Max(1, Columns.Count) - Math.Min(i.SubItems.Count, Math.Max(1, Columns.Count)))).ToArray()
                Dim v As New ListViewItem(subs) With {.Tag = i, .ForeColor = i.Color, .Checked = i.Checked}
                If UseGroups AndAlso i.Group IsNot Nothing Then
                    If Not shown.ContainsKey(i.Group) Then
                        shown(i.Group) = New ListViewGroup(i.Group.Header)
                        lv.Groups.Add(shown(i.Group))
                    End If
                    v.Group = shown(i.Group)
                End If
                lv.Items.Add(v)
            Next
            lv.EndUpdate()
        End Sub

        Private Sub View_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles lv.ItemChecked
            CType(e.Item.Tag, ListViewExItem).Checked = e.Item.Checked
        End Sub

        Private Sub View_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv.SelectedIndexChanged
            If Not AllowSelection Then Return
            SelectedItem = If(lv.SelectedItems.Count = 0, Nothing, CType(lv.SelectedItems(0).Tag, ListViewExItem))
        End Sub
    End Class
End Namespace
