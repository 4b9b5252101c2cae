' Stand-in for the third-party KeyboardClassLibrary on-screen keyboard, which is not here.
' Written from 003's callers: a grid of keys that raises UserKeyPressed with the key in SendKeys
' form (e.KeyboardKeyPressed), which the forms pass to SendKeys.Send. The keyboard never takes
' the focus, so the keys go to the text box that has it. Shift holds for one key, Caps until
' pressed again. KeyboardType White gives white keys; the other types give standard ones.

Namespace KeyboardClassLibrary

    Public Enum BoW
        Standard
        Alpha
        Letter
        Low
        White
        None
    End Enum

    Public Class KeyboardEventArgs
        Inherits EventArgs

        Private ReadOnly _key As String

        Public Sub New(ByVal key As String)
            _key = key
        End Sub

        Public ReadOnly Property KeyboardKeyPressed() As String
            Get
                Return _key
            End Get
        End Property
    End Class

    Public Class Keyboardcontrol
        Inherits Control

        Public Event UserKeyPressed(ByVal sender As Object, ByVal e As KeyboardEventArgs)

        Private Class Key
            Public Caption As String    ' as shown; a second character is the shifted one
            Public Send As String       ' SendKeys text for a special key, else Nothing
            Public Units As Single      ' width, in key widths
            Public Bounds As RectangleF
        End Class

        ' Each row is 15 key widths wide. A key of one or two characters types them (the second
        ' with Shift); a longer one is "name:width:SendKeys text".
        Private Shared ReadOnly Rows()() As String = { _
            New String() {"`~", "1!", "2@", "3#", "4$", "5%", "6^", "7&", "8*", "9(", "0)", "-_", "=+", "Back:2:{BACKSPACE}"}, _
            New String() {"Tab:2:{TAB}", "q", "w", "e", "r", "t", "y", "u", "i", "o", "p", "[{", "]}", "\|"}, _
            New String() {"Caps:1.75:CAPS", "a", "s", "d", "f", "g", "h", "j", "k", "l", ";:", "'""", "Enter:2.25:{ENTER}"}, _
            New String() {"Shift:2.25:SHIFT", "z", "x", "c", "v", "b", "n", "m", ",<", ".>", "/?", "Shift:2.75:SHIFT"}, _
            New String() {":4:", "Space:7: ", "←:2:{LEFT}", "→:2:{RIGHT}"}}

        Private ReadOnly keys As New List(Of Key)
        Private _keyboardType As BoW = BoW.Standard
        Private bShift As Boolean
        Private bCaps As Boolean
        Private pressedKey As Key

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.Selectable, False)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or _
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            TabStop = False
            For Each row As String() In Rows
                For Each part As String In row
                    Dim k As New Key()
                    If part.Length > 2 Then
                        Dim bits() As String = part.Split(":"c)
                        k.Caption = bits(0) : k.Units = CSng(Val(bits(1))) : k.Send = bits(2)
                    Else
                        k.Caption = part : k.Units = 1
                    End If
                    keys.Add(k)
                Next
                keys.Add(Nothing)   ' end of row
            Next
        End Sub

        Public Property KeyboardType() As BoW
            Get
                Return _keyboardType
            End Get
            Set(ByVal value As BoW)
                _keyboardType = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim w As Single = CSng(ClientSize.Width) / 15
            Dim h As Single = CSng(ClientSize.Height) / Rows.Length
            Dim x As Single = 0, y As Single = 0
            For Each k As Key In keys
                If k Is Nothing Then
                    x = 0 : y += h
                Else
                    k.Bounds = New RectangleF(x + 2, y + 2, k.Units * w - 4, h - 4)
                    x += k.Units * w
                End If
            Next
            Invalidate()
        End Sub

        ' The text shown on a key in the current Shift and Caps state.
        Private Function Shown(ByVal k As Key) As String
            If k.Send IsNot Nothing Then Return k.Caption
            If Char.IsLetter(k.Caption(0)) Then
                Return If(bShift Xor bCaps, k.Caption.ToUpper(), k.Caption)
            End If
            Return If(bShift AndAlso k.Caption.Length > 1, k.Caption.Substring(1, 1), k.Caption.Substring(0, 1))
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each k As Key In keys
                If k IsNot Nothing AndAlso k.Caption <> "" AndAlso k.Bounds.Contains(e.X, e.Y) Then
                    pressedKey = k
                    Invalidate()
                    Press(k)
                    Exit For
                End If
            Next
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            pressedKey = Nothing
            Invalidate()
        End Sub

        Private Sub Press(ByVal k As Key)
            Dim sKey As String
            If k.Send = "SHIFT" Then
                bShift = Not bShift
                Return
            ElseIf k.Send = "CAPS" Then
                bCaps = Not bCaps
                Return
            ElseIf k.Send IsNot Nothing Then
                sKey = k.Send
            Else
                sKey = Shown(k)
                ' SendKeys reads these characters as commands unless they are in braces.
                If "+^%~(){}[]".IndexOf(sKey) >= 0 Then sKey = "{" & sKey & "}"
            End If
            bShift = False
            RaiseEvent UserKeyPressed(Me, New KeyboardEventArgs(sKey))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim face As Color = If(_keyboardType = BoW.White, Color.White, SystemColors.Control)
            Using sf As New StringFormat()
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Center
                For Each k As Key In keys
                    If k Is Nothing OrElse k.Caption = "" Then Continue For
                    Dim lit As Boolean = k Is pressedKey OrElse (k.Send = "SHIFT" AndAlso bShift) OrElse (k.Send = "CAPS" AndAlso bCaps)
                    Using b As New SolidBrush(If(lit, SystemColors.Highlight, face))
                        g.FillRectangle(b, k.Bounds)
                    End Using
                    g.DrawRectangle(SystemPens.ControlDarkDark, k.Bounds.X, k.Bounds.Y, k.Bounds.Width, k.Bounds.Height)
                    Using b As New SolidBrush(If(lit, SystemColors.HighlightText, ForeColor))
                        g.DrawString(Shown(k), Font, b, k.Bounds, sf)
                    End Using
                Next
            End Using
        End Sub

    End Class

End Namespace
