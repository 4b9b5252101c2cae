' Part of the stand-in for the Jet OLE DB provider, which is not here (see OleDb.vb): the database
' file, and the Jet SQL that CalteRio writes turned into SQLite's. Only the forms the program uses
' and SQLite lacks are turned: TOP n, #date# literals, + between texts, UPDATE ... FROM with the
' target table listed again and SET Table.Column, a number run into the next word (5and), and
' @name markers, which bind by position like ?. CDate and Format are SQLite functions registered
' here. The program keeps dates as the text it writes ("5/1/2024", "9:15 AM",
' "05/01/2024 9:15 AM "); Jet compares text without case and date values as dates, and so does the
' NOCASE collation here: two texts that both read as US dates or times ("9:0 AM" too) compare as
' those, any other texts without case and trailing spaces, as Jet's = does (LIKE still sees them).
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql
        Private Shared ReadOnly US As New CultureInfo("en-US")
        Private Shared ReadOnly reToken As New Regex("'(?:[^']|'')*'|\[[^\]]*\]|#[^#']*#|@\w+|[A-Za-z_][\w$]*(?:\.[A-Za-z_][\w$]*)*|\d+(?:\.\d+)?(?:[eE][-+]?\d+)?|\s+|.", RegexOptions.Singleline)
        Private Shared ReadOnly reUSDate As New Regex("^\s*(\d{1,2}/\d{1,2}/\d{4}(\s+\d{1,2}:\d{1,2}(:\d{2})?(\s*[AaPp][Mm])?)?|\d{1,2}:\d{1,2}(:\d{2})?(\s*[AaPp][Mm])?)\s*$")

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetText))
            SqliteFunction.RegisterFunction(GetType(JetCDate))
            SqliteFunction.RegisterFunction(GetType(JetFormat))
        End Sub

        ''' <summary>The file named by Data Source= in a Jet connection string.</summary>
        Friend Shared Function DataSource(ByVal connectionString As String) As String
            For Each sPart As String In connectionString.Split(";"c)
                Dim iEq As Integer = sPart.IndexOf("="c)
                If iEq > 0 AndAlso String.Equals(sPart.Substring(0, iEq).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Return sPart.Substring(iEq + 1).Trim().Replace("\"c, Path.DirectorySeparatorChar)
                End If
            Next
            Return ""
        End Function

        ''' <summary>
        ''' A connection to the file; a missing file is first made from the schema of the same name
        ''' (.sql) beside it or in the Database folder under the program's folder.
        ''' </summary>
        Friend Shared Function Connect(ByVal sFile As String) As SqliteConnection
            ' WAL lets a reader stay open on one connection while another one writes.
            Dim sConnect As String = New SqliteConnectionStringBuilder With {.DataSource = sFile}.ToString() & ";Journal Mode=WAL"
            If File.Exists(sFile) Then Return New SqliteConnection(sConnect)

            Dim sSchema As String = Path.ChangeExtension(sFile, ".sql")
            If Not File.Exists(sSchema) Then sSchema = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", Path.GetFileName(sSchema))
            If Not File.Exists(sSchema) Then Throw New FileNotFoundException("Could not find file '" & sFile & "'.", sFile)
            Try
                Using oCon As New SqliteConnection(sConnect), oCmd As SqliteCommand = oCon.CreateCommand()
                    oCon.Open()
                    oCmd.CommandText = File.ReadAllText(sSchema)
                    oCmd.ExecuteNonQuery()
                End Using
            Catch
                File.Delete(sFile)
                Throw
            End Try
            Return New SqliteConnection(sConnect)
        End Function

        ''' <summary>A parameter value as SQLite takes it: a date as the US text the program writes.</summary>
        Friend Shared Function ToSqlite(ByVal value As Object) As Object
            If value Is Nothing Then Return DBNull.Value
            If TypeOf value Is DateTime Then Return USText(CDate(value))
            Return value
        End Function

        ''' <summary>A date as VB's CStr writes it on a US machine: "5/1/2024" or "5/1/2024 9:15:00 AM".</summary>
        Friend Shared Function USText(ByVal d As DateTime) As String
            If d.TimeOfDay = TimeSpan.Zero Then Return d.ToString("M/d/yyyy", US)
            Return d.ToString("M/d/yyyy h:mm:ss tt", US)
        End Function

        ''' <summary>The text read as a US date or time ("5/1/2024 9:15 AM", "9:00:00 AM"), if it is one.</summary>
        Friend Shared Function AsDate(ByVal s As String, ByRef d As DateTime) As Boolean
            Return s IsNot Nothing AndAlso reUSDate.IsMatch(s) AndAlso
                DateTime.TryParse(s, US, DateTimeStyles.AllowWhiteSpaces Or DateTimeStyles.NoCurrentDateDefault, d)
        End Function

        ''' <summary>
        ''' The statement in SQLite's form; iMarkers gets the number of ? and @name markers.
        ''' </summary>
        Friend Shared Function Translate(ByVal sql As String, ByRef iMarkers As Integer) As String
            Dim aTok As New List(Of String)
            For Each m As Match In reToken.Matches(sql)
                aTok.Add(m.Value)
            Next
            iMarkers = 0
            For n As Integer = 0 To aTok.Count - 1
                Dim t As String = aTok(n)
                If t = "?" OrElse t.StartsWith("@") Then
                    aTok(n) = "?"
                    iMarkers += 1
                ElseIf t.Length > 1 AndAlso t.StartsWith("#") Then
                    ' #5/1/2024 9:00:00 AM# is a date: text that compares as one.
                    aTok(n) = "('" & t.Substring(1, t.Length - 2) & "' COLLATE NOCASE)"
                ElseIf Char.IsDigit(t(0)) AndAlso n + 1 < aTok.Count AndAlso Char.IsLetter(aTok(n + 1)(0)) Then
                    ' CategoryID=5and menuId=3: Jet reads the number and the word apart.
                    aTok(n) = t & " "
                End If
            Next

            Dim aWord As List(Of Integer) = Significant(aTok)
            Dim sLimit As String = ""
            If aWord.Count > 2 AndAlso IsWord(aTok, aWord(0), "SELECT") AndAlso IsWord(aTok, aWord(1), "TOP") Then
                ' SELECT TOP n ... is SELECT ... LIMIT n.
                sLimit = " LIMIT " & aTok(aWord(2))
                aTok(aWord(1)) = "" : aTok(aWord(2)) = ""
            ElseIf aWord.Count > 1 AndAlso IsWord(aTok, aWord(0), "UPDATE") Then
                UpdateTarget(aTok, aWord)
            End If
            JoinTexts(aTok)
            Return String.Concat(aTok).TrimEnd(" "c, ";"c) & sLimit
        End Function

        ''' <summary>Positions of the tokens that are not white space.</summary>
        Private Shared Function Significant(ByVal aTok As List(Of String)) As List(Of Integer)
            Dim aWord As New List(Of Integer)
            For n As Integer = 0 To aTok.Count - 1
                If aTok(n).Trim() <> "" Then aWord.Add(n)
            Next
            Return aWord
        End Function

        Private Shared Function IsWord(ByVal aTok As List(Of String), ByVal n As Integer, ByVal sWord As String) As Boolean
            Return String.Equals(aTok(n), sWord, StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>
        ''' UPDATE T1 SET f2=Menu.English FROM T1, Menu WHERE ...: SQLite's UPDATE ... FROM lists only
        ''' the other tables, so the target leaves the FROM list; and SQLite's SET takes the bare
        ''' column, so SET OrderHeader.Total = ... loses the table name.
        ''' </summary>
        Private Shared Sub UpdateTarget(ByVal aTok As List(Of String), ByVal aWord As List(Of Integer))
            Dim sTarget As String = aTok(aWord(1))
            Dim sPart As String = ""
            Dim iDepth As Integer
            For w As Integer = 2 To aWord.Count - 1
                Dim n As Integer = aWord(w)
                If aTok(n) = "(" Then iDepth += 1
                If aTok(n) = ")" Then iDepth -= 1
                If iDepth <> 0 Then Continue For
                If IsWord(aTok, n, "SET") OrElse IsWord(aTok, n, "FROM") OrElse IsWord(aTok, n, "WHERE") Then
                    sPart = aTok(n).ToUpperInvariant()
                ElseIf sPart = "SET" AndAlso w + 1 < aWord.Count AndAlso aTok(aWord(w + 1)) = "=" AndAlso
                       aTok(n).StartsWith(sTarget & ".", StringComparison.OrdinalIgnoreCase) Then
                    aTok(n) = aTok(n).Substring(sTarget.Length + 1)
                ElseIf sPart = "FROM" AndAlso IsWord(aTok, n, sTarget) Then
                    aTok(n) = ""
                    ' The comma after it, or else the one before it.
                    If w + 1 < aWord.Count AndAlso aTok(aWord(w + 1)) = "," Then
                        aTok(aWord(w + 1)) = ""
                    ElseIf aTok(aWord(w - 1)) = "," Then
                        aTok(aWord(w - 1)) = ""
                    End If
                End If
            Next
        End Sub

        ''' <summary>
        ''' Jet's + joins texts: OrderDate + ' ' + OrderTime is (OrderDate || ' ' || OrderTime),
        ''' compared as the columns are (NOCASE). A + next to a quoted text is such a join.
        ''' </summary>
        Private Shared Sub JoinTexts(ByVal aTok As List(Of String))
            Dim aWord As List(Of Integer) = Significant(aTok)
            Dim w As Integer = 0
            While w < aWord.Count
                Dim e As Integer = w
                While e + 2 < aWord.Count AndAlso aTok(aWord(e + 1)) = "+" AndAlso
                      (IsText(aTok(aWord(e))) OrElse IsText(aTok(aWord(e + 2))))
                    e += 2
                End While
                If e > w Then
                    Dim bSimple As Boolean = True
                    For x As Integer = w To e Step 2
                        bSimple = bSimple AndAlso IsOperand(aTok(aWord(x)))
                    Next
                    For x As Integer = w + 1 To e - 1 Step 2
                        aTok(aWord(x)) = "||"
                    Next
                    If bSimple Then
                        aTok(aWord(w)) = "(" & aTok(aWord(w))
                        aTok(aWord(e)) &= ") COLLATE NOCASE"
                    End If
                End If
                w = e + 1
            End While
        End Sub

        Private Shared Function IsText(ByVal t As String) As Boolean
            Return t.StartsWith("'")
        End Function

        Private Shared Function IsOperand(ByVal t As String) As Boolean
            Return t.StartsWith("'") OrElse t.StartsWith("[") OrElse Char.IsLetter(t(0)) OrElse t(0) = "_"c
        End Function
    End Class

    ''' <summary>Jet's text comparison: without case or trailing spaces, and dates as dates (see the top of this file).</summary>
    <SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
    Friend Class JetText
        Inherits SqliteFunction

        Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
            Dim d1, d2 As DateTime
            Dim b1 As Boolean = JetSql.AsDate(param1, d1)
            Dim b2 As Boolean = JetSql.AsDate(param2, d2)
            If b1 AndAlso b2 Then Return DateTime.Compare(d1, d2)
            If b1 <> b2 Then Return If(b1, -1, 1)
            Return String.Compare(param1.TrimEnd(" "c), param2.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    ''' <summary>CDate(text): the date as US text, which compares as a date with #...#; Null when it is none.</summary>
    <SqliteFunction(Name:="CDATE", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetCDate
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim d As DateTime
            If Not JetSql.AsDate(Convert.ToString(args(0)), d) Then Return DBNull.Value
            Return JetSql.USText(d)
        End Function
    End Class

    ''' <summary>Format(value, 'Short Date'): VB's Format, on the date when the text is one.</summary>
    <SqliteFunction(Name:="FORMAT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetFormat
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) Then Return DBNull.Value
            Dim d As DateTime
            If JetSql.AsDate(Convert.ToString(args(0)), d) Then Return Strings.Format(d, Convert.ToString(args(1)))
            Return Strings.Format(args(0), Convert.ToString(args(1)))
        End Function
    End Class

End Namespace
