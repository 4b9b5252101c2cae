' Edits the single store record that holds the name, address, tax rates and daily start time. On
' load the form centers its panel, applies Chinese captions when selected and fills the fields
' from the first row of the store table. Saving deletes every row and inserts one row built from
' the fields. It then reloads the form and copies the rates and address into shared [Global]
' values. Both ShowRecord and save open the shared OleDBCon themselves and close it in Finally, so
' it must be closed when they are called.
Imports System.Data.OleDb

Public Class frmCompany
    Inherits System.Windows.Forms.Form

    Private Sub frmCompany_load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        pCompany.Left = (Me.Width - pCompany.Width) / 2
        ' Centers the panel, then raises it 20 pixels above true center.
        pCompany.Top = ((Me.Height - pCompany.Height) / 2) - 20
        Call LanguageSwitch()
        Call ShowRecord()
        txtName.Focus()
    End Sub

    Sub ShowRecord()
        Dim dTime() As String
        Dim dTimeHHMMAPm() As String
        Dim tString As String
        OleDBCon.Open()
        Try
        Dim ocmd As New OleDbCommand("SELECT * FROM store", OleDBCon)
        Dim rs As OleDbDataReader
        rs = ocmd.ExecuteReader
        ' Only the first row is read; on an empty table the fields keep their current text.
        If rs.Read Then
            ' Appending "" turns a DBNull column into an empty string instead of failing the
            ' assignment.
            txtName.Text = rs("Name") & ""
            txtAddress.Text = rs("Street") & ""
            txtCity.Text = rs("City") & ""
            txtState.Text = rs("State") & ""
            txtZip.Text = rs("ZipCode") & ""
            txtTel.Text = rs("Tel") & ""
            txtAreaCode.Text = rs("AreaCode") & ""

            ' Rates are stored as fractions and shown as percents, so a stored 0.0825 displays as
            ' 8.25.
            txtSalesTaxPC.Text = rs("SalesTaxPc") * 100
            txtServiceTaxPC.Text = rs("ServiceTaxPc") * 100

            tString = rs("DailyStartTime") & ""
            If tString.Trim = "" Then
                tString = "9:00 AM"
            End If

            ' Example: "9:30:00 AM" splits on the space into "9:30:00" and "AM", then on the
            ' colons into 9, 30 and 00; the seconds part is ignored.
            dTimeHHMMAPm = tString.Split(CType(" ", Char))
            dTime = dTimeHHMMAPm(0).Split(CType(":", Char))

            DHH.Text = dTime(0)
            If dTime.Length > 1 Then
                DMM.Text = dTime(1)
            End If
            DAPM.Text = dTimeHHMMAPm(1)
        End If
        Finally
            OleDBCon.Close()
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Deleting first keeps the table at exactly one row after the insert.
        Call ExecuteNonQuery("DELETE FROM Store")
        ' start time
        Dim sTime As String

        ' Seconds are always written as 00, giving the "H:MM:00 AM" shape that ShowRecord splits
        ' apart.
        sTime = DHH.Text & ":" & DMM.Text & ":00 " & DAPM.Text
        sSQL = "INSERT INTO Store(Name,Street,City,State,ZipCode,Tel,SalesTaxPc,ServiceTaxPc,AreaCode,DailyStartTime)" & _
              " VALUES(?,?,?,?,?,?,?,?,?,?)"

        OleDBCon.Open()
        Try
            Dim icmd As New OleDbCommand(sSQL, OleDBCon)
            ' OleDb binds "?" placeholders by position, so the parameters must be added in the
            ' same order as the column list.
            icmd.Parameters.AddWithValue("@Name", txtName.Text)
            icmd.Parameters.AddWithValue("@Street", txtAddress.Text)
            icmd.Parameters.AddWithValue("@City", txtCity.Text)
            icmd.Parameters.AddWithValue("@State", txtState.Text)
            icmd.Parameters.AddWithValue("@ZipCode", txtZip.Text)
            icmd.Parameters.AddWithValue("@Tel", txtTel.Text)
            ' Val takes the leading number and yields 0 for non-numeric text; 8.25 becomes 0.0825,
            ' rounded to five decimals.
            icmd.Parameters.AddWithValue("@SalesTaxPc", Math.Round(Val(txtSalesTaxPC.Text) * 0.01, 5))
            icmd.Parameters.AddWithValue("@ServiceTaxPc", Math.Round(Val(txtServiceTaxPC.Text) * 0.01, 5))
            icmd.Parameters.AddWithValue("@AreaCode", txtAreaCode.Text)
            icmd.Parameters.AddWithValue("@DailyStartTime", sTime)
            icmd.ExecuteNonQuery()
        Finally
            OleDBCon.Close()
        End Try

        ' The globals keep the percent form (8.25), not the stored fraction.
        [Global].dgSalesTaxPC = CDbl(Val(txtSalesTaxPC.Text))
        [Global].dgServiceTaxPC = CDbl(Val(txtServiceTaxPC.Text))
        Call ShowRecord()

        [Global].sgCompanyName = txtName.Text
        [Global].sgAddress = txtAddress.Text
        [Global].sgCity = txtCity.Text
        [Global].sgState = txtState.Text
        [Global].sgZip = txtZip.Text
        [Global].sgTel = txtTel.Text
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            lblStoreSetting.Text = "商店设置"
            lblAreaCode.Text = "区号"
            lblSalesTax.Text = "營業稅(%)"
            lblServiceTax.Text = "服務稅(%)"
            lblDayStart.Text = "每天开始时间"
            btnSave.Text = "存檔"
            btnExit.Text = "退出"
        End If
    End Sub

    Private Sub txtBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSalesTaxPC.KeyPress, txtServiceTaxPC.KeyPress
        Dim txt As System.Windows.Forms.TextBox = sender
        ' Digits, control keys such as backspace and a single decimal point pass; any other key is
        ' discarded by marking it handled.
        If (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar)) Then
            Return
        ElseIf e.KeyChar = "." And txt.Text.IndexOf(".") = -1 Then
            Return
        Else
            e.Handled = True
        End If
    End Sub
End Class
