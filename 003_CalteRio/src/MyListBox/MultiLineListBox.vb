Namespace MyListBox

''' <summary>
''' Owner-drawn list box whose items may hold several lines (separated by vbCrLf). Each item is
''' as tall as its lines, and is drawn line by line with the selection highlight.
''' </summary>
Public Class MultiLineListBox
    Inherits System.Windows.Forms.ListBox

    Public Sub New()
        MyBase.New()
        Me.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    End Sub

    Private Function ItemLines(ByVal index As Integer) As String()
        Return (Me.Items(index) & "").Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
    End Function

    Protected Overrides Sub OnMeasureItem(ByVal e As System.Windows.Forms.MeasureItemEventArgs)
        If e.Index >= 0 And e.Index < Me.Items.Count Then
            e.ItemHeight = ItemLines(e.Index).Length * Me.Font.Height
        End If
        MyBase.OnMeasureItem(e)
    End Sub

    Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)
        e.DrawBackground()
        If e.Index >= 0 And e.Index < Me.Items.Count Then
            Dim foreColor As Color = Me.ForeColor
            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then foreColor = SystemColors.HighlightText
            Dim y As Integer = e.Bounds.Top
            Using myBrush As New SolidBrush(foreColor)
                For Each sLine As String In ItemLines(e.Index)
                    e.Graphics.DrawString(sLine, Me.Font, myBrush, e.Bounds.Left, y)
                    y += Me.Font.Height
                Next
            End Using
        End If
        e.DrawFocusRectangle()
        MyBase.OnDrawItem(e)
    End Sub
End Class

End Namespace
