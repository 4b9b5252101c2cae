Imports System.Data.OleDb
''' <summary>
''' The products screen, the counterpart of frmMenu for retail: product categories (Category rows
''' with f1='P', kept through frmCategory("P")) and their SaleItem rows with price, tax, commission
''' and stock.
''' </summary>
Public Class frmSaleItem

    ''' <summary>
    ''' True makes Save insert a new row. A click on an item sets it False and iMenuId to that
    ''' item's MenuId.
    ''' </summary>
    Private bNew As Boolean = True
    ''' <summary>
    ''' cID is the selected category's CategoryId, or 0 when there is no category, and ClearInput
    ''' then disables the detail group and Save. iMenuId is the picked item's MenuId, and it is 0
    ''' after ClearInput.
    ''' </summary>
    Private cID, iMenuId As Integer
    ''' <summary>
    ''' Both tables are bound directly to their grids, so a grid row index is also the index of the
    ''' row in its table.
    ''' </summary>
    Private dtCategory, dtItem As DataTable

    Private Sub frmSaleItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LanguageSwitch()
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2
        FormatGrids()
        Load_Category()
    End Sub

    ''' <summary>
    ''' The shared connection is opened and closed for each query. On an error the message is shown
    ''' and an empty table with the given name is still returned, so the grids can always bind.
    ''' </summary>
    Private Function FillTable(ByVal sSQL As String, ByVal sTableName As String) As DataTable
        Dim dt As New DataTable(sTableName)
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            da = New OleDbDataAdapter(cmd)
            da.Fill(dt)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try
        Return dt
    End Function

    Private Sub FormatGrids()
        Dim tsCategory As New DataGridTableStyle
        ' The mapping name must match the table name that FillTable gives, or the grid shows its
        ' default columns instead of this style.
        tsCategory.MappingName = "Category"
        ' With sorting off, grid row order stays the same as DataTable order, which both MouseDown
        ' handlers rely on.
        tsCategory.AllowSorting = False
        Dim colCategory As New DataGridTextBoxColumn
        ' The single visible column shows the Chinese or English name field, depending on the
        ' language.
        colCategory.MappingName = IIf(Language = "Chinese", "Chinese", "English")
        colCategory.HeaderText = IIf(Language = "Chinese", "类别", "Description")
        colCategory.Width = 150
        tsCategory.GridColumnStyles.Add(colCategory)
        dgrCategory.TableStyles.Clear()
        dgrCategory.TableStyles.Add(tsCategory)

        ' The column, header and width arrays are parallel, six entries each, and are paired by
        ' position.
        Dim sColumns() As String = {"Code", "English", "Price", "Tax", "EmpCommission", "InStock"}
        Dim sHeaders() As String = {"Code", "Description", "Price", "Tax", "Commission", "In Stock"}
        If Language = "Chinese" Then sHeaders = New String() {"代号", "名称", "价格", "税", "佣金", "库存"}
        Dim iWidths() As Integer = {80, 240, 80, 60, 80, 80}
        dgrItem.TableStyles.Clear()
        dgrItem.TableStyles.Add(TextColumnsStyle("SaleItem", sColumns, sHeaders, iWidths, "Price"))
    End Sub

    ''' <summary>
    ''' Lists the product categories and shows the first one's items, or none.
    ''' </summary>
    Private Sub Load_Category()
        ' Only rows with f1='P' are product categories; frmCategory("P") maintains the same set.
        dtCategory = FillTable("SELECT * FROM Category WHERE f1='P' ORDER BY English ASC", "Category")
        ' The list offers no new-row line (an empty grid with one fails on focus).
        dtCategory.DefaultView.AllowNew = False
        dgrCategory.DataSource = dtCategory
        If dtCategory.Rows.Count > 0 Then
            dgrCategory.CurrentRowIndex = 0
            dgrCategory.Select(0)
            cID = dtCategory.Rows(0)("CategoryId")
        Else
            cID = 0
        End If
        ' With cID 0 this loads no items and leaves the detail area disabled.
        Refresh_Item()
    End Sub

    Private Sub Refresh_Item()
        dtItem = FillTable("SELECT * FROM SaleItem WHERE CategoryId=" & cID & " ORDER BY English", "SaleItem")
        dtItem.DefaultView.AllowNew = False
        dgrItem.DataSource = dtItem
        ' Every reload, including the one after Save or Delete, returns the form to new-item mode.
        ClearInput()
    End Sub

    Private Sub ClearInput()
        txtCode.Text = ""
        txtEnglish.Text = ""
        txtChinese.Text = ""
        txtPrice.Text = ""
        txtInStock.Text = ""
        ' These are the defaults for a new item: taxed, and without commission.
        ChkTax.Checked = True
        chkCommission.Checked = False
        bNew = True
        iMenuId = 0
        ' With no category selected there is nowhere to save a new item.
        grpItemDetail.Enabled = cID > 0
        btnSave.Enabled = cID > 0
    End Sub

    Private Sub dgrCategory_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrCategory.MouseDown
        Dim hti As DataGrid.HitTestInfo = dgrCategory.HitTest(e.X, e.Y)
        ' A click that is not on a row gives Row -1 and is ignored.
        If hti.Row < 0 Then Exit Sub
        dgrCategory.CurrentRowIndex = hti.Row
        dgrCategory.Select(hti.Row)
        ' Picking a category reloads its items and clears the input.
        cID = dtCategory.Rows(hti.Row)("CategoryId")
        Refresh_Item()
    End Sub

    Private Sub dgrItem_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrItem.MouseDown
        Dim hti As DataGrid.HitTestInfo = dgrItem.HitTest(e.X, e.Y)
        ' Clicks on column headers or blank space are ignored.
        If hti.Type <> DataGrid.HitTestType.Cell And hti.Type <> DataGrid.HitTestType.RowHeader Then Exit Sub
        dgrItem.CurrentRowIndex = hti.Row
        dgrItem.Select(hti.Row)

        ' The grid does not sort, so its row index is the DataTable row index.
        With dtItem.Rows(hti.Row)
            iMenuId = .Item("MenuId")
            txtCode.Text = .Item("Code") & ""
            txtEnglish.Text = .Item("English") & ""
            txtChinese.Text = .Item("Chinese") & ""
            txtPrice.Text = .Item("Price") & ""
            txtInStock.Text = .Item("InStock") & ""
            ChkTax.Checked = (.Item("Tax") & "") = "Y"
            chkCommission.Checked = (.Item("EmpCommission") & "") = "Y"
        End With
        ' From here Save updates this item instead of inserting a new one.
        bNew = False
        grpItemDetail.Enabled = True
        btnSave.Enabled = True
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ClearInput()
        txtCode.Focus()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The names are stripped of apostrophes and trimmed before validation, so the duplicate
        ' check compares the same text that will be saved.
        txtEnglish.Text = Trim(txtEnglish.Text.Replace("'", ""))
        txtChinese.Text = Trim(txtChinese.Text.Replace("'", ""))
        If Not ValidateData() Then Exit Sub

        Try
            If bNew Then
                ' MenuId is unique over all products, not per category, because the stock update
                ' after a sale finds the row by MenuId alone.
                iMenuId = 1
                OleDBCon.Open()
                cmd = New OleDbCommand("SELECT MAX(MenuId) FROM SaleItem", OleDBCon)
                Dim dr As OleDbDataReader = cmd.ExecuteReader
                If dr.Read Then iMenuId = NullToZero(dr(0)) + 1
                ' The connection is closed here because the same shared connection is opened again
                ' below.
                OleDBCon.Close()
                ' Both statements take their nine values in the same order, so one parameter list
                ' serves both; in the UPDATE the last two values feed the WHERE clause.
                sSQL = "INSERT INTO SaleItem(Code,English,Chinese,Price,Tax,EmpCommission,InStock,CategoryId,MenuId) VALUES(?,?,?,?,?,?,?,?,?)"
            Else
                ' The update matches on both the category and MenuId of the picked item.
                sSQL = "UPDATE SaleItem SET Code=?,English=?,Chinese=?,Price=?,Tax=?,EmpCommission=?,InStock=? WHERE CategoryId=? AND MenuId=?"
            End If
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            ' Positional parameters, in the order of the ? marks.
            cmd.Parameters.AddWithValue("@Code", Trim(txtCode.Text))
            cmd.Parameters.AddWithValue("@English", txtEnglish.Text)
            cmd.Parameters.AddWithValue("@Chinese", txtChinese.Text)
            ' ValidateData has already rejected non-numeric text, so a blank price becomes 0 and
            ' "12.50" becomes 12.5.
            cmd.Parameters.AddWithValue("@Price", Val(txtPrice.Text))
            cmd.Parameters.AddWithValue("@Tax", YNValue(ChkTax.Checked))
            cmd.Parameters.AddWithValue("@EmpCommission", YNValue(chkCommission.Checked))
            ' The stock is rounded to a whole number, so "3.6" is saved as 4 and a blank as 0.
            cmd.Parameters.AddWithValue("@InStock", CInt(Val(txtInStock.Text)))
            cmd.Parameters.AddWithValue("@CategoryId", cID)
            cmd.Parameters.AddWithValue("@MenuId", iMenuId)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            OleDBCon.Close()
        End Try
        ' The list is reloaded even when saving failed, and the input is cleared either way.
        Refresh_Item()
    End Sub

    ''' <summary>
    ''' A name is required and must be new in its category; price and stock must be numbers when
    ''' given. A blank second-language name takes the English one.
    ''' </summary>
    Private Function ValidateData() As Boolean
        ' The checks run in order and only the first failing one is reported, except the duplicate
        ' scan, which sets the same message for each match.
        Dim sMsg As String = ""
        If txtEnglish.Text = "" Then
            sMsg = IIf(Language = "Chinese", "請輸入英文項目", "Please Input English Item.")
            txtEnglish.Focus()
        ElseIf Trim(txtPrice.Text) <> "" And Not IsNumeric(txtPrice.Text) Then
            sMsg = IIf(Language = "Chinese", "價格無效", "Price is Invalid")
            txtPrice.Focus()
        ElseIf Trim(txtInStock.Text) <> "" And Not IsNumeric(txtInStock.Text) Then
            sMsg = IIf(Language = "Chinese", "庫存無效", "In Stock is Invalid")
            txtInStock.Focus()
        Else
            For Each row As DataRow In dtItem.Rows
                ' Only the current category's items are checked. When editing, the item's own row
                ' is skipped by MenuId; for example, re-saving MenuId 7 as "Soap" passes, but a
                ' new "Soap" fails.
                If (row("English") & "") = txtEnglish.Text And (bNew OrElse row("MenuId") <> iMenuId) Then
                    sMsg = "Duplicate English Item"
                    txtEnglish.Focus()
                End If
            Next
        End If
        If sMsg <> "" Then
            MessageBox.Show(sMsg, "Invalid Input", MessageBoxButtons.OK)
            Return False
        End If
        ' The English name is copied only after validation has passed, so a blank Chinese name is
        ' saved as the English one.
        If txtChinese.Text = "" Then txtChinese.Text = txtEnglish.Text
        Return True
    End Function

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' In new-item mode no item is picked, so there is nothing to delete.
        If bNew Then Exit Sub

        Dim result As Integer
        If Language = "Chinese" Then
            result = MsgBox("你肯定要删除它吗?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm Delete")
        Else
            result = MsgBox("You are about to delete the selected items." & Chr(13) & Chr(10) & "If you click YES, you won't be able to undo this delete operation.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm Delete")
        End If
        If result = MsgBoxResult.Yes Then
            ' The delete matches on both the category and MenuId of the picked item, the same key
            ' the UPDATE uses.
            ExecuteNonQuery("DELETE FROM SaleItem WHERE CategoryId=" & cID & " AND MenuId=" & iMenuId)
            Refresh_Item()
        End If
    End Sub

    Private Sub btnCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCategory.Click
        cur = New frmCategory("P")
        ' The dialog is modal, so Load_Category runs only after the category editor is closed.
        cur.ShowDialog(Me)
        ' Categories may have been added, renamed or removed.
        Load_Category()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only Chinese replaces the captions; the grid headers are set separately in FormatGrids.
    ''' </summary>
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            Me.Text = "设置产品"
            lblCode.Text = "代号"
            lblEnglish.Text = "英文名"
            lblChinese.Text = "中文名"
            lblPrice.Text = "价格"
            lblInStock.Text = "库存"
            ChkTax.Text = "税"
            chkCommission.Text = "佣金"
            btnDelete.Text = "刪除"
            btnNew.Text = "增加"
            btnSave.Text = "存檔"
            btnExit.Text = "退出"
            btnCategory.Text = "类别"
            dgrCategory.CaptionText = "类别"
            dgrItem.CaptionText = "产品"
        End If
    End Sub

End Class
