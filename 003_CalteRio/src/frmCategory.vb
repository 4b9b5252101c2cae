''' <summary>
''' Maintains the Category rows of one category type, shown in a read-only grid as English text,
''' second-language text and a color name. Clicking a grid row copies its values into the edit
''' fields and clears bNew, so the next Save updates that row by the id in grid column 0. New clears
''' the fields and sets bNew, so Save inserts a row with the next id after the current maximum.
''' Every save or delete reloads the grid through Refresh_Category, which rebuilds the shared ds
''' DataSet and reselects a row by its English text, or else the first row.
''' </summary>
Public Class frmCategory

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' sType becomes the f1 value that filters the grid and is written into every inserted or
    ''' updated row; with the parameterless constructor it stays Nothing, which the save paths send
    ''' as an empty string.
    ''' </summary>
    Public Sub New(ByVal sType As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        sCategoryType = sType

    End Sub

    Private sCategoryType As String

    ''' <summary>
    ''' True makes Save insert a new row; picking a grid row clears it and ClearInput sets it again.
    ''' </summary>
    Private bNew As Boolean = True
    Private bCategoryMatch As Boolean
    Private ControlKey As Boolean = False


#Region "Load Form"

    Private Sub frmCategory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Captions are set first; Refresh_Category with index 0 then builds the grid column styles
        ' before the first load, and the empty select text makes it fall back to the first row.
        LanguageSwitch()

        'the parameter "" is meaningless
        Refresh_Category(0, "")

    End Sub

#End Region

#Region "Save"

    ''' <summary>
    ''' This is the insert path of Save. It stops with a message if any Category row, of any f1
    ''' type, already has the same trimmed English text. Otherwise it adds the row and reloads the
    ''' grid with the new row selected by its English text.
    ''' </summary>
    Private Sub Save_New()

        If ChkDuplicate() Then
            MessageBox.Show("Duplicate Category", "Invalid Input", MessageBoxButtons.OK)
            txtEnglish.Focus()
            Exit Sub
        End If

        AddNew_Category()

        ' Index 1 reloads the data without rebuilding the grid styles.
        Refresh_Category(1, txtEnglish.Text)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim iCategoryId As Integer

        If Not ValidateData() Then
            Exit Sub
        End If

        ' Single quotes are removed here for both the update and insert paths, and this cleaned
        ' text is also what Refresh_Category later uses to find the row again.
        txtEnglish.Text = txtEnglish.Text.Replace("'", "")

        Try

            If bNew Then
                Call Save_New()
            Else

                ' An empty color name is replaced by LightBlue so f4 does not receive an empty
                ' name on update.
                If cboColor.SelectedColor.Name = "" Then cboColor.SelectedColor = Color.LightBlue
                ' The id is read from the current grid row, so it follows the order the grid shows.
                iCategoryId = dgrCategory.Item(dgrCategory.CurrentRowIndex, 0)
                ' OleDb matches the positional ? markers by order, not by the names given to
                ' AddWithValue, so the parameters below must be added in the same order as the
                ' markers.
                sSQL = "UPDATE Category SET English=?,Chinese=?,f1=?,"
                sSQL = sSQL & "f4=? WHERE CategoryId = ?"

                ' The connection is closed in Finally so a failed update does not leave it open
                ' for the following Refresh_Category.
                OleDBCon.Open()
                Try
                    cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
                    cmd.Parameters.AddWithValue("@English", Trim(txtEnglish.Text))
                    cmd.Parameters.AddWithValue("@Chinese", Trim(txtChinese.Text))
                    cmd.Parameters.AddWithValue("@f1", If(sCategoryType, ""))
                    cmd.Parameters.AddWithValue("@f4", cboColor.SelectedColor.Name)
                    cmd.Parameters.AddWithValue("@CategoryId", iCategoryId)
                    cmd.ExecuteNonQuery()
                Finally
                    OleDBCon.Close()
                End Try

                Refresh_Category(1, txtEnglish.Text)
            End If
            cboCategory.Focus()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, Me.Text)
        End Try
        ' Save is disabled after every attempt that passes ValidateData, including a duplicate or
        ' failed one, until a row is clicked or New is pressed.
        btnSave.Enabled = False
    End Sub

#End Region

#Region "Exit"

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Builds the new id from the highest existing CategoryId plus one, so 7 becomes 8, or uses 1
    ''' when the table is empty. It then inserts the row with the cleaned texts, the type and the
    ''' color name.
    ''' </summary>
    Private Sub AddNew_Category()
        Dim iCategoryId As Integer
        Dim dtrAC As OleDb.OleDbDataReader

        Try
            'Get the max. record id + 1
            'The following four lines are required if the table is NOT autonumber-field table
            sSQL = "SELECT Top 1 * FROM Category ORDER BY CategoryId DESC" 'Descending
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            dtrAC = cmd.ExecuteReader()

            If dtrAC.Read Then
                iCategoryId = dtrAC("CategoryID") + 1
            Else
                iCategoryId = 1
            End If
            ' The id query's connection is closed before the fresh Open for the insert, since Open
            ' on an already open connection throws.
            OleDBCon.Close()
            ' *** end of getting ID ***

            If Trim(txtChinese.Text) = "" Then
                ' An empty second-language text takes the English text, so both columns are
                ' filled.
                txtChinese.Text = txtEnglish.Text
            End If

            'if user entered the quote character (') it will cause problems when 
            'executing the SQL statements as it normally terminates a string.
            txtEnglish.Text = txtEnglish.Text.Replace("'", "")
            txtChinese.Text = txtChinese.Text.Replace("'", "")

            OleDBCon.Open()
            sSQL = "INSERT INTO Category(CategoryID,English,Chinese,f1,f4) VALUES(?,?,?,?,?)"
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@CategoryID", iCategoryId)
            ' Refresh_Category trims the grid text when reselecting, so the trailing space added
            ' here does not stop the new row from being selected.
            cmd.Parameters.AddWithValue("@English", Trim(txtEnglish.Text) & " ")
            cmd.Parameters.AddWithValue("@Chinese", Trim(txtChinese.Text))
            cmd.Parameters.AddWithValue("@f1", If(sCategoryType, ""))
            cmd.Parameters.AddWithValue("@f4", cboColor.SelectedColor.Name)
            cmd.ExecuteNonQuery()
            OleDBCon.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally closes the connection again in case an exception left it open; Close on an
            ' already closed connection does nothing.
            OleDBCon.Close()
        End Try

    End Sub

