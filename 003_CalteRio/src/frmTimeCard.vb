' Records employees' clock-in and clock-out times in the OleDb table TimeCard and shows them in a
' DataGrid, filtered by name and date. Loading fills the name list from Employee, styles the grid
' and runs a search. Clicking a grid row copies it into the edit controls and switches to update
' mode, while Add switches to insert mode. Save either inserts a row with the next TimeCardId or
' updates the selected row, and for an OUT row stores in f1 the time since that person's latest
' earlier IN. Each database step opens and closes the shared OleDBCon itself, and results land in
' the shared DataSet ds under "TimeCard", which the grid binds to.
Imports System.Data.OleDb
Public Class frmTimeCard
    ''' <summary>
    ''' Date and time text built from the edit controls, such as "&lt;date&gt; 9:05 PM"; AddNew,
    ''' btnSave_Click, ValidateData and the MouseDown handler each rewrite it.
    ''' </summary>
    Dim sTimeIn As String
    ''' <summary>
    ''' TimeCardId of the grid row last pressed; Refresh_TimeCard looks for it to reselect that row
    ''' after a reload.
    ''' </summary>
    Private iSaveTimeCardId As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' True makes Save insert a new row, False makes it update the row under the grid cursor; Load
    ''' and Add set it True, clicking a row sets it False.
    ''' </summary>
    Private bNew As Boolean = False
    Private Sub frmTimeCard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres the panel on the form, placed 20 pixels above the exact middle.
        PTimeCard.Left = (Me.Width - PTimeCard.Width) / 2
        PTimeCard.Top = (Me.Height - PTimeCard.Height) / 2 - 20
        txtInstruction.Text = "INSTRUCTION:"
        txtInstruction.AppendText(System.Environment.NewLine & "SEARCH: Select the name and date, then click button 'Search'")
        txtInstruction.AppendText(System.Environment.NewLine & "INSERT: Select the name from the list, Click button 'Add', after you enter new data then click button 'Save'")
        txtInstruction.AppendText(System.Environment.NewLine & "UPDATE: Select the name from the list, after you finish changing, click button 'Save'")
        txtInstruction.AppendText(System.Environment.NewLine & "DELETE: Select the name from the list, Click button 'Delete'")
        txtInstruction.AppendText(System.Environment.NewLine & "CALCULATE THE TIME BETWEEN IN AND OUT: ")
        txtInstruction.AppendText("Select the row which contains a word 'OUT' from the list, click button 'Save'")

        LanguageSwitch()
        ' "All" sits at index 0 and means no name filter: the queries then join on Employee, and
        ' ValidateData refuses to save with it.
        cboName.Items.Add("All")
        sSQL = "SELECT Name AS Name FROM Employee ORDER BY Name"
        OleDBCon.Open()
        cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
        While dr.Read
            ' Appending "" turns a DBNull name into an empty string instead of throwing.
            cboName.Items.Add(dr("Name") & "")
        End While
        OleDBCon.Close()
        cboName.SelectedIndex = 0
        ' Index 0 builds the grid's column styles before the first fill; later calls pass 1 and
        ' keep the existing styles.
        Refresh_TimeCard(0)
        bNew = True
        rdoClockIn.Checked = True
        ' Setting today's date before the search makes the first grid show today's records.
        txtWorkDate.Value = Now.ToShortDateString()
        btnSearch_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Runs the query into a brand-new DataSet ds under sTableName, replacing the previous one. On
    ''' failure it shows the error and still leaves an empty table of that name, so callers that
    ''' index ds.Tables(sTableName) right after do not throw.
    ''' </summary>
    Private Sub fillTables(ByVal sSQL As String, ByVal sTableName As String)
        Try
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            da = New OleDb.OleDbDataAdapter(cmd)

            ds = New DataSet()
            da.Fill(ds, sTableName)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
            If ds Is Nothing Then ds = New DataSet()
            If Not ds.Tables.Contains(sTableName) Then ds.Tables.Add(sTableName)
        End Try
        OleDBCon.Close()
    End Sub
    ''' <summary>
    ''' The table style maps to "TimeCard", so it only takes effect while the bound table carries
    ''' that name, which fillTables gives it.
    ''' </summary>
    Private Sub FormatGridTimeCard()
        Dim ts As DataGridTableStyle = New DataGridTableStyle
        With dgrTimeCard
            .TableStyles.Clear()
            .ResetText()
        End With

        ts.MappingName = "TimeCard"
        Dim timecardid As New DataGridTextBoxColumn
        With timecardid
            .HeaderText = "TimeCardId"
            .MappingName = "TimeCardId"
            ' Width 0 hides the id column, yet it stays column 0, which MouseDown and
            ' Refresh_TimeCard read through dgrTimeCard.Item(row, 0).
            .Width = 0
            .Alignment = HorizontalAlignment.Left
        End With
        Dim name As New DataGridTextBoxColumn
        With name
            If Language = "Chinese" Then
                .HeaderText = "姓名"
            Else
                .HeaderText = "Name"
            End If
            .MappingName = "Name"
            .Width = 250
            .Alignment = HorizontalAlignment.Left
        End With
        Dim clock_time As New DataGridTextBoxColumn
        With clock_time
            If Language = "Chinese" Then
                .HeaderText = "时间"
            Else
                .HeaderText = "Clock Time"
            End If
            .MappingName = "ClockTime"
            .Width = 250
            .Alignment = HorizontalAlignment.Left
        End With
        Dim clocktype As New DataGridTextBoxColumn
        With clocktype
            If Language = "Chinese" Then
                .HeaderText = "进或出"
            Else
                .HeaderText = "In / Out"
            End If
            .MappingName = "ClockType"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
        End With
        Dim time As New DataGridTextBoxColumn
        With time
            If Language = "Chinese" Then
                .HeaderText = "进出之間的時間"
            Else
                .HeaderText = "Time Between In And Out"
            End If
            ' f1 holds the elapsed "h:mm" text that btnSave_Click writes for OUT rows; the empty
            ' NullText shows blank for rows without it.
            .MappingName = "f1"
            .NullText = ""
            .Width = 150
            .Alignment = HorizontalAlignment.Left
        End With
        ts.GridColumnStyles.AddRange(New DataGridColumnStyle() {timecardid, name, clock_time, clocktype, time})
        dgrTimeCard.TableStyles.Add(ts)
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Next id is the highest TimeCardId plus one, or 1 on an empty table; for example a highest id
    ''' of 41 gives 42. The row is then inserted from the edit controls.
    ''' </summary>
    Private Sub AddNew()
        'Get next TimeCard ID.
        Dim iTimeCardId As Integer
        sSQL = "SELECT Top 1 * FROM TimeCard ORDER BY TimeCardId DESC"
        OleDBCon.Open()
        cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
        If dr.Read Then
            iTimeCardId = dr("TimeCardID") + 1
        Else
            iTimeCardId = 1
        End If
        OleDBCon.Close()
        Dim sClockType As String
        If rdoClockIn.Checked = True Then
            sClockType = "IN"
        Else
            sClockType = "OUT"
        End If
        ' Hour and minute go in as typed, without the zero padding of the update path; hour 9 and
        ' minute 5 give "9:5 AM".
        sTimeIn = txtWorkDate.Text & " " & txtINHH.Text & ":" & txtINMM.Text & " " & btnInAPM.Text

        ' Single quotes in the name are doubled so it stays inside the SQL string literal; f1 is
        ' not set here, so it stays empty until the row is saved again as OUT.
        sSQL = "INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType) VALUES(" & iTimeCardId & ",'" & Replace(cboName.Text, "'", "''") & "','" & sTimeIn & "','" & sClockType & "')"
        ExecuteNonQuery(sSQL)
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim iRes As Integer
        ' A position below 0 means the bound table has no row to delete.
        If Me.BindingContext(ds, "TimeCard").Position < 0 Then
            Exit Sub
        End If
        iRes = MsgBox("You are about to delete 1 record." & vbCrLf & "If you click YES, you won't be able to undo this delete operation." & vbCrLf & "Are you sure you want to delete this record?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirm Delete")
        ' 6 is the value MsgBox returns for Yes.
        If iRes = 6 Then
            Delete_TimeCard()
            btnSave.Enabled = False
            cboName.Text = "All"
            Refresh_TimeCard(1)
        End If
    End Sub
    ''' <summary>
    ''' Takes the row under the grid cursor through the DefaultView, deletes it from the database by
    ''' id, then removes it from the local table.
    ''' </summary>
    Private Sub Delete_TimeCard()
        Dim drCur As DataRow
        Dim iTimeCardId As Integer
        Try
            drCur = ds.Tables("TimeCard").DefaultView(dgrTimeCard.CurrentRowIndex).Row
            iTimeCardId = drCur("TimeCardID")
            sSQL = "DELETE FROM TimeCard WHERE TimeCardID=" & iTimeCardId
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.ExecuteNonQuery()
            Dim iRow As Integer
            iRow = dgrTimeCard.CurrentRowIndex

            ' The local row is removed only when the cursor index is above 0; the
            ' Refresh_TimeCard(1) in btnDelete_Click then reloads the grid from the database
            ' either way.
            If iRow > 0 Then
                ds.Tables("TimeCard").Rows.RemoveAt(iRow)
                ' Mono's DataGrid keeps the index of a removed last row: the row before it is selected.
                dgrTimeCard.Select(Math.Min(dgrTimeCard.CurrentRowIndex, ds.Tables("TimeCard").Rows.Count - 1))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Finally closes the connection even when the delete throws.
            OleDBCon.Close()
        End Try
    End Sub
    Private Sub btnInAPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInAPM.Click
        ' Toggles the designator; any text other than "AM" becomes "AM".
        If btnInAPM.Text = "AM" Then
            btnInAPM.Text = "PM"
        Else
            btnInAPM.Text = "AM"
        End If
    End Sub
    ''' <summary>
    ''' When bNew is True it inserts through Save_New; otherwise it updates the row under the grid
    ''' cursor, adding the IN-to-OUT time for OUT rows.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If ValidateData() = False Then ' Make sure we should have data inside text control
            Exit Sub
        End If

        Dim iTimeCardId As Integer
        Dim sClockType As String
        If rdoClockIn.Checked = True Then
            sClockType = "IN"
        Else
            sClockType = "OUT"
        End If
        Try
            If bNew = True Then
                Save_New()
            Else
                ' The id comes from the row under the grid cursor, which the MouseDown handler set
                ' when the row was clicked.
                iTimeCardId = ds.Tables("TimeCard").DefaultView(dgrTimeCard.CurrentRowIndex).Row.Item("TimeCardId")
                Dim sHH, sMM As String
                ' Pads one-digit hour and minute with a zero, so "9" and "5" become "09:05".
                If Trim(txtINHH.Text).Length = 1 Then
                    sHH = "0" & txtINHH.Text
                Else
                    sHH = txtINHH.Text
                End If

                If Trim(txtINMM.Text).Length = 1 Then
                    sMM = "0" & txtINMM.Text
                Else
                    sMM = txtINMM.Text
                End If
                sTimeIn = txtWorkDate.Text & " " & sHH & ":" & sMM & " " & btnInAPM.Text

                ' DateTime.Parse reads the text with the current culture; if it fails, the Catch
                ' shows the error and nothing is written.
                Dim dTimeIn As Date = DateTime.Parse(sTimeIn)
                Dim dTimeOut As Date
                Dim bLongDay As Long
                Dim Results As String
                Dim sTime, sMinute As Integer
                ' Looks up the same person's latest IN strictly earlier than this time; that IN
                ' time goes into dTimeOut. With no earlier IN the difference is 0.
                If sClockType = "OUT" Then
                    sSQL = "SELECT Top 1 * FROM TimeCard where name = '" & Replace(cboName.Text, "'", "''") & "' AND ClockType = 'IN' AND ClockTime < '" & dTimeIn & "' ORDER BY ClockTime DESC" 'Order by
                    OleDBCon.Open()
                    cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
                    Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
                    If dr.Read Then
                        dTimeOut = dr("ClockTime")
                    Else
                        dTimeOut = dTimeIn
                    End If
                    OleDBCon.Close()
                    ' Minutes from the IN to this OUT; IN 8:30 AM and OUT 5:15 PM give 525.
                    bLongDay = DateDiff(DateInterval.Minute, dTimeOut, dTimeIn) 'dTimeOut & dTimeIn
                    ' 525 minutes splits into 8 hours and 45 minutes, giving "8:45"; minutes under
                    ' 10 get a leading zero, so 485 gives "8:05".
                    sTime = Int(bLongDay / 60)
                    sMinute = Int(bLongDay Mod 60)
                    If sMinute < 10 Then
                        Results = sTime & ":0" & sMinute
                    Else
                        Results = sTime & ":" & sMinute
                    End If
                End If
                ' For IN rows Results is never assigned and concatenates as empty text, so f1 is
                ' cleared.
                sSQL = "UPDATE TimeCard SET Name='" & Replace(cboName.Text, "'", "''") & "',ClockTime='" & sTimeIn & "',ClockType='" & sClockType & "' ,f1 ='" & Results & "' WHERE TimeCardId=" & iTimeCardId
                OleDBCon.Open()
                cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
                cmd.ExecuteNonQuery()
                OleDBCon.Close()
                ' Resetting to "All" and reloading shows every employee for the date, and
                ' iSaveTimeCardId reselects the edited row.
                cboName.Text = "All"
                Refresh_TimeCard(1)
            End If
            cboName.Focus()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            ' Finally closes the connection if an error struck while it was open.
            OleDBCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Inserts the row, then reloads every name for the date.
    ''' </summary>
    Private Sub Save_New()
        AddNew()
        cboName.Text = "All"
        Refresh_TimeCard(1)
    End Sub
    ''' <summary>
    ''' Reloads rows for the chosen name and date, then selects the row whose id equals
    ''' iSaveTimeCardId, or else the first row; iIndex 0 also rebuilds the column styles.
    ''' </summary>
    Private Sub Refresh_TimeCard(ByVal iIndex As Integer)
        If iIndex = 0 Then
            FormatGridTimeCard()
        End If
        If cboName.Text = "All" Then
            'Get TimeCard director full time list 
            sSQL = "SELECT A.TimeCardId, A.Name, A.ClockTime, A.ClockType, A.f1 FROM TimeCard A, Employee B WHERE A.NAME=B.NAME AND "

            ' Format(..., 'Short Date') drops the time part, so every clock time on the picked day
            ' matches the date literal built from txtWorkDate.
            sSQL = sSQL & "Format(A.ClockTime, 'Short Date')=#" & txtWorkDate.Text & "#"
            sSQL = sSQL & " ORDER BY A.Name,A.ClockTime"

        Else

            sSQL = "SELECT TimeCardId, Name, ClockTime, ClockType, f1 FROM TimeCard WHERE Name = '" & Replace(cboName.Text, "'", "''") & "' AND "

            sSQL = sSQL & "Format(ClockTime, 'Short Date')=#" & txtWorkDate.Text & "#"
            sSQL = sSQL & " ORDER BY Name,ClockTime"
        End If

        fillTables(sSQL, "TimeCard")
        ' AllowNew False keeps the DataGrid from showing a blank row for adding.
        ds.Tables("TimeCard").DefaultView.AllowNew = False
        dgrTimeCard.DataSource = ds.Tables("TimeCard")

        Dim i As Integer

        Dim bFind As Boolean = False
        For i = 0 To ds.Tables("TimeCard").Rows.Count - 1
            ' Column 0 is the hidden TimeCardId.
            If dgrTimeCard.Item(i, 0) = iSaveTimeCardId Then
                ' In insert mode the row after the match is selected; in update mode the match
                ' itself is.
                If bNew = True Then
                    dgrTimeCard.CurrentRowIndex = i + 1
                    dgrTimeCard.Select(i + 1)
                Else
                    dgrTimeCard.CurrentRowIndex = i
                    dgrTimeCard.Select(i)
                End If
                bFind = True
                Exit For
            End If
        Next
        ' With no match, the first row is selected when there is one.
        If bFind = False Then
            If ds.Tables("TimeCard").Rows.Count > 0 Then
                dgrTimeCard.CurrentRowIndex = 0
                dgrTimeCard.Select(0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Passes only when a real name, not "All", is chosen; it also rebuilds sTimeIn without zero
    ''' padding.
    ''' </summary>
    Public Function ValidateData() As Boolean

        If Trim(cboName.Text) = "All" Then
            MessageBox.Show("Please Input Employee Name", "Invalid Input", MessageBoxButtons.OK)
            cboName.Focus()
            Return False
        End If
        sTimeIn = txtWorkDate.Text & " " & txtINHH.Text & ":" & txtINMM.Text & " " & btnInAPM.Text
        Return True
    End Function


    ''' <summary>
    ''' Puts the controls back to defaults: no name filter, today, IN, 0:00 AM, and insert mode.
    ''' </summary>
    Private Sub ClearInput()
        cboName.Text = "All"
        txtWorkDate.Text = Date.Today
        rdoClockIn.Checked = True
        rdoClockOut.Checked = False
        txtINHH.Text = "0"
        txtINMM.Text = "0"
        btnInAPM.Text = "AM"
        bNew = True
    End Sub


    ''' <summary>
    ''' When a cell was hit, selects the whole row under the pointer.
    ''' </summary>
    Private Sub dgrTimeCard_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrTimeCard.MouseUp
        Dim pt As Point
        Dim HTI As DataGrid.HitTestInfo
        pt = New Point(e.X, e.Y)
        HTI = dgrTimeCard.HitTest(pt)
        If HTI.Type = DataGrid.HitTestType.Cell Then
            dgrTimeCard.CurrentCell = New DataGridCell(HTI.Row, HTI.Column)
            dgrTimeCard.Select(HTI.Row)
        End If
    End Sub
    ''' <summary>
    ''' Copies the clicked row into the edit controls and switches to update mode; buttons other
    ''' than the left one only show a message.
    ''' </summary>
    Private Sub dgrTimeCard_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrTimeCard.MouseDown
        If e.Button <> MouseButtons.Left Then
            Dim message As String
            message = "Please user left button click!"
            MsgBox(message)
            Exit Sub
        End If
        Dim dgHitInfo As DataGrid.HitTestInfo
        Dim dg As DataGrid
        dg = CType(sender, DataGrid)
        dgHitInfo = dg.HitTest(e.X, e.Y)
        ' Row -1 means the press was not on a data row, such as the column header or empty space.
        If dgHitInfo.Row = -1 Then Exit Sub
        ' Stored before the type check so Refresh_TimeCard can reselect this row after a save.
        iSaveTimeCardId = dg.Item(dgHitInfo.Row, 0)
        Try
            If dgHitInfo.Type = DataGrid.HitTestType.Cell Or dgHitInfo.Type = DataGrid.HitTestType.RowHeader Then
                cboName.Text = CType(dg.Item(dgHitInfo.Row, 1), String)
                ' Date and time fields are filled only when the row has clock time text.
                If Trim(CType(dg.Item(dgHitInfo.Row, 2), String)) <> "" Then
                    Dim dt As New Date
                    dt = dg.Item(dgHitInfo.Row, 2)
                    Dim s11() As String
                    Dim s2() As String
                    txtWorkDate.Value = dt.ToShortDateString
                    sTimeIn = dt.ToString("h:mm tt", System.Globalization.CultureInfo.InvariantCulture)
                    ' Splits the time text, such as "9:05 AM", into hour, minute and AM/PM.
                    ' The invariant format always has the designator. On an error the Catch
                    ' shows it and turns off Save, so a half-filled row is not saved.
                    s11 = sTimeIn.Split(":")
                    txtINHH.Text = s11(0)
                    s2 = s11(1).Split(" ")
                    txtINMM.Text = s2(0)
                    btnInAPM.Text = s2(1)
                End If
                ' Anything other than "IN", including an empty value, is treated as OUT.
                If dg.Item(dgHitInfo.Row, 3) & "" = "IN" Then
                    rdoClockIn.Checked = True
                Else
                    rdoClockOut.Checked = True
                End If
                cboName.Enabled = True
                txtWorkDate.Enabled = True
                rdoClockIn.Enabled = True
                rdoClockOut.Enabled = True
                grpTime.Enabled = True
                bNew = False
                btnSave.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            btnSave.Enabled = False
        End Try
    End Sub
    ''' <summary>
    ''' When Language is "Chinese", replaces captions and instruction text; otherwise the English
    ''' text set by the designer and Load stays.
    ''' </summary>
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            lblTitle.Text = "工作时间记录"
            lblName.Text = "姓名"
            lblDate.Text = "日期"
            rdoClockIn.Text = "进"
            rdoClockOut.Text = "出"
            grpTime.Text = "时间"
            lblHH.Text = "时"
            lblMM.Text = "分"
            dgrTimeCard.CaptionText = "工作时间表"
            btnSave.Text = "保存"
            btnDelete.Text = "删除"
            btnExit.Text = "退出"
            btnSearch.Text = "搜索"
            btnAddNew.Text = "新增"

            txtInstruction.Text = "INSTRUCTION:"
            txtInstruction.AppendText(System.Environment.NewLine & "搜索：選擇名稱和日期，點擊 [ 搜索 ]")
            txtInstruction.AppendText(System.Environment.NewLine & "插入：選擇人名，點擊[ 新增 ]，輸入新數據後, 按[ 保存 ]")
            txtInstruction.AppendText(System.Environment.NewLine & "更新：選擇人名，完成更改後，單擊 [ 保存 ]")
            txtInstruction.AppendText(System.Environment.NewLine & "刪除：選擇人名，點擊 [ 刪除 ]")
            txtInstruction.AppendText(System.Environment.NewLine & "計算入和出之間的時間: 選擇有(OUT)的那一行，單擊 [ 保存 ]")

        End If
    End Sub
    ''' <summary>
    ''' Runs the same name and date queries as Refresh_TimeCard, but neither rebuilds column styles
    ''' nor reselects a row.
    ''' </summary>
    Private Sub lookUp()
        If cboName.Text = "All" Then
            'Get TimeCard director full time list 
            sSQL = "SELECT A.TimeCardId, A.Name, A.ClockTime, A.ClockType, A.f1 FROM TimeCard A, Employee B WHERE A.NAME=B.NAME AND "

            sSQL = sSQL & " Format(A.ClockTime, 'Short Date') = #" & txtWorkDate.Text & "#"
            sSQL = sSQL & " ORDER BY A.Name,A.ClockTime"

        Else
            sSQL = "SELECT TimeCardId, Name, ClockTime, ClockType, f1 FROM TimeCard WHERE Name = '" & Replace(cboName.Text, "'", "''") & "' AND "

            sSQL = sSQL & " Format(ClockTime, 'Short Date') = #" & txtWorkDate.Text & "#"
            sSQL = sSQL & " ORDER BY Name,ClockTime"
        End If

        fillTables(sSQL, "TimeCard")
        ds.Tables("TimeCard").DefaultView.AllowNew = False
        dgrTimeCard.DataSource = ds.Tables("TimeCard")
        ' Refresh repaints the grid with the new binding.
        dgrTimeCard.Refresh()
    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        lookUp()
    End Sub

    ''' <summary>
    ''' Only switches to insert mode and enables Save; the controls keep their current values, which
    ''' AddNew then inserts.
    ''' </summary>
    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        bNew = True
        btnSave.Enabled = True
    End Sub
End Class
