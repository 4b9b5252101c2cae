Imports System.IO
Imports System.Linq
Imports System.Reflection

''' <summary>
''' What the test classes share: a fresh database for each test, SQL run through the program's
''' OleDb stand-in (reached through the program's assembly, where it lives), controls found by
''' name, dialogs answered from a timer, and the receipt the CUPS "Receipt" printer makes.
''' </summary>
Friend Module TestKit

    ''' <summary>
    ''' Points the program at a database in a new folder, made from the schema at its first open;
    ''' sExtra is added to the connection string. Returns the folder.
    ''' </summary>
    Function NewDatabase(Optional ByVal sExtra As String = "") As String
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "CalteRioTest" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sDir)
        [Global].con = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & sDir & "\CalteRioDB.mdb" & sExtra
        [Global].OleDBCon = Activator.CreateInstance(GetType([Global]).GetField("OleDBCon").FieldType, [Global].con)
        Return sDir
    End Function

    ''' <summary>Rows of a SELECT, run by the program's OleDbDataAdapter; values bind in order.</summary>
    Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim asm As Assembly = GetType([Global]).Assembly
        Dim oCmd As Object = Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbCommand"), sql, [Global].OleDBCon)
        For Each v As Object In values
            oCmd.Parameters.AddWithValue("?", v)
        Next
        Dim dt As New DataTable
        Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbDataAdapter"), oCmd).Fill(dt)
        Return dt
    End Function

    ''' <summary>Runs a statement on the program's connection; values bind in order.</summary>
    Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Dim oCmd As Object = Activator.CreateInstance(GetType([Global]).Assembly.GetType("System.Data.OleDb.OleDbCommand"), sql, [Global].OleDBCon)
        For Each v As Object In values
            oCmd.Parameters.AddWithValue("?", v)
        Next
        [Global].OleDBCon.Open()
        Try
            oCmd.ExecuteNonQuery()
        Finally
            [Global].OleDBCon.Close()
        End Try
    End Sub

    Function Ctl(ByVal f As Form, ByVal sName As String) As Object
        Return f.Controls.Find(sName, True)(0)
    End Function

    ''' <summary>Raises a protected On... event method of a control, as a click or key on it does.</summary>
    Sub Raise(ByVal c As Control, ByVal sMethod As String, ByVal e As EventArgs)
        c.GetType().GetMethod(sMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {e.GetType()}, Nothing).Invoke(c, New Object() {e})
    End Sub

    ''' <summary>
    ''' Each time a form of that type (a dialog, or Mono's MessageBoxForm) is shown, runs act on it
    ''' from a timer that ticks inside the modal loop, iTimes times. Returns the texts of the forms it
    ''' acted on.
    ''' </summary>
    Function OnShown(ByVal sType As String, ByVal act As Action(Of Form), Optional ByVal iTimes As Integer = 1, Optional ByVal fUntil As Form = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim done As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' Stops waiting once fUntil is closed, if fewer forms came.
                               If fUntil IsNot Nothing AndAlso fUntil.IsDisposed Then t.Stop() : Exit Sub
                               Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType().Name = sType And x.Visible And Not done.Contains(x))
                               If f Is Nothing Then Exit Sub
                               done.Add(f)
                               If done.Count = iTimes Then t.Stop()
                               ' Mono's message box keeps its text in a field of its own.
                               Dim fText As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                               seen.Add(If(fText Is Nothing, f.Text, CStr(fText.GetValue(f))))
                               act(f)
                           End Sub
        t.Start()
        Return seen
    End Function

    ''' <summary>Closes the next message box with that result.</summary>
    Sub Answer(ByVal result As DialogResult)
        OnShown("MessageBoxForm", Sub(box) box.DialogResult = result)
    End Sub

    ''' <summary>The text of a receipt in ~/PDF, made since dFrom, that holds this test's store name.</summary>
    Function PrintedReceipt(ByVal dFrom As Date) As String
        Dim sDir As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        For n As Integer = 1 To 150
            If Directory.Exists(sDir) Then
                For Each sPdf As String In Directory.GetFiles(sDir, "*.pdf").Where(Function(p) File.GetLastWriteTime(p) >= dFrom.AddSeconds(-1))
                    Dim sText As String = PdfText(sPdf)
                    If sText.Contains([Global].sgCompanyName) Then Return sText
                Next
            End If
            Threading.Thread.Sleep(200)
        Next
        Return ""
    End Function

    ''' <summary>A PDF's text as pdftotext lays it out.</summary>
    Function PdfText(ByVal sPdf As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & sPdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        PdfText = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
    End Function
End Module
