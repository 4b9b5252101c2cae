' Prints receipt-style text through the .NET printing pipeline, laying out marked-up lines word by
' word with wrapping and page breaks. Text comes from a constructor, the Text property or a
' receipt message file, and is split on carriage returns into MySplitLine. OnPrintPage hands each
' page to PrintWord, which asks checkBold to turn a line's <B>, </B> and <ST=n> tags into
' per-character style and tab data, then measures and draws each word. When a page fills,
' PrintWord stores the line and character to resume from in varStart and varChar, and OnPrintPage
' keeps requesting pages until both are back to zero. PrintHeader separately draws a logo and
' store details and leaves the next free y in ymin.
Imports System
Imports System.Data.OleDb
Imports System.Collections
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic
Public Class TextPrint
    Inherits System.Drawing.Printing.PrintDocument
    Private imageDir As String
    Private headerFont As Font
    ''' <summary>
    ''' Body font: PrintWord measures and draws all text with this font's name, size and unit, and
    ''' varies only the style per character.
    ''' </summary>
    Private FooterFont As Font
    Private HeaderFontName As String
    Private HeaderFontSize As Integer
    Private FooterFontName As String
    Private FooterFontSize As Integer
    Private strText As String
    ''' <summary>
    ''' Current vertical drawing position in page units, advanced by PrintHeader and PrintWord and
    ''' exposed through Y.
    ''' </summary>
    Private ymin As Integer
    ''' <summary>
    ''' Lines split on carriage return only, so text with CRLF endings leaves a line feed at the
    ''' start of each following line; PrintWord treats a piece that is exactly a line feed as a
    ''' blank line.
    ''' </summary>
    Private MySplitLine As String()
    ''' <summary>
    ''' Resume point for the next page: varStart is the line index and varChar the character column
    ''' within it; both return to zero once PrintWord reaches the end, which ends the job.
    ''' </summary>
    Private varStart As Integer = 0
    Private varChar As Integer = 0
    Private oOrder As cOrderHeader
    Private oDetail As ArrayList
    Private m_PrintControl As Object = New System.Drawing.Printing.StandardPrintController()
    Private sTableName As String
    ''' <summary>
    ''' Used as the PrintWord loop variable, so it keeps the last line index after a call.
    ''' </summary>
    Private lineIndex As Integer

    ''' <summary>
    ''' Sets the text and target printer directly; FooterFont is left unset here and is created in
    ''' OnBeginPrint before printing starts.
    ''' </summary>
    Public Sub New(ByVal Text As String, ByVal pName As String)
        MyBase.New()
        varStart = 0
        strText = Text
        PrinterSettings.PrinterName = pName
        MySplitLine = strText.Split(Chr(13))
        HeaderFontSize = 12
        HeaderFontName = "Times New Roman"
        headerFont = New Font(HeaderFontName, HeaderFontSize, FontStyle.Regular, GraphicsUnit.Point)
    End Sub

    ''' <summary>
    ''' Runs the parameterless constructor first so fonts and the receipt file text are set up, then
    ''' stores the order, its detail list and the table name.
    ''' </summary>
    Public Sub New(ByVal pOrder As cOrderHeader, ByVal pDetail As ArrayList, ByVal pTableName As String)
        Me.New()
        oOrder = pOrder
        oDetail = pDetail
        sTableName = pTableName
    End Sub

#Region " New TextPrint "
    Public Sub New()
        MyBase.New()
        varStart = 0
        Dim ReceiptContent As String
        Dim UseReceiptFile As String
        ' MySplitLine is filled from the returned string only when ReceiptContent is empty after
        ' the call; otherwise it stays Nothing and PrintWord prints nothing until Text is
        ' assigned.
        UseReceiptFile = GetFileContents(Application.StartupPath & "\ReceiptMsg.text", ReceiptContent)
        If ReceiptContent = "" Then
            MySplitLine = UseReceiptFile.Split(Chr(13))
        End If
        HeaderFontSize = 12
        HeaderFontName = "Times New Roman"
        FooterFontSize = 12
        FooterFontName = "Times New Roman"

        headerFont = New Font(HeaderFontName, HeaderFontSize, FontStyle.Regular, GraphicsUnit.Point)
        FooterFont = New Font(FooterFontName, FooterFontSize, FontStyle.Regular, GraphicsUnit.Point)

    End Sub
