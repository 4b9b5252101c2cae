' Lets the user search customers by exact first or last name, pick one from a list view, and then
' add, edit, delete or start a sale for that customer. FindCustomer builds the query, FillTables
' loads it into dsCustomers through the shared command, adapter and connection, and WriteListView
' shows the rows in lstCustomer. Clicking a row stores the customer ID and phone in iCustID and
' sTel, which the Edit, Remove and Sales buttons then use. After each add, edit or delete, the
' list is reloaded so it matches the table.
Imports System.Data.OleDb
Public Class frmFindClient

    Dim customer As New cCustomer
    Dim dsCustomers As New DataSet
    Private iCustID As Integer
    Private sTel As String
    ''' <summary>
    ''' Set only through ValueFromParent; Load reads it, so a caller must set it before the form is
    ''' shown.
    ''' </summary>
    Private sFlag As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmCustomer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Centers the panel on the form; e.g. width 1024 with a panel 600 wide gives Left =
        ' Int(424 / 2) = 212.
        pMain.Left = Int((Me.Width - pMain.Width) / 2)
        pMain.Top = Int((Me.Height - pMain.Height) / 2)
        LanguageSwitch()
        If sFlag = "HideSales" Then
            btnSales.Visible = False
        End If

        FindCustomer()

    End Sub

    'Fill sql data table
    Private Sub FillTables(ByVal sSQL As String, Optional ByVal sSearch As String = "")

        Try

            cmd = New OleDbCommand(sSQL, OleDBCon)
            ' OleDb placeholders are positional, so one value is added for each of the two "?"
            ' marks that FindCustomer appends; with no search text there are no marks and no
            ' values.
            If sSearch <> "" Then
                cmd.Parameters.AddWithValue("?", sSearch)
                cmd.Parameters.AddWithValue("?", sSearch)
            End If
            ' A new DataSet is made on each call so rows from an earlier search do not pile up in
            ' the "Customers" table.
            dsCustomers = New DataSet
            da.SelectCommand = cmd
            da.Fill(dsCustomers, "Customers")
        Catch ex As Exception
            ' On failure the message box is shown and dsCustomers keeps the new, empty DataSet, so
            ' the caller still has a DataSet to display.
            MsgBox("The customer search could not be completed." + vbCrLf + ex.Message, vbExclamation, "Find Customer")
        Finally
            OleDBCon.Close()
        End Try

    End Sub

    Private Sub LanguageSwitch()

        If Language = "Chinese" Then

            btnSales.ButtonText = "服务或銷售"
            lblSearch.Text = "請輸入姓氏或名字搜索:"
            btnFind.ButtonText = "搜索"
            btnAdd.ButtonText = "增加"
            btnRemove.ButtonText = "删除"
            btnEdit.ButtonText = "修改"
            btnExit.ButtonText = "退出"
            lblTitle.Text = "請點擊下面的行選擇客戶:"
            lstCustomer.Columns.Item(0).Text = "名字"
            lstCustomer.Columns.Item(1).Text = "姓氏"
            lstCustomer.Columns.Item(2).Text = "电话"
        Else
        End If
    End Sub

    Private Sub Keyboardcontrol1_UserKeyPressed(ByVal sender As Object, ByVal e As KeyboardClassLibrary.KeyboardEventArgs) Handles Keyboardcontrol1.UserKeyPressed
        SendKeys.Send(e.KeyboardKeyPressed)
        txtSearch.Focus()

    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        FindCustomer()
    End Sub

    Private Sub FindCustomer()
        ' *******************************************
        ' find customer and fill customer dataset
        ' *******************************************
        Dim sCriteria As String = "SELECT FirstName,LastName,PhoneNumber,CustomerId FROM Customers"
        ' The trimmed text is written back so the box and the query use the same value, and blank
        ' input counts as no search.
        txtSearch.Text = LTrim(RTrim(txtSearch.Text))
        If txtSearch.Text <> "" Then
            ' Matching is exact equality on either name, e.g. "Lee" finds a first or last name of
            ' "Lee" but not "Leeson"; with blank input all customers are listed.
            sCriteria += " WHERE FirstName = ?"
            sCriteria += " OR LastName = ?"

        End If
        FillTables(sCriteria, LTrim(RTrim(txtSearch.Text)))
        WriteListView(dsCustomers, lstCustomer)
        txtSearch.Focus()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' **************************************************
        ' open dlg to add new customer and refind customer
        ' **************************************************
        Dim dlg As New frmCustomer

        dlg.ShowDialog(Me.ParentForm)
        FindCustomer()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' *************************************************
        ' cancel gFindCustomer
        ' *************************************************
        Me.Close()

    End Sub
    Private Sub lstCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCustomer.Click
        ' ****************************************************************
        ' get current customer id and navigate through customer dataset
        ' ****************************************************************

        Dim sID As String
        ' Sub-items 2 and 3 are read as phone and ID, the third and fourth columns in the order of
        ' the SELECT in FindCustomer.
        sID = lstCustomer.SelectedItems(0).SubItems(3).Text
        sTel = lstCustomer.SelectedItems(0).SubItems(2).Text

        ' An empty ID cell leaves iCustID and the loaded customer as they were from the previous
        ' click.
        If sID <> "" Then
            iCustID = Integer.Parse(sID)
            customer = cCustomer.GetCustomer(iCustID)
            txtSearch.Focus()
        End If

        lstCustomer.SelectedItems(0).Selected = True
        lstCustomer.Select()

    End Sub
