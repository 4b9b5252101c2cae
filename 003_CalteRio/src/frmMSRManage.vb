' Shows customer records from the Customers table in a DataGrid and lets the user edit and save a
' rate kept in the Config table. On load, the form centres panel PMSR, relabels the controls when
' the language is Chinese, and reads the rate. RefreshMSR reloads the grid through fillTables,
' which replaces the shared [Global].ds, and rebuilds the column styles through FormatMSR. A left
' click on a grid row copies its six columns into the text boxes by column index, so those indexes
' must match FormatMSR's column order. Every database step opens and closes the shared
' [Global].OleDBCon itself, so the connection is closed between calls.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class frmMSRManage
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub


#End Region

    ''' <summary>
    ''' Set to True by ClearInput after a delete and to False when a grid row is loaded into the
    ''' text boxes.
    ''' </summary>
    Dim bNew As Boolean = False


    Private Sub frmMSRManage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Double result is rounded into the Integer property, so a form 800 wide with a panel
        ' 600 wide gives Left = 100; Top is then raised by 20.
        PMSR.Left = (Me.Width - PMSR.Width) / 2
        PMSR.Top = (Me.Height - PMSR.Height) / 2 - 20

        ' LanguageSwitch only changes captions, so its order against LoadConfig does not matter,
        ' but LoadConfig needs OleDBCon closed on entry because it calls Open.
        LanguageSwitch()
        LoadConfig()

    End Sub
    ''' <summary>
    ''' An iIndex of 0 rebuilds the column styles first; a non-empty sSelectText makes the first row
    ''' whose trimmed phone number matches it the current, selected row.
    ''' </summary>
    Private Sub RefreshMSR(ByVal iIndex As Integer, ByVal sSelectText As String)
        Dim j As Integer
        Dim i As Integer
        Dim bFound As Boolean

        If iIndex = 0 Then
            FormatMSR()
        End If
        ' Sorting by PhoneNumber fixes the grid row order that the index-based search below walks
        ' through.
        [Global].sSQL = "SELECT * FROM Customers ORDER BY PhoneNumber"
        fillTables([Global].sSQL, "Customers")
        ' The grid is bound again each time because fillTables replaces [Global].ds with a new
        ' DataSet on every call.
        dgrMSR.DataSource = [Global].ds.Tables("Customers")

        bFound = False

        If sSelectText <> "" Then
            ' j keeps its default 0, so the scan starts at the first row.
            For i = j To [Global].ds.Tables("Customers").Rows.Count() - 1
                ' Column 0 is PhoneNumber under the FormatMSR style, and both sides are trimmed,
                ' so "123 " matches "123".
                If Trim(dgrMSR.Item(i, 0)) = Trim(sSelectText) Then
                    dgrMSR.CurrentRowIndex = i
                    dgrMSR.Select(i)
                    bFound = True
                    ' Leaving on the first hit means that with duplicate phone numbers only the
                    ' earliest sorted row is selected.
                    Exit Sub

                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Only the first Config row is read; appending "" turns a DBNull f3 into an empty string, and
    ''' an empty box then falls back to "0.00".
    ''' </summary>
    Private Sub LoadConfig()

        [Global].OleDBCon.Open()
        [Global].cmd = New OleDbCommand("SELECT * FROM Config", [Global].OleDBCon)
        Dim reader1 As OleDbDataReader = [Global].cmd.ExecuteReader()

        If reader1.Read() Then

            txtRate.Text = reader1.Item("f3") & ""
        End If

        If txtRate.Text = "" Then
            txtRate.Text = "0.00"
        End If
        [Global].OleDBCon.Close()


    End Sub

    ''' <summary>
    ''' A new DataSet is built on every call, so earlier tables are dropped. If Fill throws, ds
    ''' already holds the new, empty set, and the message box is the only report.
    ''' </summary>
    Private Sub fillTables(ByVal sSQL As String, ByVal sTableName As String)
        Try
            [Global].OleDBCon.Open()
            [Global].cmd = New OleDbCommand(sSQL, [Global].OleDBCon)
            [Global].da = New OleDbDataAdapter([Global].cmd)
            [Global].ds = New DataSet
            [Global].da.Fill([Global].ds, sTableName)
            [Global].OleDBCon.Close()

        Catch myerror As Exception
            MessageBox.Show(myerror.Message, "Data base error")

        End Try
    End Sub
    ''' <summary>
    ''' The style's MappingName must equal the table name "Customers" that fillTables gives, or the
    ''' grid ignores these columns. The order of the six columns sets the indexes 0–5 read
    ''' elsewhere.
    ''' </summary>
    Private Sub FormatMSR()
        Dim TableStyle As New DataGridTableStyle
        With dgrMSR
            .TableStyles.Clear()
            .ResetText()
        End With
        TableStyle.MappingName = "Customers"
        Dim TextBoxTelColumn As New DataGridTextBoxColumn
        With TextBoxTelColumn
            If [Global].Language = "Chinese" Then
                .HeaderText = "電話"
            Else
                .HeaderText = "TEL"
            End If
            .MappingName = "PhoneNumber"
            .Width = 160

            .Alignment = HorizontalAlignment.Left
        End With
        Dim TextBoxNameColumn As New DataGridTextBoxColumn
        With TextBoxNameColumn
            If [Global].Language = "Chinese" Then
                .HeaderText = "姓名"
            Else
                .HeaderText = "Name"
            End If
            .MappingName = "CustomerName"
            .Width = 200
            .Alignment = HorizontalAlignment.Left
        End With
        Dim TextBoxAddressColumn As New DataGridTextBoxColumn
        With TextBoxAddressColumn
            If [Global].Language = "Chinese" Then
                .HeaderText = "地址"
            Else
                .HeaderText = "Address"
            End If
            .MappingName = "Address"
            .Width = 400

            .Alignment = HorizontalAlignment.Left
        End With
        Dim TextBoxEmailColumn As New DataGridTextBoxColumn
        With TextBoxEmailColumn
            If [Global].Language = "Chinese" Then
                .HeaderText = "電郵"
            Else
                .HeaderText = "Email"
            End If
            .MappingName = "f7"
            ' An empty NullText shows missing values as blank instead of the grid's default null
            ' text.
            .NullText = ""
            .Width = 160

            .Alignment = HorizontalAlignment.Left
        End With

        Dim TextBoxOrderColumn As New DataGridTextBoxColumn
        With TextBoxOrderColumn
            If [Global].Language = "Chinese" Then
                .HeaderText = "總銷費"
            Else
                .HeaderText = "Total Order Amt($)"
            End If
            .MappingName = "f8"
            ' The optional "#" digits mean 5 shows as "5.00" and 0.5 as ".50".
            .Format = "##.00"

            .NullText = ""
            .Width = 160

            .Alignment = HorizontalAlignment.Left
        End With
        Dim TextBoxCreditColumn As New DataGridTextBoxColumn
        With TextBoxCreditColumn
            If [Global].Language = "Chinese" Then
                .HeaderText = "積分額"
            Else
                .HeaderText = "Total Credit $"
            End If
            .MappingName = "f9"
            .Format = "##.00"
            .NullText = ""
            .Width = 160
            .Alignment = HorizontalAlignment.Left
        End With

        TableStyle.GridColumnStyles.AddRange(New DataGridColumnStyle() {TextBoxTelColumn, TextBoxNameColumn, TextBoxAddressColumn, TextBoxEmailColumn, TextBoxOrderColumn, TextBoxCreditColumn})
        dgrMSR.TableStyles.Add(TableStyle)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub ClearInput()
        bNew = True
    End Sub
    ''' <summary>
    ''' IsNumeric rejects blank or non-numeric text, so the Double.Parse in btnSave_Click runs only
    ''' on text that passed this check.
    ''' </summary>
    Function ValidateData() As Boolean
        If Not IsNumeric(txtRate.Text) Then
            If [Global].Language = "Chinese" Then
                MsgBox("請重新輸入积分比例", MsgBoxStyle.Information)
            Else
                MsgBox("Please re-enter Rate", MsgBoxStyle.Information)
            End If
            Return False
        End If
        Return True
    End Function


    ''' <summary>
    ''' Allows digits, control keys such as Backspace, and one decimal point; with "12." already
    ''' typed, a second "." is swallowed by setting Handled.
    ''' </summary>
    Private Sub txtCurAmt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCurAmt.KeyPress
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            Exit Sub
        ElseIf e.KeyChar = "." And txtCurAmt.Text.IndexOf(".") = -1 Then
            Exit Sub
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Only the Chinese branch sets captions, so other languages keep the designer text.
    ''' </summary>
    Private Sub LanguageSwitch()
        If [Global].Language = "Chinese" Then

            lblTitle.Text = "會員卡管理"
            lblTel.Text = "電話"
            lblName.Text = "姓名"
            lblCurAmt.Text = "總銷費"
            lblAddress.Text = "積分額"
            lblEmail.Text = "電郵"
            lblRate.Text = "积分比例"
            btnExport.Text = "輸出文檔"

            btnSave.Text = "存檔"
            btnExit.Text = "退出"

        End If
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If ValidateData() Then
            ' Doubling single quotes keeps an apostrophe from ending the SQL literal; with no
            ' WHERE clause, every Config row receives the value.
            [Global].sSQL = "UPDATE Config SET f3='" & txtRate.Text.Replace("'", "''") & "'"
            ExecuteNonQuery([Global].sSQL)
            ' The rate is kept as a fraction, so 5 entered is stored in gdMSR as 0.05, and only
            ' after a save.
            [Global].gdMSR = (Double.Parse(txtRate.Text) / 100)
        End If
        ' Focus goes back to the rate box whether or not validation passed.
        txtRate.Focus()


    End Sub

    Private Sub dgrMSR_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrMSR.MouseUp
        Dim gridRowHtt As DataGrid.HitTestInfo
        gridRowHtt = dgrMSR.HitTest(CType(New Point(e.X, e.Y), System.Drawing.Point))
        ' Clicks on headers or blank space are ignored; a cell click makes it current and
        ' highlights the whole row.
        If gridRowHtt.Type = DataGrid.HitTestType.Cell Then
            dgrMSR.CurrentCell = New DataGridCell(gridRowHtt.Row, gridRowHtt.Column)
            dgrMSR.Select(gridRowHtt.Row)
        End If
    End Sub
    Private Sub dgrMSR_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrMSR.MouseDown
        ' Any button other than the left shows a message and skips loading the row.
        If e.Button <> MouseButtons.Left Then
            MsgBox("Please user left button click!")
            Exit Sub
        End If
        Dim dgr As DataGrid = CType(sender, DataGrid)
        Dim gridRowHtt As DataGrid.HitTestInfo
        gridRowHtt = dgr.HitTest(e.X, e.Y)

        ' Clicking the row header loads the row the same way as clicking a cell.
        If gridRowHtt.Type = DataGrid.HitTestType.Cell Or _
        gridRowHtt.Type = DataGrid.HitTestType.RowHeader Then
            dgr.SelectionForeColor = Color.Red
            ' Indexes 0–5 follow FormatMSR's order: phone, name, address, email, f8, f9; appending
            ' "" turns DBNull into empty text.
            txtTel.Text = dgr.Item(gridRowHtt.Row, 0) & ""
            txtName.Text = dgr.Item(gridRowHtt.Row, 1) & ""
            txtAddress.Text = dgr.Item(gridRowHtt.Row, 2) & ""
            txtEmail.Text = dgr.Item(gridRowHtt.Row, 3) & ""
            txtCurAmt.Text = dgr.Item(gridRowHtt.Row, 4) & ""
            ' "{0:f2}" gives two decimals, so 12.5 shows as "12.50".
            txtTotAmt.Text = String.Format("{0:f2}", dgr.Item(gridRowHtt.Row, 5)) & ""
            bNew = False
            btnSave.Enabled = True
        End If


    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim iResponse As Integer

        ' A negative Position means the Customers table has no current row, so there is nothing to
        ' delete.
        If Me.BindingContext([Global].ds, "Customers").Position < 0 Then Exit Sub
        If [Global].Language = "Chinese" Then
            iResponse = MsgBox("你肯定要删除它吗 ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete")
        Else
            iResponse = MsgBox("You are about to delete it." & vbCrLf & _
            "If you click YES, you won't be able to undo this delete operation." & vbCrLf & _
            "Are you sure you want to delete this record?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete")
        End If
        If iResponse = MsgBoxResult.Yes Then
            Delete_MSR()
            ClearInput()
        End If

    End Sub

    ''' <summary>
    ''' Deletes by the selected row's phone number in the database, then removes that row from the
    ''' in-memory table so the bound grid drops it.
    ''' </summary>
    Private Sub Delete_MSR()
        Dim drTemp As DataRow
        Dim iIndex As Integer
        Dim sCustNo As String

        Try

            ' The grid row index is read through the table's default view, which follows the
            ' order the grid shows the rows in.
            drTemp = [Global].ds.Tables("Customers").DefaultView(dgrMSR.CurrentRowIndex).Row
            ' The phone number of the shown row is the only key used for the DELETE.
            sCustNo = (drTemp("PhoneNumber"))
            [Global].sSQL = "DELETE FROM GiftCard " & _
                          " WHERE PhoneNumber=?"
            [Global].OleDBCon.Open()
            [Global].cmd = New OleDb.OleDbCommand([Global].sSQL, [Global].OleDBCon)
            ' OleDb binds "?" placeholders by position, not by name, so the order of added
            ' parameters must match the SQL.
            [Global].cmd.Parameters.AddWithValue("?", sCustNo)
            [Global].cmd.ExecuteNonQuery()

            iIndex = [Global].ds.Tables("Customers").Rows.IndexOf(drTemp)
            ' RemoveAt takes the row out of the collection instead of marking it Deleted, so a
            ' later adapter Update would not see it.
            [Global].ds.Tables("Customers").Rows.RemoveAt(iIndex)

        Catch err As Exception
            MessageBox.Show("Database error on deleting")
        Finally
            ' Runs on both success and error paths; calling Close on a connection that is already
            ' closed does not throw.
            [Global].OleDBCon.Close()
        End Try

    End Sub



End Class