#End Region
#Region "Text"
    Public Property Text() As String
        Get
            Return strText
        End Get
        Set(ByVal value As String)
            strText = value
            ' Resplits on every assignment so the next print uses the new lines; varStart and
            ' varChar are not reset here.
            MySplitLine = strText.Split(Chr(13))
        End Set
    End Property
#End Region
#Region "pY"
    Public Property Y() As Integer
        Get
            Return ymin
        End Get
        Set(ByVal value As Integer)
            ymin = value
        End Set
    End Property
#End Region

    Protected Overrides Sub OnBeginPrint(ByVal ev As System.Drawing.Printing.PrintEventArgs)
        MyBase.OnBeginPrint(ev)
        ' Guarantees a body font for instances made by the text-and-printer constructor, which
        ' never sets one.
        If FooterFont Is Nothing Then
            FooterFont = New Font("Times New Roman", 12, FontStyle.Regular, GraphicsUnit.Point)
        End If
    End Sub
#Region "Font"
    ''' <summary>
    ''' Gets or sets the body font that PrintWord uses, held in FooterFont.
    ''' </summary>
    Public Property Font() As Font
        Get
            Return FooterFont
        End Get
        Set(ByVal value As Font)
            FooterFont = value
        End Set
    End Property
#End Region


    Protected Overrides Sub OnPrintPage(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        MyBase.OnPrintPage(e)
        ' The body starts at y 0 on every page, and goes on to the next page while text remains.
        PrintWord(e, 0)
        e.HasMorePages = varStart > 0 Or varChar > 0
    End Sub
    ''' <summary>
    ''' Draws an optional logo and the store's name, address and phone lines centred on a point 120
    ''' units in from the left clip edge, moving down one bold-header line height per row, and
    ''' stores the final y in ymin so body text can start below it.
    ''' </summary>
    Public Sub PrintHeader(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim LineHeight As Single
        Dim font As System.Drawing.Font = New System.Drawing.Font(HeaderFontName, HeaderFontSize, System.Drawing.FontStyle.Bold)
        LineHeight = font.GetHeight(e.Graphics)
        Dim ddim As Integer = 5 'initial y start point
        'declaring the alignment stringformat
        Dim stringFormat As System.Drawing.StringFormat = New System.Drawing.StringFormat()
        stringFormat.Alignment = StringAlignment.Center
        Dim logo As String
        If imageDir <> "" Then

            ' A logo that fails to load is skipped silently and the text starts at y 5.
            Try
                logo = imageDir
                Dim img As Image = System.Drawing.Bitmap.FromFile(logo)
                ' Converts pixels to hundredths of an inch, the default page unit: a
                ' 300-pixel-high image at 150 dpi gives 200, that is two inches.
                Dim imgSize As SizeF = New SizeF(100 * img.Width / img.HorizontalResolution, 100 * img.Height / img.VerticalResolution)

                ' Centres the logo horizontally in the visible area, shifted 10 units left, at the
                ' top of the page.
                e.Graphics.DrawImage(img, ((e.Graphics.VisibleClipBounds.Width - imgSize.Width) / 2) - 10, 0)
                ' The next line moves down by the logo's height in hundredths of an inch.
                ddim += CInt(imgSize.Height)
                img.Dispose()
            Catch
            End Try
        End If
        '''================================================== start ================================================'
        Dim xLeft As Single
        xLeft = e.Graphics.VisibleClipBounds.Left + 120
        font = New Font("Arial", 12, FontStyle.Bold)
        ' A comma splits the company name across two lines and only the first two parts are drawn;
        ' the subtitle is shown only when the name has no comma.
        Dim Str() As String = sgCompanyName.Split(",")

        'Store Name
        If Str.Length() = 1 Then
            e.Graphics.DrawString(sgCompanyName, font, System.Drawing.Brushes.Black, xLeft, ddim, stringFormat)
            If Not gsSubTitle Is Nothing Then
                ' ddim is an Integer, so each added line height is rounded to whole units.
                ddim = ddim + LineHeight
                e.Graphics.DrawString(gsSubTitle, font, System.Drawing.Brushes.Black, xLeft, ddim, stringFormat)
            End If
        Else
            e.Graphics.DrawString(Str(0), font, System.Drawing.Brushes.Black, xLeft, ddim, stringFormat)
            ddim = ddim + LineHeight
            e.Graphics.DrawString(Str(1), font, System.Drawing.Brushes.Black, xLeft, ddim, stringFormat)
        End If

        font = New Font("Arial", 12, FontStyle.Regular)
        'address
        ddim += LineHeight
        e.Graphics.DrawString(sgAddress, headerFont, System.Drawing.Brushes.Black, xLeft, ddim, stringFormat)
        'city, state, zipcode
        ddim += LineHeight
        e.Graphics.DrawString(sgCity & "," & sgState & " " & sgZip, headerFont, System.Drawing.Brushes.Black, xLeft, ddim, stringFormat)
        'tel
        If Not sgTel Is Nothing Then

            ' One to three comma-separated phone entries each get their own line; four or more
            ' entries draw no phone line at all.
            Dim tel() As String = sgTel.Split(",")

            If tel.Length() = 1 Then
                ddim = ddim + LineHeight
                e.Graphics.DrawString(sgTel, headerFont, System.Drawing.Brushes.Black, xLeft, ddim, stringFormat)
            End If
            If tel.Length() = 2 Then
                ddim += LineHeight
                e.Graphics.DrawString(tel(0), headerFont, System.Drawing.Brushes.Black, xLeft, ddim, stringFormat)
                ddim += LineHeight
                e.Graphics.DrawString(tel(1), headerFont, System.Drawing.Brushes.Black, xLeft, ddim, stringFormat)
            End If
            If tel.Length() = 3 Then
                ddim = ddim + LineHeight
                e.Graphics.DrawString(tel(0), headerFont, System.Drawing.Brushes.Black, xLeft, ddim, stringFormat)
                ddim = ddim + LineHeight
                e.Graphics.DrawString(tel(1), headerFont, System.Drawing.Brushes.Black, xLeft, ddim, stringFormat)
                ddim = ddim + LineHeight
                e.Graphics.DrawString(tel(2), headerFont, System.Drawing.Brushes.Black, xLeft, ddim, stringFormat)
            End If

        End If

        '''================================================== end ==================================================='
        'inform the ymin for start position of next line
        ymin = ddim
    End Sub
    ''' <summary>
    ''' Lays out lines from MySplitLine starting at varStart, and at column varChar within it, from
    ''' y downward until the bottom margin is reached. Characters are queued with their measured
    ''' rectangles and a whole word is drawn once a space or the line's last character arrives, so a
    ''' word that would overflow the right edge moves whole to the next row.
    ''' </summary>
    Public Sub PrintWord(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal y As Integer)
        If MySplitLine Is Nothing Then
            Return
        End If
        ymin = y
        Dim varFont As Font = FooterFont
        Dim LineCount, varLeft As Integer
        Dim CharsUsed, LinesFilled As Integer
        Dim rectQueue() As System.Drawing.RectangleF
        Dim rect As System.Drawing.RectangleF
        Dim stringFormat As System.Drawing.StringFormat
        stringFormat = New StringFormat()
        stringFormat.Alignment = StringAlignment.Near
        stringFormat.Trimming = StringTrimming.Word
        stringFormat.FormatFlags = StringFormatFlags.NoClip
        Dim sizef, drawSize As System.Drawing.SizeF
        Dim LineColArray(,) As String 'Array written to print queue
        sizef = e.Graphics.MeasureString("W", FooterFont)
        ' The padding MeasureString adds to a width: two "W" measured apart less "WW" measured together.
        Dim sngPadding As Single = 2 * sizef.Width - e.Graphics.MeasureString("WW", FooterFont).Width
        ' Starting at varStart continues a line left over from the previous page.
        For lineIndex = varStart To MySplitLine.GetUpperBound(0) ' Execute the following block of code for each line in SplitLine
            varLeft = e.PageBounds.Left
            ' rectQueue holds one rectangle per character of the word being built; its upper bound
            ' minus one is the slot for the current character, so a fresh queue of bound 1 takes
            ' its first rectangle at index 0.
            ReDim rectQueue(1)
            ' LineCount counts words already placed on the current row; zero means a pending word
            ' is alone on the row.
            LineCount = 0
            'Get the text of one line minus the formatting tags
            If MySplitLine(lineIndex) = VB.vbLf Then
                ReDim LineColArray(3, 1)
                LineColArray(0, 0) = ""
                LineColArray(1, 0) = 0
                LineColArray(2, 0) = -1
                ymin += varFont.Height
            Else
                ' checkBold returns column 0 as an empty placeholder, columns 1 to n as the
                ' visible characters and one trailing empty column, so the loop below stops one
                ' short of the upper bound.
                LineColArray = checkBold(Trim(MySplitLine(lineIndex).ToString()), FooterFont)
            End If
            ' Starts at varChar only for the line being resumed, because varChar is cleared after
            ' each line.
            For _charsUsed As Integer = varChar To LineColArray.GetUpperBound(1) - 1 'Loop through the characters of the line, printing one char at a time
                ' The placeholder becomes Chr(0) so Chars(0) below has a character to read.
                If LineColArray(0, _charsUsed).Length = 0 Then LineColArray(0, _charsUsed) = Chr(0)
                'Set the font for the *current* char we are going to print
                varFont = New System.Drawing.Font(FooterFont.Name, _
                    FooterFont.Size, CType(LineColArray(1, _charsUsed), System.Drawing.FontStyle), _
                    FooterFont.Unit)

                'If the <ST=#> tag exists, set the Start Tab point 
                If CInt(LineColArray(2, _charsUsed)) > -1 Then varLeft = LineColArray(2, _charsUsed)

                'Each char that is greater than 0xFF (ie, simplified Chinese chars) is more than one byte and the methods used to split the string will not be accurate.
                'ie, Len(Chr(255)) = 1, Len(Chr(256)) = 2
                'If you are printing differnt CultureInfos existing in the same document and alignment is important on the page, this needs to be better handled.
                rect = New System.Drawing.RectangleF(varLeft, ymin, e.PageBounds.Right - 64 - varLeft, varFont.Height)

                If rect.Height < 1 Then rect.Height = 1
                drawSize = e.Graphics.MeasureString(LineColArray(0, _charsUsed).ToString, varFont, New SizeF(rect.Width, rect.Height), stringFormat, CharsUsed, LinesFilled)
                ' The character fits when MeasureString places at least one character in the rest
                ' of the row and the left edge is more than 69 units from the right page edge (64
                ' reserved plus 5).
                If CharsUsed > 0 And varLeft < e.PageBounds.Right - 64 - 5 Then
                    rectQueue(rectQueue.GetUpperBound(0) - 1) = rect

                    ' A space or the line's last character closes the word: every queued character
                    ' is drawn in its own rectangle, skipping column 0, then a 4-unit gap is added
                    ' and the queue emptied.
                    If Asc(LineColArray(0, _charsUsed).Chars(0)) = 32 Or _charsUsed = LineColArray.GetUpperBound(1) - 1 Then
                        For _varChar As Integer = _charsUsed - (rectQueue.GetUpperBound(0) - 1) To _charsUsed
                            varFont = New System.Drawing.Font(FooterFont.Name, _
                                        FooterFont.Size, CType(LineColArray(1, _varChar), System.Drawing.FontStyle), _
                                        FooterFont.Unit)
                            If _varChar > 0 Then
                                e.Graphics.DrawString(LineColArray(0, _varChar), varFont, System.Drawing.Brushes.Black, _
                                rectQueue(_varChar - _charsUsed + (rectQueue.GetUpperBound(0) - 1)), stringFormat)
                            End If
                        Next
                        varLeft += 4
                        ReDim rectQueue(0)
                        LineCount += 1
                    End If
                    ' Advance by the measured width less the padding MeasureString adds to it.
                    varLeft += CInt(drawSize.Width) - sngPadding
                    ' Grows the queue so the next character's slot is its new upper bound minus
                    ' one; after a flushed word the bound goes from 0 back to 1.
                    ReDim Preserve rectQueue(rectQueue.GetUpperBound(0) + 1)
                ElseIf Asc(LineColArray(0, _charsUsed).Chars(0)) >= 30 Then
                    ' A word that fills the row by itself is drawn as far as it got, since moving
                    ' it down would not help.
                    If LineCount = 0 Then
                        rectQueue(rectQueue.GetUpperBound(0) - 1) = rect
                        For _varChar As Integer = _charsUsed - (rectQueue.GetUpperBound(0) - 1) To _charsUsed
                            e.Graphics.DrawString(LineColArray(0, _varChar), varFont, System.Drawing.Brushes.Black, _
                                rectQueue(_varChar - _charsUsed + (rectQueue.GetUpperBound(0) - 1)), stringFormat)
                        Next
                        ReDim rectQueue(0)

                    End If
                    LineCount = 0
                    ' Rewinds the loop to the first character of the pending word: with three
                    ' characters queued the bound is 4, so from column 10 this goes to 6 and Next
                    ' resumes at 7. After a lone word was drawn the bound is 0 and nothing is
                    ' rewound.
                    _charsUsed -= rectQueue.GetUpperBound(0)
                    ReDim rectQueue(1)
                    varLeft = e.PageBounds.Left
                    ymin += varFont.Height
                    ' Stops printing when less than one font height remains above the bottom
                    ' margin; OnPrintPage resumes at this line and character on the next page.
                    If e.MarginBounds.Bottom - ymin < varFont.Height Then
                        varStart = lineIndex
                        ' _charsUsed + 1 is the first character of the pending word, because the
                        ' loop's own increment has not run yet.
                        varChar = _charsUsed + 1
                        Return
                    End If
                End If
            Next
            varChar = 0
            ' Moves down one row after each line, even when the line ended part way across.
            ymin += varFont.Height
            ' A page break between lines is checked only when another line follows; after the last
            ' line the method falls through and clears varStart.
            If lineIndex < MySplitLine.GetUpperBound(0) AndAlso e.MarginBounds.Bottom - ymin < varFont.Height Then
                varStart = lineIndex + 1
                Return
            End If
        Next
        ' Every line was printed, so OnPrintPage reports no more pages; varChar is already zero
        ' here.
        varStart = 0
    End Sub

    ''' <summary>
    ''' Turns one tagged line into a 4-row string table: row 0 holds each visible character, row 1
    ''' its FontStyle as a number, row 2 the tab x from a preceding &lt;ST=n&gt; tag or -1, and row
    ''' 3 stays unused. &lt;B&gt; and &lt;/B&gt; switch the style for all following characters,
    ''' while a tab applies only to the single next character.
    ''' </summary>
    Private Function checkBold(ByVal varString As String, ByVal startFont As Font) As String(,)

#Region "Vars"
        Dim fontStyle As System.Drawing.FontStyle = FontStyle.Regular
        Dim sStyleArray(,) As String = New String(3, 1) {}
        Dim currentIndex As Integer
        Dim startTab As Integer = -1
        sStyleArray(0, 0) = ""
        sStyleArray(1, 0) = fontStyle
        sStyleArray(2, 0) = startTab
        currentIndex = 0
#End Region

        For currentIndex = 1 To varString.Length
            If Mid(varString, currentIndex, 3) = "<B>" Then
                fontStyle = FontStyle.Bold
                ' Together with the loop's own increment this skips the three characters of <B>.
                currentIndex += 2
            ElseIf Mid(varString, currentIndex, 4) = "</B>" Then
                fontStyle = FontStyle.Regular
                currentIndex += 3
            ElseIf Mid(varString, currentIndex, 4) = "<ST=" Then
                ' Reads the digits between <ST= and the next >; for <ST=150> at position 1 this
                ' gives 150 and moves to position 8, the >, which Next then skips.
                startTab = CInt(Mid(varString, currentIndex + 4, InStr(currentIndex + 4, varString, ">") - (currentIndex + 4)))
                currentIndex += 4 + CType(startTab.ToString.Length, Integer)
            Else
                ' Each visible character adds a column and is written at the new upper bound minus
                ' one, which leaves column 0 as the placeholder and the last column empty: "Hi"
                ' gives columns "", H, i and an empty one.
                ReDim Preserve sStyleArray(3, sStyleArray.GetUpperBound(1) + 1)
                sStyleArray(0, sStyleArray.GetUpperBound(1) - 1) = Mid(varString, currentIndex, 1)
                sStyleArray(1, sStyleArray.GetUpperBound(1) - 1) = CType(fontStyle, String)
                sStyleArray(2, sStyleArray.GetUpperBound(1) - 1) = CType(startTab, String)
                ' Resets so the tab applies only to this character.
                startTab = -1
            End If
        Next

        Return sStyleArray
    End Function
End Class