#Region "Draw Columns"
    Private Sub lstCustomer_DrawColumnHeader(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles lstCustomer.DrawColumnHeader
        ' ****************************************************
        ' set column header format
        ' ****************************************************
        Dim font As System.Drawing.Font
        Dim strFormat As New StringFormat
        ' determine horizontal alignment
        If e.Header.TextAlign = HorizontalAlignment.Center Then
            ' Left-aligned headers keep the default StringFormat alignment, which draws text from
            ' the near edge.
            strFormat.Alignment = StringAlignment.Center
        ElseIf e.Header.TextAlign = HorizontalAlignment.Right Then
            strFormat.Alignment = StringAlignment.Far
        End If
        ' draw header background
        e.DrawBackground()
        ' draw header rectangle
        e.Graphics.FillRectangle(Brushes.SteelBlue, e.Bounds)
        ' draw column header text
        font = New System.Drawing.Font("Arial", 8.0F, System.Drawing.FontStyle.Bold)
        e.Graphics.DrawString(e.Header.Text, font, System.Drawing.Brushes.White, e.Bounds, strFormat)
        ' Font and format are made and disposed on each header draw, so no drawing objects stay
        ' alive between paints.
        font.Dispose()
        strFormat.Dispose()

    End Sub
#End Region
    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim iResponse As Integer

        If lstCustomer.Items.Count = 0 Then

        Else

            ' iCustID is above zero only after a row has been clicked, so deleting needs a
            ' selected customer and not just a non-empty list.
            If iCustID > 0 Then
                'set confirmation 
                If Language = "Chinese" Then
                    iResponse = MsgBox("你肯定要删除它吗?", MsgBoxStyle.YesNo, "Confirm Delete")
                Else
                    iResponse = MsgBox("You are about to delete 1 customer." + vbCrLf + "If you click Yes, you won't be able to undo this delete operation." + vbCrLf + "Are you sure to delete it?", MsgBoxStyle.YesNo, "Confirm Delete")
                End If


                If iResponse = MsgBoxResult.Yes Then    ' User chose Yes.
                    sSQL = "DELETE FROM Customers WHERE CustomerID=" & iCustID
                    ExecuteNonQuery(sSQL)
                    ' The ID and phone are cleared after the delete so Edit, Remove and Sales stop
                    ' using the removed customer until another row is clicked.
                    iCustID = 0
                    sTel = ""

                    FindCustomer()

                End If              ' User chose No.
            Else
                MsgBox("Please select a customer to delete.", vbInformation, "Delete Customer")
            End If
        End If

    End Sub
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If iCustID > 0 Then
            ' Passing the ID opens the customer dialog for that record, while btnAdd uses the
            ' constructor without an ID.
            Dim dlg As New frmCustomer(iCustID)

            dlg.ShowDialog(Me.ParentForm)
            FindCustomer()
        Else
            MsgBox("Please select a customer to edit.", vbInformation, "Edit Customer")
        End If

    End Sub
    Private Sub btnSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSales.Click
        ' Sends the current ID and phone, which are 0 and empty if no row was clicked or the last
        ' selection was deleted; this form closes once the order dialog returns.
        cur = New frmNewOrder(iCustID, sTel)
        cur.ShowDialog(Me)
        Me.Close()
    End Sub
    Public WriteOnly Property ValueFromParent() As String
        Set(ByVal Value As String)
            ' The value "HideSales" hides the Sales button when the form loads.
            sFlag = Value
        End Set
    End Property

    Public ReadOnly Property CustID() As Integer
        Get
            ' Lets the caller read the last clicked customer after this form closes, or 0 if none
            ' was chosen or it was deleted.
            Return iCustID
        End Get
    End Property

End Class
