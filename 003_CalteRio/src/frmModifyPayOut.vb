' Maintains cash payout records in the PayOut table through OleDb: rows are loaded into a DataGrid
' ordered by PayTo, a clicked row is copied into the text boxes for editing, and Save inserts or
' updates while Delete removes the current row. The bNew flag decides between insert and update;
' ClearInput sets it and clicking a row clears it. iPayId carries the key of the row being edited
' or just inserted so Refresh_PayOut can reselect it after reloading. Every database method opens
' and closes the shared connection itself.
Imports System.Data.OleDb

Public Class frmModifyPayOut
    ''' <summary>
    ''' True means the next Save inserts a new row; False means it updates the row picked in the
    ''' grid.
    ''' </summary>
    Private bNew As Boolean = False
    Private ControlKey As Boolean = False
    ''' <summary>
    ''' Key of the row being edited or just inserted; Refresh_PayOut searches the grid for it to
    ''' restore the selection.
    ''' </summary>
    Private iPayId As Integer

    Private Sub frmModifyPayOut_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        init()
        LanguageSwitch()
        ' Index 0 makes Refresh_PayOut build the grid's table style before the data is bound;
        ' later refreshes pass 1 and keep that style.
        Refresh_PayOut(0)
        ClearInput()
    End Sub

    Private Sub init()
        PPayOut.Left = (Me.Width - PPayOut.Width) / 2
        ' Centers the panel on the form, then raises it 20 pixels above true center.
        PPayOut.Top = (Me.Height - PPayOut.Height) / 2 - 20
    End Sub

    Private Sub Save_New()
        AddNew()
        ' Reloads the grid; AddNew has set iPayId to the new key, so the new row becomes the
        ' selected one.
        Refresh_PayOut(1)
    End Sub

    ''' <summary>
    ''' Replaces ds with a fresh DataSet on every call, so the grid must be rebound afterwards, as
    ''' Refresh_PayOut does.
    ''' </summary>
    Private Sub fillTables(ByVal sSQL As String, ByVal sTableName As String)
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            da = New OleDbDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds, sTableName)
        Catch Exp As Exception
            ' On failure an empty table with the requested name is added so callers that index
            ' ds.Tables(sTableName) still find a table.
            If ds IsNot Nothing AndAlso Not ds.Tables.Contains(sTableName) Then ds.Tables.Add(sTableName)
            MessageBox.Show(Exp.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try
    End Sub

    Private Sub FormatPayOut()
        Dim dgStyle As New DataGridTableStyle
        With dgrPayOut
            .TableStyles.Clear()
            .ResetText()
            .ReadOnly = True
            .PreferredRowHeight = 25
        End With
        ' The style applies only while the grid is bound to a table named PayOut, the name
        ' Refresh_PayOut passes to fillTables.
        dgStyle.MappingName = "PayOut"

        Dim PayIdTextColumn As New DataGridTextBoxColumn
        With PayIdTextColumn
            .HeaderText = "PayId"
            .MappingName = "PayId"
            ' Width 0 hides the key while keeping it at column index 0, which Refresh_PayOut and
            ' the mouse handlers read by position.
            .Width = 0
            .Alignment = HorizontalAlignment.Left
        End With

        Dim PayDateTextColumn As New DataGridTextBoxColumn
        With PayDateTextColumn
            If Language = "Chinese" Then
                .HeaderText = "日期"
            Else
                .HeaderText = "Date"
            End If
            .MappingName = "PayDate"
            .Width = 150
            .Alignment = HorizontalAlignment.Left
        End With

        Dim PayToTextColumn As New DataGridTextBoxColumn
        With PayToTextColumn
            If Language = "Chinese" Then
                .HeaderText = "收款人"
            Else
                .HeaderText = "Pay To"
            End If
            .MappingName = "PayTo"
            .Width = 200
            .Alignment = HorizontalAlignment.Left
        End With

        Dim AmountTextColumn As New DataGridTextBoxColumn
        With AmountTextColumn
            If Language = "Chinese" Then
                .HeaderText = "金额"
            Else
                .HeaderText = "Amount"
            End If
            .MappingName = "Amount"
            .Width = 150
            .Alignment = HorizontalAlignment.Left
        End With

        Dim DescriptionTextColumn As New DataGridTextBoxColumn
        With DescriptionTextColumn
            If Language = "Chinese" Then
                .HeaderText = "用途"
            Else
                .HeaderText = "Description"
            End If
            .MappingName = "Description"
            .Width = 150
            .Alignment = HorizontalAlignment.Left
        End With

        With dgStyle.GridColumnStyles
            ' This order fixes the cell indexes used elsewhere: 0 PayId, 1 PayDate, 2 PayTo, 3
            ' Amount, 4 Description.
            .AddRange(New DataGridColumnStyle() {PayIdTextColumn, PayDateTextColumn, PayToTextColumn, AmountTextColumn, DescriptionTextColumn})
        End With
        dgrPayOut.TableStyles.Add(dgStyle)
    End Sub

    Private Sub AddNew()
        Try
            sSQL = "SELECT Top 1 * FROM PayOut ORDER BY PayId DESC"
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            Dim dr As OleDbDataReader = cmd.ExecuteReader   ' must be one or zero row
            If dr.Read Then
                ' The new key is the highest existing PayId plus one; for example a highest key of
                ' 41 gives 42, and an empty table gives 1.
                iPayId = dr.Item("PayId") + 1
            Else
                iPayId = 1
            End If
            OleDBCon.Close()
        Catch Exp As Exception
            MsgBox(Exp.Message)
            OleDBCon.Close()
        End Try
        Try
            OleDBCon.Open()
            ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls must
            ' follow this column order.
            sSQL = "INSERT INTO PayOut(PayId,PayDate,PayTo,Amount,Description) VALUES(?,?,?,?,?)"
            cmd = New OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@PayId", iPayId)
            cmd.Parameters.AddWithValue("@PayDate", txtPayDate.Text)
            cmd.Parameters.AddWithValue("@PayTo", txtPayTo.Text)
            ' A text that is not a number, such as a lone ".", makes Double.Parse throw; the Catch
            ' below shows the message and no row is inserted.
            cmd.Parameters.AddWithValue("@Amount", Double.Parse(txtAmt.Text))
            cmd.Parameters.AddWithValue("@Description", txtDescription.Text)
            cmd.ExecuteNonQuery()
        Catch Exp As Exception
            MsgBox(Exp.Message)
        Finally
            OleDBCon.Close()
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim iMsgBox As Integer
        ' A negative position means the table has no current row, for example when it is empty, so
        ' there is nothing to delete.
        If Me.BindingContext(ds, "PayOut").Position < 0 Then
            Exit Sub
        Else
            If Language = "Chinese" Then
                iMsgBox = MsgBox("你肯定要删除它吗?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete")
            Else
                iMsgBox = MsgBox("You are about to delete 1 record." + Chr(13) + Chr(10) + "If you click YES, you won't be able to undo this delete operation." + Chr(13) + Chr(10) + "Are you sure you want to delete this record?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete")
            End If

            ' Only a Yes answer deletes; the form is then cleared so the next Save inserts instead
            ' of updating the removed row.
            If iMsgBox = MsgBoxResult.Yes Then
                Delete_PayOut()
                ClearInput()
            End If
        End If
    End Sub

    Private Sub Delete_PayOut()
        Dim dr As DataRow
        Try
            ' The grid's current row index is used as the row index in the table's default view,
            ' which is the list the grid shows, in the same order.
            dr = ds.Tables("PayOut").DefaultView(dgrPayOut.CurrentRowIndex).Row
            Dim Id As Integer = dr.Item("PayId")
            ' Id is an Integer, so the concatenation yields a plain numeric literal in the SQL
            ' text.
            sSQL = "DELETE FROM PayOut WHERE PayId=" & Id
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            cmd.ExecuteNonQuery()
            ' Runs only when the DELETE succeeded, since an exception jumps to Catch; removing the
            ' local row updates the grid without a reload.
            ds.Tables("PayOut").Rows.Remove(dr)
        Catch ex As Exception
            MessageBox.Show("Database error on deleting disc setting")
        Finally
            OleDBCon.Close()
        End Try
    End Sub

    Private Sub LanguageSwitch()
        ' Only the Chinese texts are set here; any other language keeps the texts the controls
        ' already have.
        If Language = "Chinese" Then
            lblTitle.Text = "现金支出"

            lblDate.Text = "日期"
            lblPayTo.Text = "收款人"
            lblAmt.Text = "金额"
            lblDescription.Text = "用途"
            dgrPayOut.CaptionText = "现金支出表"
            btnSave.Text = "存档"
            btnDelete.Text = "删除"
            btnExit.Text = "退出"
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' ValidateData shows its own message and focuses the field in error, so a failure just
        ' ends the click.
        If Not ValidateData() Then
            Exit Sub
        End If

        Try
            If bNew = True Then
                Save_New()
            Else
                ' The key comes from the grid's current row, which MouseUp moves to the clicked
                ' row.
                iPayId = ds.Tables("PayOut").DefaultView(dgrPayOut.CurrentRowIndex)("PayId")
                ' Parameters are added below in exactly this placeholder order, with PayId last
                ' for the WHERE clause.
                sSQL = "UPDATE PayOut SET PayDate=?,PayTo=?,Description=?,Amount=? WHERE PayId=?"
                OleDBCon.Open()
                cmd = New OleDbCommand(sSQL, OleDBCon)
                cmd.Parameters.AddWithValue("@PayDate", txtPayDate.Text)
                cmd.Parameters.AddWithValue("@PayTo", txtPayTo.Text)
                cmd.Parameters.AddWithValue("@Description", txtDescription.Text)
                cmd.Parameters.AddWithValue("@Amount", Double.Parse(txtAmt.Text))
                cmd.Parameters.AddWithValue("@PayId", iPayId)
                cmd.ExecuteNonQuery()
                OleDBCon.Close()

                Refresh_PayOut(1)
            End If

            txtPayTo.Focus()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, Text)
        Finally
            ' Closing a connection that is already closed does nothing, so this is harmless after
            ' the explicit Close above.
            OleDBCon.Close()
        End Try

        ' Runs even after an error, so bNew returns to True and the next Save inserts.
        ClearInput()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub Refresh_PayOut(ByVal iIndex As Integer)
        ' Any value other than 0 skips rebuilding the table style.
        If iIndex = 0 Then
            FormatPayOut()
        End If
        sSQL = "SELECT * FROM PayOut ORDER BY PayTo"
        fillTables(sSQL, "PayOut")
        ' Hiding the append row keeps the grid's row count equal to the table's row count, which
        ' the loop below depends on.
        ds.Tables("PayOut").DefaultView.AllowNew = False
        dgrPayOut.DataSource = ds.Tables("PayOut")
        Dim blnFound As Boolean = False
        Dim i As Integer
        For i = 0 To ds.Tables("PayOut").Rows.Count - 1
            ' Rows are sorted by PayTo, so a key's row index differs from the key; for example
            ' iPayId 42 may sit at row 3, found by comparing the hidden column 0.
            If Trim(dgrPayOut.Item(i, 0)) = iPayId Then
                dgrPayOut.CurrentRowIndex() = i
                dgrPayOut.Select(i)
                blnFound = True
                Exit For
            End If
        Next
        ' When the key is absent, such as after a delete or on first load, the first row is
        ' selected if any rows exist.
        If Not blnFound Then
            If ds.Tables("PayOut").Rows.Count > 0 Then
                dgrPayOut.CurrentRowIndex() = 0
                dgrPayOut.Select(0)
            End If
        End If
    End Sub

    Private Sub txtBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmt.KeyPress
        Dim sCurrentField As TextBox
        sCurrentField = sender
        ' Accepts digits, control keys such as Backspace, and one period; setting e.Handled
        ' discards every other key.
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            ' assume any cntrl key is okay

        ElseIf e.KeyChar = "." And sCurrentField.Text.IndexOf(".") = -1 Then
            ' check if "." exists if not allow

        Else
            e.Handled = True

        End If
    End Sub

    Private Sub ClearInput()
        ' The date box defaults to today as text, and bNew becomes True so the next Save inserts.
        txtPayDate.Text = Date.Today
        txtPayTo.Text = ""
        txtDescription.Text = ""
        txtAmt.Text = ""
        bNew = True
    End Sub

    Private Sub dgrPayOut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrPayOut.MouseUp
        Dim myHitP As New Point(e.X, e.Y)
        Dim myHitTest As DataGrid.HitTestInfo = dgrPayOut.HitTest(myHitP)
        If myHitTest.Type = DataGrid.HitTestType.Cell Then
            ' Moving the current cell keeps CurrentRowIndex, used by Save and Delete, on the row
            ' that was clicked.
            dgrPayOut.CurrentCell = New DataGridCell(myHitTest.Row, myHitTest.Column)
            dgrPayOut.Select(myHitTest.Row)
        End If
    End Sub

    Private Sub dgrPayOut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrPayOut.MouseDown
        ' Any button other than the left one only shows the message and leaves the inputs
        ' unchanged.
        If Not e.Button = MouseButtons.Left Then
            MsgBox("Please user left button click!")
            Exit Sub
        End If
        Dim myDataGrid As DataGrid = CType(sender, DataGrid)
        Dim myHitTest As DataGrid.HitTestInfo = myDataGrid.HitTest(e.X, e.Y)
        ' Both a cell and the row header select a row; the cells are then copied into the inputs
        ' by the column indexes set in FormatPayOut.
        If myHitTest.Type = DataGrid.HitTestType.Cell Or myHitTest.Type = DataGrid.HitTestType.RowHeader Then
            iPayId = myDataGrid.Item(myHitTest.Row, 0)
            txtPayDate.Text = myDataGrid.Item(myHitTest.Row, 1)
            txtPayTo.Text = myDataGrid.Item(myHitTest.Row, 2)
            If Trim(myDataGrid.Item(myHitTest.Row, 3)) <> "" Then
                txtAmt.Text = myDataGrid.Item(myHitTest.Row, 3)
            Else
                txtAmt.Text = ""
            End If
            If Trim(myDataGrid.Item(myHitTest.Row, 4)) <> "" Then
                txtDescription.Text = myDataGrid.Item(myHitTest.Row, 4)
            Else
                txtDescription.Text = ""
            End If
            ' Marks the inputs as an existing row so Save updates instead of inserting.
            bNew = False
            btnSave.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Checks Pay To and then Amount; the first empty one gets a message and focus, and False is
    ''' returned, while the date is not checked.
    ''' </summary>
    Function ValidateData() As Boolean
        If txtPayTo.Text = "" Then
            If Language = "Chinese" Then
                MessageBox.Show("請輸入收款人 !", "Invalid Input", MessageBoxButtons.OK)
            Else
                MessageBox.Show("Please Input Pay To !", "Invalid Input", MessageBoxButtons.OK)
            End If
            txtPayTo.Focus()
            Return (False)
        ElseIf txtAmt.Text = "" Then
            If Language = "Chinese" Then
                MessageBox.Show("請輸入金額 !", "Invalid Input", MessageBoxButtons.OK)
            Else
                MessageBox.Show("Please Input Amount !", "Invalid Input", MessageBoxButtons.OK)
            End If
            txtAmt.Focus()
            Return (False)
        End If

        Return (True)
    End Function

End Class
