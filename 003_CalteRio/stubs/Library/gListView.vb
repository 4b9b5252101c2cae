' Stand-in for the third-party gListviewControl.gListView, which is not here.
' Written from 003's callers (frmFindClient): a ListView that, when OwnerDraw is set, draws its
' own rows, in ColorRowA and ColorRowB by turns when ColorRows is set, and leaves the column
' headers to the form's DrawColumnHeader handler. MatchFont draws the rows in the list's Font
' (otherwise in each item's own font); gCurrCursor is the cursor shown over the list.
' AutoScroll, DropBarColor and gCursorVisible are kept only: the list scrolls as a ListView
' does, offers no dragging, and its cursor stays visible.

Namespace gListviewControl

    Public Class gListView
        Inherits ListView

        Public Enum eAutoScroll
            None
            Horizontal
            Vertical
            Both
        End Enum

        Private _gCurrCursor As Cursor

        Public Property AutoScroll() As eAutoScroll = eAutoScroll.Both
        Public Property ColorRowA() As Color = SystemColors.Window
        Public Property ColorRowB() As Color = SystemColors.Window
        Public Property ColorRows() As Boolean
        Public Property DropBarColor() As Color = Color.Red
        Public Property MatchFont() As Boolean = True

        Public Property gCurrCursor() As Cursor
            Get
                Return _gCurrCursor
            End Get
            Set(ByVal value As Cursor)
                _gCurrCursor = value
                Cursor = If(value, Cursors.Default)
            End Set
        End Property

        Public Property gCursorVisible() As Boolean = True

        Protected Overrides Sub OnDrawItem(ByVal e As DrawListViewItemEventArgs)
            MyBase.OnDrawItem(e)
            ' In Details view the sub-items draw the whole row.
            If View <> View.Details Then e.DrawDefault = True
        End Sub

        Protected Overrides Sub OnDrawSubItem(ByVal e As DrawListViewSubItemEventArgs)
            MyBase.OnDrawSubItem(e)
            Dim back As Color = BackColor
            Dim fore As Color = e.Item.ForeColor
            If e.Item.Selected Then
                back = SystemColors.Highlight
                fore = SystemColors.HighlightText
            ElseIf ColorRows Then
                back = If(e.ItemIndex Mod 2 = 0, ColorRowA, ColorRowB)
            End If
            Using b As New SolidBrush(back)
                e.Graphics.FillRectangle(b, e.Bounds)
            End Using
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
            Select Case Columns(e.ColumnIndex).TextAlign
                Case HorizontalAlignment.Center : flags = flags Or TextFormatFlags.HorizontalCenter
                Case HorizontalAlignment.Right : flags = flags Or TextFormatFlags.Right
            End Select
            TextRenderer.DrawText(e.Graphics, e.SubItem.Text, If(MatchFont, Font, e.Item.Font), e.Bounds, fore, flags)
        End Sub

    End Class

End Namespace