#Region "Refresh Category"

    ''' <summary>
    ''' With iIndex 0 it also rebuilds the grid styles; any other value only reloads data. After
    ''' loading, the first row whose trimmed English column, grid column 1, equals the trimmed
    ''' sSelectText becomes current. With no match or an empty text, the first row is selected when
    ''' the table has rows.
    ''' </summary>
    Private Sub Refresh_Category(ByVal iIndex As Integer, ByVal sSelectText As String)
        Dim bFound As Boolean
        Dim iCnt, iEndIndex As Integer

        If iIndex = 0 Then FormatGridCategory()

        ' Only rows of this form's category type are loaded, in ascending id order.
        sSQL = "SELECT * FROM Category WHERE f1='" & sCategoryType & "' ORDER BY CategoryId ASC"

        fillTables(sSQL, "Category")

        ' AllowNew False keeps the grid from showing an append row, so grid row indexes line up
        ' with the table rows counted below.
        ds.Tables("Category").DefaultView.AllowNew = False
        dgrCategory.DataSource = ds.Tables("Category")

        bFound = False

        If sSelectText <> "" Then

            iEndIndex = ds.Tables("Category").Rows.Count - 1

            For iCnt = 0 To iEndIndex
                ' For example, a saved text of "Drinks" matches a stored "Drinks " because both
                ' sides are trimmed.
                If Trim(dgrCategory.Item(iCnt, 1)) = Trim(sSelectText) Then

                    dgrCategory.CurrentRowIndex = iCnt
                    dgrCategory.Select(iCnt)

                    bFound = True

                    Exit For
                End If
            Next iCnt

        End If

        If Not bFound Then
            If ds.Tables("Category").Rows.Count > 0 Then
                dgrCategory.CurrentRowIndex = 0
                dgrCategory.Select(0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Replaces the shared ds with a new DataSet on each call, so anything bound to the old one
    ''' must be rebound, as Refresh_Category does right after.
    ''' </summary>
    Private Sub fillTables(ByVal sSQL As String, ByVal sTableName As String)
        Try
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            da = New OleDb.OleDbDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds, sTableName)

        Catch myEx As Exception
            ' When ds was already created, a failure adds an empty table of that name so callers
            ' that index ds.Tables(sTableName) still find it.
            If ds IsNot Nothing AndAlso Not ds.Tables.Contains(sTableName) Then ds.Tables.Add(sTableName)
            MessageBox.Show(myEx.Message, "Data base error")
        End Try

        ' The connection is closed outside the Try, so this runs both on success and after a
        ' caught error.
        OleDBCon.Close()
    End Sub

    ''' <summary>
    ''' The order of the column styles sets the grid column indexes the rest of the form reads: 0
    ''' id, 1 English, 2 second language, 3 color name.
    ''' </summary>
    Private Sub FormatGridCategory()

        Dim tableGridStyle As DataGridTableStyle
        Dim IndexColumnStyle As DataGridTextBoxColumn
        Dim CategoryColumnStyle As DataGridTextBoxColumn
        Dim ChineseColumnStyle As DataGridTextBoxColumn
        Dim ButtonClickColumnStyle As DataGridTextBoxColumn

        tableGridStyle = New DataGridTableStyle()

        With dgrCategory
            .TableStyles.Clear()
            .ResetText()
            .ReadOnly = True
            .PreferredRowHeight = 25
        End With

        ' This mapping name is replaced below by "Category", which is the one that takes effect.
        ' It must equal the table name passed to fillTables for the style to apply.
        tableGridStyle.MappingName = "CategoryID"

        ' For index column style
        IndexColumnStyle = New DataGridTextBoxColumn
        With IndexColumnStyle
            If Language = "Chinese" Then
                .HeaderText = "项目"
            Else
                .HeaderText = "Index"
            End If

            .MappingName = "CategoryId"
            ' Width 0 hides the id column while keeping it at index 0 for the update and delete
            ' code.
            .Width = 0
            .Alignment = HorizontalAlignment.Left
        End With

        ' For Category column style
        tableGridStyle.MappingName = "Category"

        CategoryColumnStyle = New DataGridTextBoxColumn
        With CategoryColumnStyle
            If Language = "Chinese" Then
                .HeaderText = "英文描述"
            Else
                .HeaderText = "Description"
            End If

            .MappingName = "English"
            .Width = 160
            .Alignment = HorizontalAlignment.Left
        End With

        ' For chinese column style
        ChineseColumnStyle = New DataGridTextBoxColumn
        With ChineseColumnStyle
            If Language = "Chinese" Then
                .HeaderText = "中文描述"
            Else
                .HeaderText = "Second Language"
            End If

            .MappingName = "Chinese"
            ' The second-language column is hidden too, but it is still read as column 2 when a
            ' row is clicked.
            .Width = 0
            .Alignment = HorizontalAlignment.Left
        End With

        ButtonClickColumnStyle = New DataGridTextBoxColumn
        With ButtonClickColumnStyle
            If Language = "Chinese" Then
                .HeaderText = "顏色"
            Else
                .HeaderText = "Color"
            End If
            ' Rows with no color show blank instead of the grid's null text.
            .NullText = ""

            .MappingName = "f4"
            .Width = 100
            .Alignment = HorizontalAlignment.Center
        End With

        ' Add CategoryColumnStyle
        tableGridStyle.GridColumnStyles.AddRange(New DataGridColumnStyle() {IndexColumnStyle, CategoryColumnStyle, ChineseColumnStyle, ButtonClickColumnStyle})

        ' Add Datagrid table style
        dgrCategory.TableStyles.Add(tableGridStyle)

    End Sub

