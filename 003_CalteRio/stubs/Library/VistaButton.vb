' Stand-in for the third-party VistaButtonTest.VistaButton control, which is not here.
' Written from 003's callers: a clickable button that paints its ButtonText and Image on a
' face shaded from ButtonColor to BaseColor, lit with GlowColor while the mouse is over it.
' Text is not painted; the callers put the caption in ButtonText.
Imports System.Drawing.Drawing2D

Namespace VistaButtonTest

    Public Class VistaButton
        Inherits Button

        ''' <summary>
        ''' Only three values change painting in OnPaint. Transparent skips the gradient face, Flat
        ''' hides the border unless the mouse is over the button, and NoImage hides Image. Every
        ''' other value paints face, border and image.
        ''' </summary>
        Public Enum Style
            Flat
            TextUnderIcon
            Style1
            Office
            NoImage
            LargeIcon
            Transparent
            Icon
            HorizontalImage
            Custom
        End Enum

        Private _buttonText As String = ""
        Private _buttonStyle As Style = Style.Flat
        ''' <summary>
        ''' An empty size here means OnPaint draws Image at its own size rather than scaling it.
        ''' </summary>
        Private _imageSize As New Size(24, 24)
        Private _baseColor As Color = Color.Black
        Private _buttonColor As Color = Color.White
        ''' <summary>
        ''' Only the RGB part matters, because OnPaint replaces the alpha with 90 on hover or 140
        ''' while pressed.
        ''' </summary>
        Private _glowColor As Color = Color.FromArgb(141, 189, 255)
        ''' <summary>
        ''' Set by the mouse overrides and read only by OnPaint, which each override triggers
        ''' through Invalidate.
        ''' </summary>
        Private bHover As Boolean
        Private bPressed As Boolean

        Public Sub New()
            MyBase.New()
            ' UserPaint makes OnPaint draw the whole control in place of Button's own look. Double
            ' buffering keeps repaints on hover from flickering, and ResizeRedraw repaints the
            ' face when the size changes.
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or _
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor Or _
                     ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property ButtonText() As String
            Get
                Return _buttonText
            End Get
            Set(ByVal value As String)
                ' A Nothing caption is stored as empty, so OnPaint draws no text. Each setter
                ' invalidates, so a change shows at the next paint.
                _buttonText = If(value, "")
                Invalidate()
            End Set
        End Property

        Public Property ButtonStyle() As Style
            Get
                Return _buttonStyle
            End Get
            Set(ByVal value As Style)
                _buttonStyle = value
                Invalidate()
            End Set
        End Property

        Public Property ImageSize() As Size
            Get
                Return _imageSize
            End Get
            Set(ByVal value As Size)
                _imageSize = value
                Invalidate()
            End Set
        End Property

        Public Property BaseColor() As Color
            Get
                Return _baseColor
            End Get
            Set(ByVal value As Color)
                _baseColor = value
                Invalidate()
            End Set
        End Property

        Public Property ButtonColor() As Color
            Get
                Return _buttonColor
            End Get
            Set(ByVal value As Color)
                _buttonColor = value
                Invalidate()
            End Set
        End Property

        Public Property GlowColor() As Color
            Get
                Return _glowColor
            End Get
            Set(ByVal value As Color)
                _glowColor = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
            bHover = True
            Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            bHover = False
            ' Clearing pressed here means dragging out with the button held drops the darker glow.
            ' It stays off on re-entry until the next left press.
            bPressed = False
            Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            ' Other mouse buttons still repaint but never show the pressed state.
            If e.Button = MouseButtons.Left Then bPressed = True
            Invalidate()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            bPressed = False
            Invalidate()
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' One pixel smaller than the control, so the border's right and bottom lines fall
            ' inside the client area instead of being clipped.
            Dim rc As New Rectangle(0, 0, Width - 1, Height - 1)
            If rc.Width > 0 AndAlso rc.Height > 0 Then
                ' The radius is a quarter of the shorter side, capped at 8. A 100x30 button gives
                ' rc 99x29 and radius 29\4 = 7. A 100x60 one gives 14, capped to 8, and a 3x3 one
                ' gives 0, so a plain rectangle is drawn.
                Using path As GraphicsPath = RoundRect(rc, Math.Min(8, Math.Min(rc.Width, rc.Height) \ 4))
                    If _buttonStyle <> Style.Transparent Then
                        ' The face shades from ButtonColor at the top to BaseColor at the bottom.
                        Using face As New LinearGradientBrush(rc, _buttonColor, _baseColor, LinearGradientMode.Vertical)
                            g.FillPath(face, path)
                        End Using
                    End If
                    If bHover AndAlso Enabled Then
                        Using glow As New SolidBrush(Color.FromArgb(If(bPressed, 140, 90), _glowColor))
                            g.FillPath(glow, path)
                        End Using
                    End If
                    ' The pressed state darkens the outline.
                    If _buttonStyle <> Style.Flat OrElse bHover Then
                        Using pen As New Pen(If(bPressed, SystemColors.ControlDarkDark, SystemColors.ControlDark))
                            g.DrawPath(pen, path)
                        End Using
                    End If
                End Using
            End If

            ' Image and caption both sit in the client area inset 4 pixels on every side.
            Dim rcText As Rectangle = Rectangle.Inflate(ClientRectangle, -4, -4)
            If Image IsNot Nothing AndAlso _buttonStyle <> Style.NoImage Then
                Dim sz As Size = If(_imageSize.IsEmpty, Image.Size, _imageSize)
                Dim rcImage As New Rectangle(Align(rcText, sz, ImageAlign), sz)
                If Enabled Then
                    g.DrawImage(Image, rcImage)
                Else
                    ' A disabled button draws a greyed copy of the image, scaled to sz first so it
                    ' matches the enabled size.
                    Using bmp As New Bitmap(Image, sz)
                        ControlPaint.DrawImageDisabled(g, bmp, rcImage.X, rcImage.Y, Color.Transparent)
                    End Using
                End If
            End If

            If _buttonText <> "" Then
                Using sf As New StringFormat()
                    ' Part maps the button's TextAlign onto the string format, horizontally here
                    ' and vertically on the next line.
                    sf.Alignment = Part(TextAlign, LeftSide, RightSide)
                    sf.LineAlignment = Part(TextAlign, TopSide, BottomSide)
                    Using b As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                        g.DrawString(_buttonText, Font, b, rcText, sf)
                    End Using
                End Using
            End If
        End Sub

        ''' <summary>
        ''' ContentAlignment values are separate bits, so each constant is a set that Part can test
        ''' with And.
        ''' </summary>
        Private Const LeftSide As ContentAlignment = ContentAlignment.TopLeft Or ContentAlignment.MiddleLeft Or ContentAlignment.BottomLeft
        Private Const RightSide As ContentAlignment = ContentAlignment.TopRight Or ContentAlignment.MiddleRight Or ContentAlignment.BottomRight
        Private Const TopSide As ContentAlignment = ContentAlignment.TopLeft Or ContentAlignment.TopCenter Or ContentAlignment.TopRight
        Private Const BottomSide As ContentAlignment = ContentAlignment.BottomLeft Or ContentAlignment.BottomCenter Or ContentAlignment.BottomRight

        ' Near, Center or Far for an alignment, given the values that mean near and far.
        Private Shared Function Part(ByVal a As ContentAlignment, ByVal nearSet As ContentAlignment, ByVal farSet As ContentAlignment) As StringAlignment
            ' For example, MiddleRight shares no bit with LeftSide but one with RightSide, so it
            ' gives Far. TopCenter gives Center horizontally and Near vertically.
            If (a And nearSet) <> 0 Then Return StringAlignment.Near
            If (a And farSet) <> 0 Then Return StringAlignment.Far
            Return StringAlignment.Center
        End Function

        Private Shared Function Align(ByVal rc As Rectangle, ByVal sz As Size, ByVal a As ContentAlignment) As Point
            ' The image starts centred and moves to an edge only for a near or far alignment. With
            ' rc.X = 4, width 92 and a 24-wide image, the centred x is 4 + 68\2 = 38.
            Dim x As Integer = rc.X + (rc.Width - sz.Width) \ 2
            Dim y As Integer = rc.Y + (rc.Height - sz.Height) \ 2
            Select Case Part(a, LeftSide, RightSide)
                Case StringAlignment.Near : x = rc.X
                Case StringAlignment.Far : x = rc.Right - sz.Width
            End Select
            Select Case Part(a, TopSide, BottomSide)
                Case StringAlignment.Near : y = rc.Y
                Case StringAlignment.Far : y = rc.Bottom - sz.Height
            End Select
            Return New Point(x, y)
        End Function

        ''' <summary>
        ''' Arcs of diameter 2r go clockwise from the top-left corner, and CloseFigure adds the
        ''' straight edges between them. A radius below 1 yields a plain rectangle. The caller
        ''' disposes the path.
        ''' </summary>
        Private Shared Function RoundRect(ByVal rc As Rectangle, ByVal r As Integer) As GraphicsPath
            Dim path As New GraphicsPath()
            If r < 1 Then
                path.AddRectangle(rc)
                Return path
            End If
            Dim d As Integer = r * 2
            path.AddArc(rc.X, rc.Y, d, d, 180, 90)
            path.AddArc(rc.Right - d, rc.Y, d, d, 270, 90)
            path.AddArc(rc.Right - d, rc.Bottom - d, d, d, 0, 90)
            path.AddArc(rc.X, rc.Bottom - d, d, d, 90, 90)
            path.CloseFigure()
            Return path
        End Function

    End Class

End Namespace
