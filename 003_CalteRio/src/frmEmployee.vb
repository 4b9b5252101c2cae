Imports System.Data.OleDb
''' <summary>
''' Adds, edits and deletes Employee rows: the names, the password and the permission flags that
''' frmPassword checks for each protected button.
''' </summary>
Public Class frmEmployee

    ''' <summary>
    ''' True makes Save insert a new row. A grid click sets it False, and sOldName then holds the
    ''' Name of the row being edited, which the UPDATE finds it by.
    ''' </summary>
    Private bNew As Boolean = True
    ''' <summary>
    ''' Also the row IsTaken leaves out of its duplicate checks and the row btnDelete removes;
    ''' ClearInput sets it back to "" for a new employee.
    ''' </summary>
    Private sOldName As String = ""

    ''' <summary>
    ''' The grid style is set up before Refresh_Employee first binds the table, and ClearInput
    ''' leaves the form ready to add a new employee.
    ''' </summary>
    Private Sub frmEmployee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres the panel on the form, 20 pixels above the middle.
        PEmployee.Left = (Me.Width - PEmployee.Width) / 2
        PEmployee.Top = (Me.Height - PEmployee.Height) / 2 - 20
        LanguageSwitch()
        FormatGridEmployee()
        Refresh_Employee()
        ClearInput()
    End Sub

    ''' <summary>
    ''' The flag check boxes, in the order of the Employee columns they are saved to.
    ''' </summary>
    Private Function FlagBoxes() As CheckBox()
        ' The order matters three ways. btnSave adds these values right after the name and
        ' password parameters, in the column order of its INSERT and UPDATE. Each box's Name is
        ' also the column it is loaded from. LanguageSwitch labels the boxes by position. A new
        ' flag needs a box here, its column in both statements and a label in the same place.
        Return New CheckBox() {bEmployee, bPrinterSetup, bConfig, bReport, bDiscount, bPrice, _
                               bPay, bInventory, bVoidTicket, bOpenDrawer, bGiftCard}
    End Function

    ''' <summary>
    ''' Fills a fresh DataSet into the shared ds with the query's rows under sTableName, and always
    ''' closes the shared connection again.
    ''' </summary>
    Private Sub fillTables(ByVal sSQL As String, ByVal sTableName As String)
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            da = New OleDbDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds, sTableName)
        Catch ex As Exception
            ' Gives Refresh_Employee an empty table to bind when Fill fails; if the failure comes
            ' before the new DataSet is made, ds is still the earlier one and keeps its table.
            If ds IsNot Nothing AndAlso Not ds.Tables.Contains(sTableName) Then ds.Tables.Add(sTableName)
            MessageBox.Show(ex.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try
    End Sub

    Private Sub FormatGridEmployee()
        Dim ts As New DataGridTableStyle
        dgrEmployee.TableStyles.Clear()
        ' Matches the table name fillTables gives, so the style applies to the bound table; with
        ' sorting off the grid's row order stays the DataTable's, which the MouseDown handler
        ' relies on.
        ts.MappingName = "Employee"
        ts.AllowSorting = False

        ' With As New on a list of names, each variable gets its own column object.
        Dim colName, colFirst, colLast As New DataGridTextBoxColumn
        colName.MappingName = "Name"
        colName.Width = 200
        colFirst.MappingName = "FirstName"
        colFirst.Width = 160
        colLast.MappingName = "LastName"
        colLast.Width = 160
        If Language = "Chinese" Then
            colName.HeaderText = "姓名"
            colFirst.HeaderText = "名"
            colLast.HeaderText = "姓"
        Else
            colName.HeaderText = "Name"
            colFirst.HeaderText = "First Name"
            colLast.HeaderText = "Last Name"
        End If
        ts.GridColumnStyles.AddRange(New DataGridColumnStyle() {colName, colFirst, colLast})
        dgrEmployee.TableStyles.Add(ts)
    End Sub

    ''' <summary>
    ''' Reloads all employees ordered by name; the DataSet is new each time, so row indexes follow
    ''' this order.
    ''' </summary>
    Private Sub Refresh_Employee()
        fillTables("SELECT * FROM Employee ORDER BY Name", "Employee")
        ' The list offers no new-row line (an empty grid with one fails on focus).
        ds.Tables("Employee").DefaultView.AllowNew = False
        dgrEmployee.DataSource = ds.Tables("Employee")
    End Sub

    ''' <summary>
    ''' Puts the form back into adding mode: empty fields, no flags and no row being edited.
    ''' </summary>
    Private Sub ClearInput()
        txtName.Text = ""
        txtFirstName.Text = ""
        txtLastName.Text = ""
        txtPasswd.Text = ""
        For Each chk As CheckBox In FlagBoxes()
            chk.Checked = False
        Next
        sOldName = ""
        bNew = True
        txtFirstName.Focus()
    End Sub

    Private Sub dgrEmployee_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrEmployee.MouseDown
        Dim hti As DataGrid.HitTestInfo = dgrEmployee.HitTest(e.X, e.Y)
        ' Clicks on column headers, the caption or blank space are ignored.
        If hti.Type <> DataGrid.HitTestType.Cell And hti.Type <> DataGrid.HitTestType.RowHeader Then
            Exit Sub
        End If
        dgrEmployee.CurrentRowIndex = hti.Row
        dgrEmployee.Select(hti.Row)

        ' The grid does not sort, so its row index is the DataTable row index.
        With ds.Tables("Employee").Rows(hti.Row)
            txtName.Text = .Item("Name") & ""
            txtFirstName.Text = .Item("FirstName") & ""
            txtLastName.Text = .Item("LastName") & ""
            txtPasswd.Text = .Item("Passwd") & ""
            For Each chk As CheckBox In FlagBoxes()
                ' Each box reads the column that has its own Name.
                chk.Checked = NullToBoolean(.Item(chk.Name))
            Next
        End With
        ' Taken from the loaded row before any typing, so if the user renames the employee the
        ' UPDATE still finds the stored Name.
        sOldName = txtName.Text
        bNew = False
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ClearInput()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' A blank Name takes the first and last name, the form the order screen writes for a
        ' stylist.
        If Trim(txtName.Text) = "" Then
            ' For example, first name "Ann" and last name "Lee" give "Ann Lee"; with both blank it
            ' stays "" and ValidateData rejects it.
            txtName.Text = Trim(Trim(txtFirstName.Text) & " " & Trim(txtLastName.Text))
        End If
        If Not ValidateData() Then Exit Sub

        Try
            ' bNew picks INSERT for a new employee or UPDATE of the row named sOldName.
            If bNew Then
                sSQL = "INSERT INTO Employee(Name,FirstName,LastName,Passwd,bEmployee,bPrinterSetup,bConfig,bReport," & _
                       "bDiscount,bPrice,bPay,bInventory,bVoidTicket,bOpenDrawer,bGiftCard) VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            Else
                sSQL = "UPDATE Employee SET Name=?,FirstName=?,LastName=?,Passwd=?,bEmployee=?,bPrinterSetup=?,bConfig=?," & _
                       "bReport=?,bDiscount=?,bPrice=?,bPay=?,bInventory=?,bVoidTicket=?,bOpenDrawer=?,bGiftCard=? WHERE Name=?"
            End If
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            ' Positional parameters, in the order of the ? marks.
            cmd.Parameters.AddWithValue("@Name", Trim(txtName.Text))
            cmd.Parameters.AddWithValue("@FirstName", Trim(txtFirstName.Text))
            cmd.Parameters.AddWithValue("@LastName", Trim(txtLastName.Text))
            cmd.Parameters.AddWithValue("@Passwd", Trim(txtPasswd.Text))
            For Each chk As CheckBox In FlagBoxes()
                ' The flag parameters fill the fifth to fifteenth marks, in FlagBoxes order.
                cmd.Parameters.AddWithValue("@" & chk.Name, chk.Checked)
            Next
            ' Only the UPDATE has the sixteenth mark, its WHERE Name=?.
            If Not bNew Then cmd.Parameters.AddWithValue("@OldName", sOldName)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            OleDBCon.Close()
        End Try

        ' Runs even when the save failed, so the list shows what is stored and the form returns to
        ' adding mode.
        Refresh_Employee()
        ClearInput()
    End Sub

    ''' <summary>
    ''' Name and password are required, and neither may belong to another employee: frmPassword
    ''' finds an employee by password, and time cards and reports by name.
    ''' </summary>
    Private Function ValidateData() As Boolean
        Dim sMsg As String = ""
        ' The checks run in this order and the first that fails gives the message; the duplicate
        ' checks run only when the name and password are filled.
        If Trim(txtName.Text) = "" Then
            sMsg = IIf(Language = "Chinese", "請輸入姓名", "Please Input Name.")
            ' Focus goes to the first name because btnSave has already filled a blank Name from
            ' the first and last names, so those were blank too.
            txtFirstName.Focus()
        ElseIf Trim(txtPasswd.Text) = "" Then
            sMsg = IIf(Language = "Chinese", "請輸入密碼", "Please Input Password.")
            txtPasswd.Focus()
        ElseIf IsTaken("Name", Trim(txtName.Text)) Then
            sMsg = IIf(Language = "Chinese", "姓名已存在", "Duplicate Name.")
            txtName.Focus()
        ElseIf IsTaken("Passwd", Trim(txtPasswd.Text)) Then
            sMsg = IIf(Language = "Chinese", "密碼已存在", "Duplicate Password.")
            txtPasswd.Focus()
        End If
        If sMsg <> "" Then
            MessageBox.Show(sMsg, "Invalid Input", MessageBoxButtons.OK)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' True when a row other than the one being edited has this value in the column.
    ''' </summary>
    Private Function IsTaken(ByVal sColumn As String, ByVal sValue As String) As Boolean
        IsTaken = False
        Try
            OleDBCon.Open()
            ' sColumn goes into the SQL text and is only "Name" or "Passwd" here. Example: editing
            ' "Ann Lee" with password 1234 finds rows whose Passwd is 1234 and whose Name is not
            ' "Ann Lee". The edited row never counts against itself, even after it is renamed in
            ' the text box.
            cmd = New OleDbCommand("SELECT * FROM Employee WHERE " & sColumn & "=? AND Name<>?", OleDBCon)
            cmd.Parameters.AddWithValue("@Value", sValue)
            cmd.Parameters.AddWithValue("@OldName", sOldName)
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            IsTaken = dr.Read
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try
    End Function

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' In adding mode no row is picked, so there is nothing to delete.
        If bNew Then Exit Sub

        Dim result As Integer
        If Language = "Chinese" Then
            result = MsgBox("你肯定要删除它吗?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm Delete")
        Else
            result = MsgBox("You are about to delete " & sOldName & "." & vbCrLf & "If you click YES, you won't be able to undo this delete operation.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm Delete")
        End If
        If result <> MsgBoxResult.Yes Then Exit Sub

        Try
            OleDBCon.Open()
            ' Deletes by the stored Name, which ValidateData keeps unique among rows saved here.
            cmd = New OleDbCommand("DELETE FROM Employee WHERE Name=?", OleDBCon)
            cmd.Parameters.AddWithValue("@Name", sOldName)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try
        ' Refreshing and clearing afterwards drops the deleted row from the grid and from
        ' sOldName.
        Refresh_Employee()
        ClearInput()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            lblTitle.Text = "僱員"
            lblName.Text = "姓名"
            lblFirstName.Text = "名"
            lblLastName.Text = "姓"
            lblPasswd.Text = "密碼"
            grpFlags.Text = "權限"
            dgrEmployee.CaptionText = "僱員"
            btnNew.Text = "增加"
            btnSave.Text = "存檔"
            btnDelete.Text = "刪除"
            btnExit.Text = "退出"
            ' Labels in FlagBoxes order; in English the boxes keep the text they were designed
            ' with.
            Dim sFlags() As String = {"僱員", "打印機", "設置", "報表", "折扣", "價格", "付款", "服務/产品", "改單", "錢箱/支出", "禮品卡"}
            For i As Integer = 0 To sFlags.Length - 1
                FlagBoxes()(i).Text = sFlags(i)
            Next
        End If
    End Sub

End Class