#End Region

#Region "ClearInput"

    Private Sub ClearInput()
        txtEnglish.Text = ""
        txtChinese.Text = ""
        ' LightBlue is the same default used when a clicked row has no color.
        cboColor.SelectedColor = Color.LightBlue
        bNew = True
    End Sub

#End Region

#Region "ValidateData"

    ''' <summary>
    ''' Besides checking, it fills an empty second-language text with the English text, so a passing
    ''' call can change txtChinese.
    ''' </summary>
    Public Function ValidateData() As Boolean
        Dim sMsg As String

        If Trim(txtEnglish.Text) = "" Then
            If Language = "Chinese" Then
                sMsg = "請輸入類別"
            Else
                sMsg = "Please Input Description"
            End If

            MessageBox.Show(sMsg, "Invalid Input", MessageBoxButtons.OK)
            txtEnglish.Focus()
            Return False

        Else
            If Trim(txtChinese.Text) = "" Then
                txtChinese.Text = txtEnglish.Text
            End If

            Return True

        End If

    End Function

#End Region

    ''' <summary>
    ''' Any row with the same English text counts as a duplicate, whatever its f1 type. If the query
    ''' fails, the message is shown and the function returns its default False, so the insert goes
    ''' ahead.
    ''' </summary>
    Private Function ChkDuplicate() As Boolean

        sSQL = "SELECT * FROM Category WHERE English = ?"

        Try
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@English", Trim(txtEnglish.Text))
            Dim dtrChk As OleDb.OleDbDataReader = cmd.ExecuteReader()

            If dtrChk.Read Then
                ChkDuplicate = True
            Else
                ChkDuplicate = False
            End If

            OleDBCon.Close()
        Catch myEx As Exception
            MessageBox.Show(myEx.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try
    End Function

    Private Sub LanguageSwitch()

        ' Only the Chinese setting changes captions; otherwise the designer texts stay.
        If Language = "Chinese" Then
            lblCaption.Text = "类别设置"
            lblEnglish.Text = "英文描述"
            lblChinese.Text = "中文描述"
            lblColor.Text = "顏色"
            dgrCategory.CaptionText = "类别表"
            btnDelete.Text = "刪除"
            btnNew.Text = "增加"
            btnSave.Text = "存檔"
            btnSort.Text = "排列"
            btnExit.Text = "退出"
        End If
    End Sub

    ''' <summary>
    ''' Makes the clicked cell current and highlights its whole row, then enables the edit group and
    ''' Save on any mouse-up, even one outside a cell.
    ''' </summary>
    Private Sub dgrCategory_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrCategory.MouseUp
        Dim clickr As System.Drawing.Point
        Dim myHti As DataGrid.HitTestInfo

        clickr = New System.Drawing.Point(e.X, e.Y)
        myHti = dgrCategory.HitTest(clickr)
        If myHti.Type = DataGrid.HitTestType.Cell Then
            dgrCategory.CurrentCell = New DataGridCell(myHti.Row, myHti.Column)
            dgrCategory.Select(myHti.Row)
        End If

        grpCategory.Enabled = True
        btnSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Left clicks on a cell or row header load that row into the edit fields and switch Save to
    ''' update mode; other hit areas leave the fields unchanged. MouseDown runs before MouseUp, so
    ''' the fields are filled before the row is selected.
    ''' </summary>
    Private Sub dgrCategory_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrCategory.MouseDown
        Dim myGrid As DataGrid
        Dim myHti As DataGrid.HitTestInfo

        If e.Button <> MouseButtons.Left Then
            MsgBox("Please user left button click!")
            Exit Sub
        Else
            myGrid = sender

            myHti = myGrid.HitTest(e.X, e.Y)

            Select Case myHti.Type
                Case DataGrid.HitTestType.Cell
                    myGrid.SelectionForeColor = Color.Red
                    txtEnglish.Text = myGrid.Item(myHti.Row, 1) & ""
                    txtChinese.Text = myGrid.Item(myHti.Row, 2) & ""

                    If myGrid.Item(myHti.Row, 3) & "" <> "" Then
                        ' A stored color name is turned back into a Color by name; an empty one
                        ' falls back to LightBlue.
                        cboColor.SelectedColor = Color.FromName(myGrid.Item(myHti.Row, 3))
                    Else
                        cboColor.SelectedColor = Color.LightBlue
                    End If

                    txtEnglish.Enabled = True
                    txtChinese.Enabled = True
                    cboCategory.SelectedIndex = -1
                    bNew = False
                    btnSave.Enabled = True

                Case DataGrid.HitTestType.RowHeader
                    txtEnglish.Text = myGrid.Item(myHti.Row, 1) & ""
                    txtChinese.Text = myGrid.Item(myHti.Row, 2) & ""

                    If (myGrid.Item(myHti.Row, 3) & "".Trim) <> "" Then
                        cboColor.SelectedColor = Color.FromName(myGrid.Item(myHti.Row, 3))
                    Else
                        cboColor.SelectedColor = Color.LightBlue
                    End If
                    txtEnglish.Enabled = True
                    txtChinese.Enabled = True
                    cboCategory.SelectedIndex = -1
                    bNew = False
                    btnSave.Enabled = True
            End Select

        End If
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        grpCategory.Enabled = True
        Call ClearInput()
        btnSave.Enabled = True
        txtEnglish.Focus()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim iSure As Integer

        ' A BindingContext position below 0 means the table has no rows, so nothing is deleted.
        If Me.BindingContext(ds, "Category").Position < 0 Then Exit Sub

        If Language = "Chinese" Then
            iSure = MsgBox("你肯定要删除它吗?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete")
        Else
            iSure = MsgBox("You are about to delete the selected category." & vbNewLine & "If you click Yes, you won't be able to undo this delete operation.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete")
        End If

        If iSure = MsgBoxResult.Yes Then
            ' Both deletes use the id of the current grid row, read before the reload, and the
            ' Menu rows with that CategoryId are removed as well.
            sSQL = "DELETE FROM Category WHERE CategoryId=" & dgrCategory.Item(dgrCategory.CurrentRowIndex, 0)
            ExecuteNonQuery(sSQL)

            sSQL = "DELETE FROM Menu WHERE CategoryId=" & dgrCategory.Item(dgrCategory.CurrentRowIndex, 0)
            ExecuteNonQuery(sSQL)

            ' Index 0 rebuilds the styles, and the empty text selects the first remaining row.
            Refresh_Category(0, "")

        End If
    End Sub

End Class
