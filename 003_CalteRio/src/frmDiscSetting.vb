''' <summary>
''' Maintains the list of discount entries in the DiscCharge table, each either a percentage (Type
''' DiscPc) or a fixed amount (Type Disc), through a grid and a small input panel. Clicking a grid
''' row copies it into the inputs and sets bNew to False; Add and ClearInput set bNew back to True,
''' and Save uses that flag to choose between inserting and editing. Every query goes through the
''' shared OleDBCon, cmd, ds and sSQL members, opening and closing the connection around each step.
''' After every change Refresh_Disc reloads the "Disc" table into the grid and reselects the row
''' that matches the saved description. The grid's column positions (1 English, 2 Chinese, 3 AmtPc,
''' 4 Amt) are relied on when rows are read back.
''' </summary>
Public Class frmDiscSetting
    Private bNew As Boolean = False
    Private bSaved As Boolean = False
    Private sType As String
    Private Sub frmDiscSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres the PDiscount panel in the form, lifted 20 pixels above true centre.
        PDiscount.Left() = (Me.Width - PDiscount.Width) / 2
        PDiscount.Top() = (Me.Height - PDiscount.Height) / 2 - 20

        LanguageSwitch()
        txtEnglishDesc.Focus()
        ' Passing index 0 makes Refresh_Disc build the grid styles first; bNew = True means the
        ' first save is an insert.
        Refresh_Disc(0, "") 'REFRESH GRID , POPULATE DATA WITH GRID FORMAT 
        bNew = True
    End Sub
    ''' <summary>
    ''' Replaces ds with a new DataSet on each call, so any earlier tables are dropped.
    ''' </summary>
    Private Sub fillTables(ByVal sSQL As String, ByVal sTableName As String)
        'Purpose: make a connection to database
        Try
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            da = New OleDb.OleDbDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds, sTableName)
            OleDBCon.Close()
        Catch ex As Exception
            OleDBCon.Close()
            ' If ds exists but lacks the table, an empty one is added, so callers that index
            ' ds.Tables(sTableName) still get a table rather than Nothing.
            If ds IsNot Nothing AndAlso Not ds.Tables.Contains(sTableName) Then ds.Tables.Add(sTableName)
            MessageBox.Show(ex.Message, "Data base error")
        End Try
    End Sub


    Private Sub FormatGridDisc()
        ''Purpose: defining data grid control designed table
        Dim tsDefaultStyle As New DataGridTableStyle

        With dgrDisc
            .TableStyles.Clear()
            .ResetText()
        End With
        ' Must match the table name that Refresh_Disc passes to fillTables ("Disc"), or the
        ' DataGrid ignores this style.
        tsDefaultStyle.MappingName = "Disc"     'default table name assigned to grid

        Dim TextColumn0 As New DataGridTextBoxColumn
        With TextColumn0
            .HeaderText = "DiscChargeId"
            .MappingName = "DiscChargeId"
            ' Width 0 hides the id, but the column still holds index 0, keeping English at 1,
            ' Chinese at 2, AmtPc at 3 and Amt at 4 for Refresh_Disc and the MouseDown handler.
            .Width = 0
            .Alignment = HorizontalAlignment.Left
        End With
        Dim TextColumn1 As New DataGridTextBoxColumn
        With TextColumn1
            If Language = "Chinese" Then
                .HeaderText = "英文描述"
            Else
                .HeaderText = "Description"
            End If

            .MappingName = "English"
            .Width = 250
            .Alignment = HorizontalAlignment.Left
        End With
        Dim TextColumn2 As New DataGridTextBoxColumn
        With TextColumn2
            If Language = "Chinese" Then
                .HeaderText = "中文描述"
            Else
                .HeaderText = "Second Language"
            End If

            .MappingName = "Chinese"
            ' Hidden like the id column, yet MouseDown still reads it through Item(row, 2).
            .Width = 0
            .Alignment = HorizontalAlignment.Left
        End With
        Dim TextColumn3 As New DataGridTextBoxColumn
        With TextColumn3
            If Language = "Chinese" Then
                .HeaderText = "折扣百分数"
            Else
                .HeaderText = "Discount Rate  "
            End If

            ' AmtPc holds a fraction, so 15% shows here as 0.15.
            .MappingName = "AmtPc"
            .Width = 100
            .Alignment = HorizontalAlignment.Right
        End With
        Dim TextColumn4 As New DataGridTextBoxColumn
        With TextColumn4
            If Language = "Chinese" Then
                .HeaderText = "折扣额 ($)  "
            Else
                .HeaderText = "Discount ($)  "
            End If

            .MappingName = "Amt"
            .Width = 100
            .Alignment = HorizontalAlignment.Right
            .Format = "#.#0"
        End With
        With tsDefaultStyle.GridColumnStyles
            .AddRange(New DataGridColumnStyle() {TextColumn0, TextColumn1, TextColumn2, TextColumn3, TextColumn4})
        End With
        dgrDisc.TableStyles.Add(tsDefaultStyle)
    End Sub

    Private Sub ClearInput()
        txtEnglishDesc.Text = ""
        txtChineseDesc.Text = ""
        txtDiscountPC.Text = ""
        txtDiscountAmt.Text = ""
        txtEnglishDesc.Focus()
        ' Resets the form to insert mode, so the next save adds a new row instead of replacing the
        ' one last clicked.
        bNew = True
    End Sub


    Public Function chkDuplicate() As Boolean
        'check if English code has been used already
        sSQL = "SELECT * FROM DiscCharge WHERE (Type='Disc' OR Type='DiscPc') AND English=?"
        Try
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            ' Parentheses are stripped the same way Save_New strips them before storing, so "Staff
            ' (A)" is checked as "Staff A".
            cmd.Parameters.AddWithValue("?", Trim(txtEnglishDesc.Text.Replace("(", "").Replace(")", "")))
            Dim rdrX As OleDb.OleDbDataReader
            rdrX = cmd.ExecuteReader
            If rdrX.Read Then
                chkDuplicate = True
            Else
                chkDuplicate = False
            End If
            OleDBCon.Close()
        Catch ex As Exception
            ' On a database error the message is shown and the result is True.
            OleDBCon.Close()
            chkDuplicate = True
            MessageBox.Show(ex.Message, "Data base error")
        End Try
    End Function

    Public Function ValidateData() As Boolean

        ' Checks run in order and stop at the first failure, focusing the box to fix; only the
        ' percentage gets a range check, and amounts have none.
        If Trim(txtEnglishDesc.Text) = "" Then
            If Language = "Chinese" Then
                MsgBox("请输入英文描述", MsgBoxStyle.Information)
            Else
                MsgBox("Please enter English Description", MsgBoxStyle.Information)
            End If

            txtEnglishDesc.Focus()
            Return False
        ElseIf Trim(txtDiscountPC.Text) = "" And Trim(txtDiscountAmt.Text) = "" Then
            If Language = "Chinese" Then
                MsgBox("请输入折扣率或折扣额", MsgBoxStyle.Information)

            Else
                MsgBox("Please enter the Discount Percentage or Amount", MsgBoxStyle.Information)

            End If


            txtDiscountPC.Focus()
            Return False
        ElseIf Trim(txtDiscountPC.Text) <> "" Then
            ' A rate such as "150" is rejected here; exactly 100 is allowed.
            If Double.Parse(txtDiscountPC.Text) > 100 Then
                If Language = "Chinese" Then
                    MsgBox("无效折扣率", MsgBoxStyle.Information)

                Else
                    MsgBox("Invalid Discount %", MsgBoxStyle.Information)

                End If

                txtDiscountPC.Focus()
                Return False
            End If
        End If
        ' A blank second-language description takes the English text, so the Chinese column is
        ' never saved empty.
        If Trim(txtChineseDesc.Text) = "" Then txtChineseDesc.Text = txtEnglishDesc.Text
        Return True

    End Function

    Private Sub Refresh_Disc(ByVal iIndex As Integer, ByVal sSelectText As String)
        Dim bFound As Boolean
        Dim iRowCnt As Integer
        ' Any nonzero index reuses the existing table style and only reloads the data.
        If iIndex = 0 Then FormatGridDisc() 'if new job, always format grid


        sSQL = "SELECT * FROM DiscCharge WHERE (Type='Disc' OR Type='DiscPc') ORDER BY English"
        fillTables(sSQL, "Disc")
        ' Stops the grid from showing a blank new-row line for typing records in directly.
        ds.Tables("Disc").DefaultView.AllowNew = False
        dgrDisc.DataSource = ds.Tables("Disc")
        bFound = False

        If sSelectText <> "" Then
            For iRowCnt = 0 To ds.Tables("Disc").Rows.Count - 1
                ' Matches on column 1 (English) with both sides trimmed; the first match wins.
                If Trim(dgrDisc.Item(iRowCnt, 1)) = Trim(sSelectText) Then
                    dgrDisc.CurrentRowIndex = iRowCnt 'alway set the current row to be highlighted
                    dgrDisc.Select(iRowCnt) 'highight this row

                    bFound = True
                    Exit For
                End If
            Next
        End If

        ' With no match, or no text given, the first row is selected if the table has any rows.
        If Not bFound Then
            If ds.Tables("Disc").Rows.Count > 0 Then
                dgrDisc.CurrentRowIndex = 0
                dgrDisc.Select(0)
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim iAns As Integer
        ' A position below zero means the bound table has no current row, so there is nothing to
        ' delete.
        If Me.BindingContext(ds, "Disc").Position < 0 Then
            Exit Sub
        Else
            If Language = "Chinese" Then
                iAns = MsgBox("你肯定要删除它吗?", MsgBoxStyle.YesNo, "Confirm Delete")
            Else
                iAns = MsgBox("You are about to delete 1 Item." & ControlChars.CrLf & "If you click YES, you won't be able to undo this delete operation." & ControlChars.CrLf & "Are you sure you want to delete this record?", MsgBoxStyle.YesNo, "Confirm Delete")
            End If
            If iAns = vbYes Then
                Delete_Disc()
                ClearInput()
            End If
        End If
    End Sub

    Private Sub Delete_Disc()
        Try
            Dim xRow As DataRow
            Dim lDiscId As Integer
            ' Reads through DefaultView, as the grid shows it, so CurrentRowIndex maps to the row
            ' the user picked.
            xRow = ds.Tables("Disc").DefaultView(dgrDisc.CurrentRowIndex).Row
            lDiscId = Integer.Parse(xRow("DiscChargeId").ToString())
            sSQL = "Delete from DiscCharge where DiscChargeId=" & lDiscId
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.ExecuteNonQuery()
            ' The row is removed from the local table only after the database delete succeeds, so
            ' the grid updates without a reload.
            ds.Tables("Disc").Rows.Remove(xRow)
        Catch ex As Exception
            MessageBox.Show("Database error on deleting disc setting")
        Finally
            OleDBCon.Close()
        End Try
    End Sub
    Private Sub rdoPc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPc.CheckedChanged
        ' sType is set before the Checked test, so it changes on either change of this button's
        ' state.
        sType = "DiscPc"
        If rdoPc.Checked = True Then
            txtDiscountPC.Visible = True
            lblPC.Visible = True
            txtDiscountPC.Enabled = True
            txtDiscountAmt.Visible = False
            ' Clearing the hidden amount makes Val return 0 for it on save, so only the percentage
            ' is stored nonzero.
            txtDiscountAmt.Text = ""
            txtDiscountPC.Focus()
        End If
    End Sub

    Private Sub rdoAmt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAmt.CheckedChanged
        sType = "Disc"
        If rdoAmt.Checked = True Then
            txtDiscountAmt.Visible = True
            txtDiscountAmt.Enabled = True

            txtDiscountPC.Visible = False
            lblPC.Visible = False
            ' Clearing the hidden percentage makes the stored AmtPc 0, which MouseDown later reads
            ' as an amount entry.
            txtDiscountPC.Text = ""
            txtDiscountAmt.Focus()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click


        Try
            Dim iDiscId As Integer
            Dim sOldEnglish As String = ""
            If ValidateData() = False Then Exit Sub
            ' An edit is a fresh insert followed by a delete of the old row, so the saved record
            ' gets a new id. Keeping the same description does not trip the duplicate check.
            If bNew = False Then
                iDiscId = Integer.Parse(ds.Tables("Disc").DefaultView(dgrDisc.CurrentRowIndex)("DiscChargeId").ToString)
                sOldEnglish = ds.Tables("Disc").DefaultView(dgrDisc.CurrentRowIndex)("English").ToString
            End If
            ' The description comparison ignores case, so renaming "Staff" to "STAFF" skips the
            ' database check.
            If (bNew OrElse String.Compare(Trim(txtEnglishDesc.Text.Replace("(", "").Replace(")", "")), Trim(sOldEnglish), True) <> 0) AndAlso chkDuplicate() = True Then
                If Language = "Chinese" Then
                    MsgBox("英文描述已被使用", MsgBoxStyle.Information)

                Else
                    MsgBox("Description has been used", MsgBoxStyle.Information)

                End If
                txtEnglishDesc.Text = ""
                txtEnglishDesc.Focus()
                Exit Sub
            End If
            Save_New()
            ' The old row is deleted only if the insert succeeded (bSaved), so a failed insert
            ' leaves the original record in place.
            If bNew = False AndAlso bSaved Then
                sSQL = "DELETE FROM DiscCharge WHERE DiscChargeId = " & iDiscId
                OleDBCon.Open()
                cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
                cmd.ExecuteNonQuery()
                OleDBCon.Close()
                ' Reloads again so the deleted old row leaves the grid and the new row is
                ' highlighted.
                Refresh_Disc(1, txtEnglishDesc.Text)
            End If
            txtEnglishDesc.Focus()
        Catch ex As Exception
            OleDBCon.Close()
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, Me.Text)
        End Try
        ' Runs after success and after a caught error alike, always returning the form to insert
        ' mode.
        ClearInput()
    End Sub

    Private Sub Save_New()
        'Save disc into table
        txtEnglishDesc.Text = txtEnglishDesc.Text.Replace("(", "").Replace(")", "")
        txtChineseDesc.Text = txtChineseDesc.Text.Replace("(", "").Replace(")", "")
        AddNew_Disc()


        Refresh_Disc(1, txtEnglishDesc.Text)
    End Sub
    Private Sub AddNew_Disc()
        Try
            ' Reset first so that any failure below leaves bSaved False for btnSave_Click.
            bSaved = False
            Dim iID As Integer, rdrX As OleDb.OleDbDataReader, dPc As Double
            sSQL = "SELECT Top 1 * FROM DiscCharge ORDER BY DiscChargeId DESC"
            OleDBCon.Open()

            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            rdrX = cmd.ExecuteReader
            If rdrX.Read Then
                ' The next id is one above the highest existing id: if the highest is 41 the new
                ' row gets 42; an empty table starts at 1.
                iID = Integer.Parse(rdrX("DiscChargeId").ToString) + 1
            Else
                iID = 1
            End If
            OleDBCon.Close()
            ' Val reads the leading number and gives 0 for blank text, so "15" stores 0.15 and a
            ' blank percentage stores 0.
            dPc = Val(Me.txtDiscountPC.Text) / 100
            sSQL = "INSERT INTO DiscCharge(DiscChargeId,Type,English,Chinese,Amt,AmtPc) VALUES(" & iID & ",?,?,?," & Math.Round(Val(Me.txtDiscountAmt.Text), 2) & "," & dPc & ")"
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            ' OleDb parameters are positional, so these three must be added in the order of the ?
            ' marks: Type, English, Chinese. If neither radio button has been touched, sType is
            ' Nothing and an empty type is stored.
            cmd.Parameters.AddWithValue("?", If(sType, ""))
            cmd.Parameters.AddWithValue("?", Me.txtEnglishDesc.Text)
            cmd.Parameters.AddWithValue("?", Me.txtChineseDesc.Text.ToString)
            cmd.ExecuteNonQuery()
            OleDBCon.Close()
            bSaved = True
        Catch ex As Exception
            OleDBCon.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub dgrDisc_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrDisc.MouseUp
        'assisting picking up the right row in datagrid
        Dim pt As New Point(e.X, e.Y)
        Dim hti As DataGrid.HitTestInfo
        hti = dgrDisc.HitTest(pt)
        If hti.Type = DataGrid.HitTestType.Cell Then
            ' Setting the current cell and selecting the row keeps CurrentRowIndex on the clicked
            ' row, which Delete_Disc and btnSave_Click read.
            dgrDisc.CurrentCell = New DataGridCell(hti.Row, hti.Column)
            dgrDisc.Select(hti.Row)
        End If
    End Sub

    Private Sub dgrDisc_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrDisc.MouseDown
        ' Any button other than left shows a message and loads nothing.
        If e.Button <> MouseButtons.Left Then
            MsgBox("Please user left button click!")
            Exit Sub
        End If
        Dim myDg As DataGrid
        myDg = CType(sender, DataGrid)
        Dim hti As DataGrid.HitTestInfo
        hti = myDg.HitTest(e.X, e.Y)

        If hti.Type = DataGrid.HitTestType.Cell Or _
          hti.Type = DataGrid.HitTestType.RowHeader Then
            txtEnglishDesc.Text = myDg.Item(hti.Row, 1).ToString
            txtChineseDesc.Text = myDg.Item(hti.Row, 2).ToString
            ' The stored fraction is scaled back to percent, so 0.15 shows as 15.
            txtDiscountPC.Text = (Double.Parse(myDg.Item(hti.Row, 3).ToString) * 100).ToString
            ' Fixed two decimals, so an amount of 5 shows as "5.00".
            txtDiscountAmt.Text = String.Format("{0:f2}", myDg.Item(hti.Row, 4))
            txtEnglishDesc.Enabled = True
            txtChineseDesc.Enabled = True
            rdoPc.Enabled = True
            rdoAmt.Enabled = True

            ' A nonzero percentage selects percent mode; otherwise the row is treated as a fixed
            ' amount.
            If Double.Parse(txtDiscountPC.Text) <> 0 Then
                rdoPc.Checked = True
                txtDiscountPC.Visible = True
                txtDiscountPC.Enabled = True
            Else
                rdoAmt.Checked = True
                txtDiscountAmt.Visible = True
                txtDiscountAmt.Enabled = True
            End If
            ' Edit mode: the next save inserts a replacement and deletes this row's id.
            bNew = False
            btnSave.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Accepts digits, control keys such as Backspace, and a single decimal point; typing "." into
    ''' "12." is blocked, and a minus sign can never be typed.
    ''' </summary>
    Private Sub txtBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
    txtDiscountPC.KeyPress, txtDiscountAmt.KeyPress
        ' Declare a TextBox variable to access Sender correctly.
        Dim myTextBox As TextBox
        ' Set myTextBox to point to the TextBox control 
        ' that caused the KeyPress event.
        myTextBox = CType(sender, TextBox)
        ' If the keystroke is a control character, process 
        ' it normally; otherwise, process it specially.
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            ' No body is needed here unless you want 
            ' something explicit to happen.
        ElseIf e.KeyChar = "." And myTextBox.Text.IndexOf(".") = -1 Then
            ' "." is allowed if the text has no "." yet.
        Else
            ' Do not process the keystroke. 
            e.Handled = True
        End If
    End Sub

    Private Sub LanguageSwitch()
        ' Only Chinese changes the captions; any other language keeps the designer's text.
        If Language = "Chinese" Then
            lblTitle.Text = "折扣设置"
            lblEnglishDesc.Text = "英文描述"
            lblChineseDesc.Text = "中文描述"
            rdoPc.Text = "折扣率(%)"
            rdoAmt.Text = "折扣额($)"
            dgrDisc.CaptionText = "折扣表"
            btnAdd.Text = "添加"
            btnSave.Text = "存檔"
            btnDelete.Text = "删除"
            btnExit.Text = "退出"
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ClearInput()
        ' Enables Save for a new entry; ClearInput has already set bNew to True.
        btnSave.Enabled = True
        txtEnglishDesc.Focus()
    End Sub

End Class
