''' <summary>
''' Drop-down list of named colours, each drawn as a swatch beside its name. SelectedColor is the
''' colour named by the box's text, so an empty box gives a colour whose Name is "".
''' </summary>
Public Class mkc_ColorCombobox
    Inherits System.Windows.Forms.ComboBox

    Public Enum ColorEnum
        KnownColor
    End Enum

    Public Enum FocusStyleEnum
        IDE
    End Enum

    Private _ColorType As ColorEnum
    Private _FocusStyle As FocusStyleEnum

    Public Sub New()
        MyBase.New()
        Me.DropDownStyle = ComboBoxStyle.DropDownList
        Me.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ColorType = ColorEnum.KnownColor
    End Sub

    ''' <summary>
    ''' KnownColor lists the named colours, leaving out the system (window element) colours.
    ''' </summary>
    Public Property ColorType() As ColorEnum
        Get
            Return _ColorType
        End Get
        Set(ByVal Value As ColorEnum)
            _ColorType = Value
            Me.Items.Clear()
            For Each kc As KnownColor In [Enum].GetValues(GetType(KnownColor))
                If Not Color.FromKnownColor(kc).IsSystemColor Then Me.Items.Add(kc.ToString)
            Next
        End Set
    End Property

    ''' <summary>
    ''' IDE draws the selected entry with the highlight colour and a focus rectangle.
    ''' </summary>
    Public Property FocusStyle() As FocusStyleEnum
        Get
            Return _FocusStyle
        End Get
        Set(ByVal Value As FocusStyleEnum)
            _FocusStyle = Value
        End Set
    End Property

    ''' <summary>
    ''' A colour that is not in the list (Color.Empty among them) clears the selection.
    ''' </summary>
    Public Property SelectedColor() As Color
        Get
            Return Color.FromName(Me.Text)
        End Get
        Set(ByVal Value As Color)
            If Value.IsEmpty Then
                Me.SelectedIndex = -1
            Else
                Me.SelectedIndex = Me.Items.IndexOf(Value.Name)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting the text to "" clears the selection.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                Me.SelectedIndex = -1
            Else
                MyBase.Text = Value
            End If
        End Set
    End Property

    Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)
        e.DrawBackground()
        If e.Index >= 0 And e.Index < Me.Items.Count Then
            Dim sName As String = Me.Items(e.Index) & ""
            Dim swatch As New Rectangle(e.Bounds.Left + 2, e.Bounds.Top + 2, 20, e.Bounds.Height - 5)
            Using myBrush As New SolidBrush(Color.FromName(sName))
                e.Graphics.FillRectangle(myBrush, swatch)
            End Using
            e.Graphics.DrawRectangle(Pens.Black, swatch)
            Dim foreColor As Color = Me.ForeColor
            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then foreColor = SystemColors.HighlightText
            Using myBrush As New SolidBrush(foreColor)
                e.Graphics.DrawString(sName, Me.Font, myBrush, swatch.Right + 4, e.Bounds.Top + 1)
            End Using
        End If
        e.DrawFocusRectangle()
        MyBase.OnDrawItem(e)
    End Sub
End Class
