' Maintains the service items stored in the Menu table, grouped by the Category rows whose f1 is
' 'S'. Clicking a category row resolves its CategoryId by its display name and reloads the item
' grid. Clicking an item row copies its columns into the detail controls and switches to update
' mode, while New switches to insert mode. Save validates the details, then either inserts with
' the next free MenuId in the category or updates the row found by category and English name, and
' reloads the grid with the saved item selected. Queries written out here open the shared OleDBCon
' and close it afterwards, and they reuse shared sSQL, cmd and ds values, so each query overwrites
' what the previous one left.
Imports System.Data.OleDb
Partial Public Class frmMenu
	''' <summary>
	''' True after a category load found at least one row; set on form load and again after the
	''' category dialog closes.
	''' </summary>
	Public bHasCategory As Boolean
	Public SizeType As String
	''' <summary>
	''' Set by the combo autocomplete: True when the typed text matched an item.
	''' </summary>
	Dim bMenuMatch As Boolean
	''' <summary>
	''' True means the next Save inserts a new item; clicking an item row sets it False so Save
	''' updates that row instead.
	''' </summary>
	Dim bNew As Boolean = True
       ''' <summary>
       ''' cID is the CategoryId of the category whose items are shown; menuID holds the MenuId most
       ''' recently looked up for an update or delete.
       ''' </summary>
       Dim cID, menuID As Integer

       ''' <summary>
       ''' While True, the combo autocomplete handler leaves the text alone.
       ''' </summary>
       Dim ControlKey As Boolean = False
       ''' <summary>
       ''' Result of the last duplicate check in Save_New; btnSave_Click reads it to keep the inputs
       ''' when an insert was refused.
       ''' </summary>
       Dim bDuplicate As Boolean

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()
       End Sub

	Private Sub frmMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		LanguageSwitch()

		' The / operator gives a Double here, which is rounded when it is assigned to the integer
		' position.
		pMain.Left = (Me.Width - pMain.Width) / 2

		pMain.Top = (Me.Height - pMain.Height) / 2

		If Load_Category() Then

               ' Column 0 of the category grid holds the name in the current language, which
               ' FindCategoryId matches against the same language column.
               cID = FindCategoryId(dgrCategory(dgrCategory.CurrentRowIndex, 0))
			Refresh_Menu(cID, "")
			bHasCategory = True
		Else
			bHasCategory = False

		End If

	End Sub

	''' <summary>
	''' Reloads the category list and reports whether it has a current row; a BindingContext
	''' position below zero means the table came back empty.
	''' </summary>
	Function Load_Category() As Boolean

		sSQL = "SELECT * FROM Category WHERE f1='S' ORDER BY English ASC"
		' fillTables replaces ds, so after this call ds holds only the Category table until the
		' next fillTables.
		fillTables(sSQL, "Category")
		FormatGridCategory()
		' Turning off AllowNew keeps the grid from showing a blank new-row line.
		ds.Tables("Category").DefaultView.AllowNew = False
		dgrCategory.DataSource = ds.Tables("Category")

		If Me.BindingContext(ds, "Category").Position < 0 Then
               Return False
           Else
               Me.dgrCategory.Select(dgrCategory.CurrentRowIndex)
               Return True
           End If
	End Function

       ''' <summary>
       ''' Loads the query result into a new DataSet stored in ds under sTableName, discarding the
       ''' tables ds held before. On failure it shows the error and, if ds exists, makes sure it has
       ''' a table of that name, so callers that index ds.Tables(sTableName) get an empty table
       ''' instead of Nothing.
       ''' </summary>
       Private Sub fillTables(ByVal sSQL As String, ByVal sTableName As String)
           Try
               OleDBCon.Open()
               cmd = New OleDbCommand(sSQL, OleDBCon)
               da = New OleDbDataAdapter(cmd)
               ds = New System.Data.DataSet
               da.Fill(ds, sTableName)
           Catch ex As Exception
               If ds IsNot Nothing AndAlso Not ds.Tables.Contains(sTableName) Then ds.Tables.Add(sTableName)
               MessageBox.Show(ex.Message, "Data base error")
           End Try
           ' Close sits after the Try so the connection is released whether or not the fill
           ' failed.
           OleDBCon.Close()
       End Sub

       ''' <summary>
       ''' Shows a single column, the category name in the current language; the mapping name
       ''' "Category" ties the style to the table name passed to fillTables.
       ''' </summary>
       Private Sub FormatGridCategory()
           Dim ts As New DataGridTableStyle()
           dgrCategory.TableStyles.Clear()
           dgrCategory.ResetText()

           ts.MappingName = "Category"
           ts.AllowSorting = False

           Dim col1 As New DataGridTextBoxColumn()
           With col1
               If Language = "Chinese" Then
                   .MappingName = "Chinese"
               Else
                   .HeaderText = "Description"
                   .MappingName = "English"
               End If
               .Width = 150
               .Alignment = HorizontalAlignment.Left
           End With
           ts.GridColumnStyles.AddRange(New DataGridColumnStyle() {col1})
           dgrCategory.TableStyles.Add(ts)


       End Sub

	''' <summary>
	''' Blanks the detail controls before a row is loaded into them; tax starts checked.
	''' </summary>
	Private Sub Clear_ShowMenu()

		txtCode.Text = ""
		txtEnglish.Text = ""
		txtChinese.Text = ""
		txtPrice.Text = ""

           ChkTax.Checked = True

           chkReceipt.Checked = False
           chkPackage.Checked = False
           cboColor.Text = ""
           txtServiceTime.Text = ""
           txtBackBar.Text = ""
       End Sub

	''' <summary>
	''' Copies a Menu table row into the detail controls, using a row index taken from the grid; the
	''' two match because sorting is turned off in FormatGridMenu. Appending "" turns a DBNull into
	''' an empty string.
	''' </summary>
	Sub LoadMenuGrid(ByVal icurrentRow As Integer)
           With ds.Tables("Menu").Rows(icurrentRow)

			txtCode.Text = .Item("Code") & ""
			txtEnglish.Text = .Item("English") & ""
			txtChinese.Text = .Item("Chinese") & ""
			txtPrice.Text = .Item("Price") & ""

               ' A stored "Y" counts as taxed once leading spaces are trimmed; anything else,
               ' including null, unchecks the box.
               If LTrim(.Item("Tax") & "") = "Y" Then
                   ChkTax.Checked = True
               Else
                   ChkTax.Checked = False
               End If

               ' An empty colour skips FromName and leaves the combo as Clear_ShowMenu left it.
               If (.Item("Color") & "") <> "" Then cboColor.SelectedColor = System.Drawing.Color.FromName(.Item("Color"))
               txtServiceTime.Text = .Item("ServiceTime") & ""
               txtBackBar.Text = .Item("BackBar") & ""

           End With

	End Sub


	''' <summary>
	''' Autocompletes a combo box: the first item beginning with the typed text is selected and its
	''' untyped remainder is highlighted, so further typing replaces it. For example, typing "Ch"
	''' against an item "Chicken" gives SelectionStart 2 and SelectionLength 7 - 2 = 5.
	''' </summary>
	Private Sub cboMenu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim x As ComboBox
		Dim search_string As String
		Dim found As Integer

		x = CType(sender, ComboBox)

           If Not Trim(x.Text) = "" And ControlKey = False Then
               search_string = x.Text
               found = x.FindString(search_string)

               If Not found = -1 Then
                   x.SelectedIndex = found
                   bMenuMatch = True
                   x.SelectionStart = search_string.Length
                   x.SelectionLength = x.Text.Length - x.SelectionStart
               Else
                   bMenuMatch = False
               End If
           End If

	End Sub
	''' <summary>
	''' The column order here fixes the indexes other methods read: 0 Code, 1 English, 2 Chinese, 3
	''' Price, 4 Tax, 5 Color, 6 ServiceTime, 7 BackBar. dgrMenu_MouseDown reads all eight by
	''' position, and lookups by name use column 1.
	''' </summary>
	Private Sub FormatGridMenu()
		Dim ts As New DataGridTableStyle()
		dgrMenu.TableStyles.Clear()
		dgrMenu.ResetText()

		ts.MappingName = "Menu"
		ts.AllowSorting = False

		Dim col1, col2, col3, col4, col5, col6, col7, col8 As New DataGridTextBoxColumn()

		With col1
			If Language = "English" Then
				.HeaderText = "Code"
			Else
				.HeaderText = "代号"
			End If
			.MappingName = "Code"
			.Width = 60
			.Alignment = HorizontalAlignment.Left
		End With


		With col2
			If Language = "English" Then
				.HeaderText = "Description"
			Else
				.HeaderText = "英文名"
			End If
			.MappingName = "English"
			.Width = 160
			.ReadOnly = True
			.Alignment = HorizontalAlignment.Left
		End With
		With col3
			If Language = "English" Then
				.HeaderText = "Second Language"
			Else
				.HeaderText = "中文名"
			End If
			.MappingName = "Chinese"
			' Width 0 hides the Chinese column while keeping it at index 2.
			.Width = 0
			.Alignment = HorizontalAlignment.Left
		End With

		With col4
			If Language = "English" Then
				.HeaderText = "Price "
			Else
				.HeaderText = "价格"
			End If
			.MappingName = "Price"
			' A price of 5 shows as 5.00; a null shows as 0.00.
			.Format = "#0.00"
			.NullText = "0.00"
               .Width = 60
			.Alignment = HorizontalAlignment.Right
		End With


		With col5
			If Language = "English" Then
				.HeaderText = "Tax"
			Else
				.HeaderText = "税"
			End If
			.MappingName = "Tax"
			.Width = 60
			.Alignment = HorizontalAlignment.Center
		End With

		With col6
			If Language = "Chinese" Then
				.HeaderText = "顏色"
			Else
				.HeaderText = "Color"
			End If
			.MappingName = "Color"
			.Width = 80
			.NullText = ""
			.Alignment = HorizontalAlignment.Center
		End With

		With col7
			If Language = "Chinese" Then
				.HeaderText = "服务时间"
			Else
				.HeaderText = "service Time"
			End If
			.MappingName = "ServiceTime"
			.Width = 60
			.Format = "#0"
			.NullText = "0"
			.Alignment = HorizontalAlignment.Right
		End With

		With col8
			If Language = "Chinese" Then
				.HeaderText = "Back Bar"
			Else
				.HeaderText = "Back Bar"
			End If
			.MappingName = "BackBar"
			.Width = 80
			.NullText = ""
			.Alignment = HorizontalAlignment.Center
		End With
		ts.GridColumnStyles.AddRange(New DataGridColumnStyle() {col1, col2, col3, col4, col5, col6, col7, col8})

		dgrMenu.TableStyles.Add(ts)

	End Sub

	Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
		Me.Close()
	End Sub

	''' <summary>
	''' Apostrophes are removed from both names before validation, so the saved text and the grid
	''' search afterwards both use the stripped form.
	''' </summary>
	Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
		txtEnglish.Text = txtEnglish.Text.Replace("'", "")
		txtChinese.Text = txtChinese.Text.Replace("'", "")
           If Not ValidateData() Then Exit Sub

           Try
               If bNew Then
                   Save_New()
               Else
                   ' The MenuId comes from the English name still shown in the grid's current row,
                   ' not from the edited text box, so a renamed item is found by its old name.
                   menuID = FindMenuId(cID, dgrMenu(dgrMenu.CurrentRowIndex, 1))

                   ' Price goes into the SQL through Val, which turns an empty price into 0;
                   ' ValidateData has already rejected a non-numeric one. The ? markers are bound
                   ' by position, so the AddWithValue calls below must stay in the same order as
                   ' the markers.
                   sSQL = "UPDATE Menu SET Code=?,English=?,Chinese=?,Price=" & Val(txtPrice.Text) & _
                       ",Tax=?,Color=?,ServiceTime=?,BackBar=? WHERE CategoryId=" & cID & " AND MenuId=" & menuID
                   OleDBCon.Open()
                   cmd = New OleDbCommand(sSQL, OleDBCon)
                   cmd.Parameters.AddWithValue("@Code", txtCode.Text)
                   cmd.Parameters.AddWithValue("@English", Trim(txtEnglish.Text))
                   cmd.Parameters.AddWithValue("@Chinese", Trim(txtChinese.Text))
                   cmd.Parameters.AddWithValue("@Tax", YNValue(ChkTax.Checked))
                   cmd.Parameters.AddWithValue("@Color", cboColor.SelectedColor.Name)
                   cmd.Parameters.AddWithValue("@ServiceTime", Trim(txtServiceTime.Text))
                   cmd.Parameters.AddWithValue("@BackBar", Trim(txtBackBar.Text))
                   cmd.ExecuteNonQuery()
                   OleDBCon.Close()
                   Refresh_Menu(cID, txtEnglish.Text)
               End If
           Catch ex As Exception
               MsgBox(ex.ToString, MsgBoxStyle.Exclamation, Me.Text)
           End Try
           ' Closing again covers a failure inside the Try after the connection was opened.
           OleDBCon.Close()
           ' A refused duplicate insert leaves the inputs and buttons as they are so the name can
           ' be corrected.
           If bNew AndAlso bDuplicate Then Exit Sub

           ' Apart from a rejected duplicate, this runs whether or not the save succeeded, and
           ' it resets bNew so the next Save inserts.
           clearInput()
           grpMenuDetail.Enabled = False
           btnSave.Enabled = False
       End Sub

	''' <summary>
	''' Inserts the detail controls as a new item unless the selected category already has one with
	''' the same English name, then reloads the grid with the new item selected.
	''' </summary>
	Private Sub Save_New()

           bDuplicate = ChkDuplicate()
           If bDuplicate Then
               MessageBox.Show("Duplicate English Item", "Invalid Input", MessageBoxButtons.OK)
               txtEnglish.Focus()
               Exit Sub
           End If


           AddNew_Menu()

           Refresh_Menu(cID, txtEnglish.Text)
       End Sub


       ''' <summary>
       ''' On failure, shows a message, focuses the offending control and returns False. The English
       ''' name is required and is copied into an empty Chinese name; price and service time may be
       ''' blank but must be numeric when given.
       ''' </summary>
       Function ValidateData() As Boolean

           If Trim(txtEnglish.Text) = "" Then
               If Language = "Chinese" Then
                   MessageBox.Show("請輸入英文項目", "輸入無效", MessageBoxButtons.OK)
               Else
                   MessageBox.Show("Please Input English Item.", "Invalid Input", MessageBoxButtons.OK)
               End If
               txtEnglish.Focus()
               Return False
           Else
               If Trim(txtChinese.Text) = "" Then
                   txtChinese.Text = txtEnglish.Text
               End If
           End If


           If Trim(txtPrice.Text) <> "" Then
               If Not IsNumeric(txtPrice.Text) Then
                   If Language = "Chinese" Then
                       MessageBox.Show("價格無效", "輸入無效", MessageBoxButtons.OK)
                   Else
                       MessageBox.Show("Price is Invalid", "Invalid Input", MessageBoxButtons.OK)
                   End If
                   txtPrice.Focus()
                   Return False
               End If
           End If

           If Trim(txtServiceTime.Text) <> "" Then
               If Not IsNumeric(txtServiceTime.Text) Then
                   If Language = "Chinese" Then
                       MessageBox.Show("服務時間無效", "輸入無效", MessageBoxButtons.OK)
                   Else
                       MessageBox.Show("Service Time is Invalid", "Invalid Input", MessageBoxButtons.OK)
                   End If
                   txtServiceTime.Focus()
                   Return False
               End If
           End If
           Return True

       End Function

	''' <summary>
	''' Reloads one category's items sorted by English name and selects the row whose English column
	''' matches sSelectText, both trimmed, falling back to the first row; with no rows nothing is
	''' selected. Because fillTables replaces ds, the Category table is no longer in ds afterwards.
	''' </summary>
	Private Sub Refresh_Menu(ByVal curCategoryID As Integer, ByVal sSelectText As String)
		Dim iRow As Integer

		sSQL = "SELECT * FROM Menu WHERE CategoryId=" & curCategoryID & " ORDER BY English"
		fillTables(sSQL, "Menu")
		Call FormatGridMenu()

		ds.Tables("Menu").DefaultView.AllowNew = False
		dgrMenu.DataSource = ds.Tables("Menu")
		dgrMenu.Refresh()

           Dim bSelected As Boolean = False

           If Not sSelectText = "" Then
               For iRow = 0 To ds.Tables("Menu").Rows.Count - 1
                   If Trim(dgrMenu(iRow, 1)) = Trim(sSelectText) Then
                       dgrMenu.CurrentRowIndex = iRow
                       dgrMenu.Select(iRow)
                       bSelected = True
                       Exit For
                   End If
               Next
           End If

           If bSelected = False Then
               If ds.Tables("Menu").Rows.Count > 0 Then
                   dgrMenu.CurrentRowIndex = 0
                   dgrMenu.Select(0)
               End If
           End If

       End Sub

       ''' <summary>
       ''' Sets bNew to True, so a caller editing an existing row must set it False after this call,
       ''' as dgrMenu_MouseDown does.
       ''' </summary>
       Private Sub EnableInput()
           txtCode.Enabled = True
           txtEnglish.Enabled = True
           txtChinese.Enabled = True
           txtServiceTime.Enabled = True
           txtBackBar.Enabled = True
           ChkTax.Enabled = True
           ChkTax.Checked = True

           bNew = True
           btnSave.Enabled = True
       End Sub

       ''' <summary>
       ''' Picks the next MenuId in the category as one more than the highest existing, or 1 when
       ''' the category has none; for ids 1, 2 and 5 the new id is 6. Insert_Menu runs after the
       ''' connection is closed because it opens the connection itself.
       ''' </summary>
       Private Sub AddNew_Menu()
           Dim iMenuID As Integer
           Try
               sSQL = "SELECT Top 1 * FROM Menu WHERE CategoryId=" & cID & " ORDER BY MenuId DESC"
               OleDBCon.Open()
               cmd = New OleDbCommand(sSQL, OleDBCon)
               Dim rsMenu As OleDbDataReader
               rsMenu = cmd.ExecuteReader
               If rsMenu.Read Then
                   iMenuID = rsMenu.Item("MenuID") + 1
               Else
                   iMenuID = 1
               End If
           Catch em As Exception
               MsgBox(em.Message)
           End Try
           OleDBCon.Close()

           Insert_Menu(cID, iMenuID)

       End Sub

       ''' <summary>
       ''' Reports whether the selected category already has an item with the trimmed English name.
       ''' The category id is looked up again from the category grid's current row rather than read
       ''' from cID. If the query throws, the message is shown and the function returns its default,
       ''' False.
       ''' </summary>
       Private Function ChkDuplicate() As Boolean
           Dim iCategoryID As Integer
           Dim rsmenu As OleDbDataReader

           iCategoryID = FindCategoryId(dgrCategory(dgrCategory.CurrentRowIndex, 0))
           sSQL = "SELECT * FROM Menu WHERE CategoryId=" & iCategoryID & " AND English = ?"
           Try
               OleDBCon.Open()
               cmd = New OleDbCommand(sSQL, OleDBCon)
               cmd.Parameters.AddWithValue("@English", Trim(txtEnglish.Text))
               rsmenu = cmd.ExecuteReader
               If rsmenu.Read Then
                   ChkDuplicate = True
               Else
                   ChkDuplicate = False
               End If
           Catch ex As Exception
               MessageBox.Show(ex.Message, "Data base error")
           End Try
           OleDBCon.Close()
       End Function

	''' <summary>
	''' Caps the English name at 31 characters; setting Text raises this event again, which then
	''' finds the length within the limit.
	''' </summary>
	Private Sub txtEnglish_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		If txtEnglish.Text.Length > 31 Then
			txtEnglish.Text = txtEnglish.Text.Substring(0, 31)
		End If
	End Sub

	''' <summary>
	''' Same 31-character cap for the Chinese name.
	''' </summary>
	Private Sub txtChinese_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		If txtChinese.Text.Length > 31 Then
			txtChinese.Text = txtChinese.Text.Substring(0, 31)
		End If
	End Sub

	''' <summary>
	''' Caps the item code at 6 characters.
	''' </summary>
	Private Sub txtCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		If txtCode.Text.Length > 6 Then
			txtCode.Text = txtCode.Text.Substring(0, 6)
		End If
	End Sub

	''' <summary>
	''' Only the Chinese setting changes captions; otherwise the designer's text stays.
	''' </summary>
	Private Sub LanguageSwitch()
		If Language = "Chinese" Then
			Me.Text = "设置服务项目"

			lblCode.Text = "代号"
			lblEnglish.Text = "英文名"
			lblChinese.Text = "中文名"
			lblEatIn.Text = "价格"
			lblColor.Text = "顏色"
			lblServiceTime.Text = "服务时间（分钟）"
			ChkTax.Text = "税"

			btnDelete.Text = "刪除"
			btnNew.Text = "增加"
			btnSave.Text = "存檔"
			btnSort.Text = "排列"
			btnExit.Text = "退出"

			btnCategory.Text = "类别"
			dgrCategory.CaptionText = "类别"
			dgrMenu.CaptionText = "服务项目"
		End If
	End Sub
	''' <summary>
	''' A mouse-up on a cell makes that cell current and highlights its row; clicks elsewhere leave
	''' the selection unchanged.
	''' </summary>
	Private Sub dgrCategory_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrCategory.MouseUp

		Dim loc As Point = New Point(e.X, e.Y)
		Dim loc1 = loc
		Dim hti As DataGrid.HitTestInfo = dgrCategory.HitTest(loc1)

		If hti.Type = DataGrid.HitTestType.Cell Then
			dgrCategory.CurrentCell = New DataGridCell(hti.Row, hti.Column)
			dgrCategory.Select(hti.Row)
		Else
			Exit Sub
		End If

	End Sub


	''' <summary>
	''' A left click on a category row switches the item grid to that category and shows its first
	''' item in the details; clicks on headers or empty space, where HitTest gives a negative row,
	''' are ignored.
	''' </summary>
	Private Sub dgrCategory_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrCategory.MouseDown

           If Not e.Button = Windows.Forms.MouseButtons.Left Then
               MsgBox("Please user left button click!")
               Exit Sub
           End If
		Dim hti As System.Windows.Forms.DataGrid.HitTestInfo
		Dim dg As DataGrid
		dg = CType(sender, DataGrid)

		hti = dg.HitTest(e.X, e.Y)
		If hti.Row < 0 Then
			Exit Sub
		End If
           cID = FindCategoryId(dg(hti.Row, 0))
           Refresh_Menu(cID, "")

           Clear_ShowMenu()
           ' Both checks are needed because an empty category leaves no row to load.
           If dgrMenu.CurrentRowIndex >= 0 AndAlso ds.Tables("Menu").Rows.Count > 0 Then LoadMenuGrid(dgrMenu.CurrentRowIndex)

	End Sub

       ''' <summary>
       ''' Looks up a CategoryId by the name shown in the category grid, matching the Chinese or
       ''' English column to follow the grid's language; returns 0 when no row matches. The
       ''' parameter holds a name in either language.
       ''' </summary>
       Function FindCategoryId(ByVal sEnglish As String) As Integer
           Dim rsTemp As OleDbDataReader

           FindCategoryId = 0

           If Language = "Chinese" Then
               sSQL = "select categoryID from category where Chinese=?"
           Else
               sSQL = "select categoryID from category where English=?"
           End If

           OleDBCon.Open()
           cmd = New OleDbCommand(sSQL, OleDBCon)
           cmd.Parameters.AddWithValue("@Name", sEnglish & "")
           rsTemp = cmd.ExecuteReader

           If rsTemp.Read Then
               FindCategoryId = rsTemp.Item("CategoryID")
           End If
           OleDBCon.Close()
       End Function

	''' <summary>
	''' Returns the MenuId of the first item in the category with the given English name, or 0 if
	''' none; ChkDuplicate keeps new items from sharing a name within a category.
	''' </summary>
	Private Function FindMenuId(ByVal iCategoryID As Integer, ByVal sEnglish As String) As Integer
		Dim rsTemp As OleDbDataReader

		FindMenuId = 0
		sSQL = "select menuID from Menu where categoryid=" & iCategoryID & " and English=?"
		OleDBCon.Open()
           cmd = New OleDbCommand(sSQL, OleDBCon)
           cmd.Parameters.AddWithValue("@English", sEnglish & "")
		rsTemp = cmd.ExecuteReader
		If rsTemp.Read Then
			FindMenuId = rsTemp.Item("menuID")
		End If
		OleDBCon.Close()
	End Function

	''' <summary>
	''' The cID parameter hides the field of the same name. MenuListId is set to the same value as
	''' MenuId and LPReceipt to 1; the ? markers are bound in the order the parameters are added.
	''' </summary>
	Private Sub Insert_Menu(ByVal cID As Integer, ByVal piMenuId As Integer)
           Try
               sSQL = "INSERT INTO Menu(CategoryID,MenuId,MenuListId, Code,English,Chinese,Price,Tax,Color,ServiceTime,BackBar,LPReceipt)"
               sSQL = sSQL & " VALUES(" & cID & "," & piMenuId & "," & piMenuId & ",?,?,"
               sSQL = sSQL & "?," & Val(txtPrice.Text) & ",?"
               sSQL = sSQL & ",?,?,?,1)"
               OleDBCon.Open()
               cmd = New OleDbCommand(sSQL, OleDBCon)
               cmd.Parameters.AddWithValue("@Code", txtCode.Text)
               cmd.Parameters.AddWithValue("@English", Trim(txtEnglish.Text))
               cmd.Parameters.AddWithValue("@Chinese", Trim(txtChinese.Text))
               cmd.Parameters.AddWithValue("@Tax", YNValue(ChkTax.Checked))
               cmd.Parameters.AddWithValue("@Color", cboColor.SelectedColor.Name)
               cmd.Parameters.AddWithValue("@ServiceTime", txtServiceTime.Text)
               cmd.Parameters.AddWithValue("@BackBar", txtBackBar.Text)
               cmd.ExecuteNonQuery()
           Catch ex As Exception
               MsgBox(ex.Message)
           End Try
           OleDBCon.Close()
       End Sub

       ''' <summary>
       ''' Empties the detail inputs and sets bNew so the next Save inserts.
       ''' </summary>
       Private Sub clearInput()
           txtCode.Text = ""
           txtServiceTime.Text = ""
           txtEnglish.Text = ""
           txtChinese.Text = ""
           txtPrice.Text = ""
           txtBackBar.Text = ""
           ChkTax.Checked = True
           txtCode.Focus()
           bNew = True
       End Sub


       ''' <summary>
       ''' Any mouse-up on the item grid enables editing and Save, including clicks outside a row.
       ''' </summary>
       Private Sub dgrMenu_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrMenu.MouseUp

           grpMenuDetail.Enabled = True
           btnSave.Enabled = True

       End Sub

       ''' <summary>
       ''' Cell and row-header clicks put the form in update mode, clearing bNew right after
       ''' EnableInput sets it, and then copy the clicked row's grid columns into the detail
       ''' controls by the positions set in FormatGridMenu.
       ''' </summary>
       Private Sub dgrMenu_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrMenu.MouseDown


           If Not e.Button = Windows.Forms.MouseButtons.Left Then
               MsgBox("Please user left button click!")
               Exit Sub
           End If

           Dim hti As System.Windows.Forms.DataGrid.HitTestInfo
           Dim dg As DataGrid
           dg = CType(sender, DataGrid)

           hti = dg.HitTest(e.X, e.Y)
           Select Case hti.Type
               Case DataGrid.HitTestType.Cell
                   EnableInput()
                   bNew = False
               Case DataGrid.HitTestType.RowHeader
                   EnableInput()
                   bNew = False
               Case Else
                   Exit Sub
           End Select

           Clear_ShowMenu()
           Dim sCode, sEnglish, sChinese, sPrice As String
           Dim sServiceTime, sBackBar As String

           sCode = dg(hti.Row, 0) & ""
           sEnglish = dg(hti.Row, 1) & ""
           sChinese = dg(hti.Row, 2) & ""
           sPrice = dg(hti.Row, 3) & ""
           ' Column 4 must read exactly "Y" to check the box.
           If (dg(hti.Row, 4) & "") = "Y" Then
               ChkTax.Checked = True
           Else
               ChkTax.Checked = False
           End If
           cboColor.SelectedColor = Color.FromName(dg(hti.Row, 5) & "")

           sServiceTime = dg(hti.Row, 6) & ""
           sBackBar = dg(hti.Row, 7) & ""

           txtCode.Text = sCode
           txtEnglish.Text = sEnglish
           txtChinese.Text = sChinese
           txtPrice.Text = sPrice
           txtServiceTime.Text = sServiceTime
           txtBackBar.Text = sBackBar

           txtCode.Focus()

       End Sub

	''' <summary>
	''' Prepares for an insert: clearInput sets bNew True before the details are enabled.
	''' </summary>
	Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
		clearInput()
           grpMenuDetail.Enabled = True
           btnSave.Enabled = True
	End Sub

       Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

           Dim result As Integer

           ' A negative position means the Menu table in ds has no current row.
           If Me.BindingContext(ds, "menu").Position < 0 Then
               Exit Sub
           End If

           If Language = "Chinese" Then
               result = MsgBox("你肯定要删除它吗?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm Delete")
           Else
               result = MsgBox("You are about to delete the selected items." & Chr(13) & Chr(10) & "If you click YES, you won't be able to undo this delete operation.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm Delete")
           End If

           If result = MsgBoxResult.Yes Then
               Delete_Menu()
               clearInput()
           Else
               Exit Sub
           End If
       End Sub

       ''' <summary>
       ''' Deletes every highlighted row, each by the MenuId found from its English name, then
       ''' reloads the grid. The grid is not reloaded until the loop ends, so row indexes and names
       ''' stay those of the old list throughout.
       ''' </summary>
       Private Sub Delete_Menu()
           Dim iRow As Integer
           Dim iRowBeforeDel As Integer

           For iRow = 0 To Me.BindingContext(ds, "Menu").Count - 1
               If dgrMenu.IsSelected(iRow) Then
                   menuID = FindMenuId(cID, dgrMenu(iRow, 1))
                   sSQL = "DELETE FROM Menu WHERE CategoryId=" & cID & " AND MenuId=" & menuID
                   ExecuteNonQuery(sSQL)
                   iRowBeforeDel = iRow
               End If
           Next

           ' After the loop iRow equals the row count. If the last deleted row was not the final
           ' one, the row below it is reselected by name; otherwise the deleted name no longer
           ' matches and Refresh_Menu selects the first row. With 5 rows and row 2 deleted, 2 < 4
           ' picks row 3; with row 4 deleted it falls back to row 0.
           If iRowBeforeDel < iRow - 1 Then
               Refresh_Menu(cID, dgrMenu.Item(iRowBeforeDel + 1, 1))
           Else
               Refresh_Menu(cID, dgrMenu.Item(iRowBeforeDel, 1))
           End If

       End Sub


       ''' <summary>
       ''' Opens the category dialog modally with the same "S" value Load_Category filters f1 on,
       ''' then reloads the categories and the current category's items so changes made in the
       ''' dialog show.
       ''' </summary>
       Private Sub btnCategory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCategory.Click
           cur = New frmCategory("S")
           cur.ShowDialog(Me)
           If Load_Category() Then
               cID = FindCategoryId(dgrCategory(dgrCategory.CurrentRowIndex, 0))
               Refresh_Menu(cID, "")
               bHasCategory = True
           Else
               bHasCategory = False
           End If

       End Sub
   End Class
