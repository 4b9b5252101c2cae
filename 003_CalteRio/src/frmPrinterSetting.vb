' Lets the user pick the receipt and office printers, a receipt footer and a cash-drawer port and
' model for the computer it runs on, all keyed by the machine's COMPUTERNAME. Loading fills both
' printer lists from the installed printers, then reads the saved PrinterSetting rows, the footer
' file beside the executable and any CashDrawerSetting row. Saving deletes this computer's rows
' and inserts fresh ones, rewrites the footer file and sets the global gbOpenCashDrawer flag.
' Every query goes through the shared OleDBCon connection, opened and closed around each use.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Public Class frmPrinterSetting

    Dim sEnableCashDrawer As String

    Private Sub frmPrinterSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centers the PPrinter panel and lifts it 20 pixels; for example, a form 800 wide with a
        ' panel 400 wide gives Left = 200.
        PPrinter.Left = ((Me.Width - PPrinter.Width) / 2)
        PPrinter.Top = ((Me.Height - PPrinter.Height) / 2) - 20
        LanguageSwitch()
        txtComputerName.Text = System.Environment.GetEnvironmentVariable("COMPUTERNAME")
        findPrinter()
        ' Default language, set before Load_Printer so that a saved Receipt row can replace it.
        cboLReceipt.Text = "English"
        ' Doubling each apostrophe keeps a name such as O'Neil inside the SQL string literal.
        sSQL = "SELECT * FROM PrinterSetting WHERE ComputerName='" + Replace(txtComputerName.Text, "'", "''") + "'"
        Load_Printer(sSQL)
        Dim sr As String
        Dim strReturn As String
        GetCashDrawerSetting()
        ' When strReturn comes back empty the trimmed file text becomes the footer; otherwise a
        ' fixed default is shown.
        sr = GetFileContents(Application.StartupPath & "\ReceiptMsg.text", strReturn)
        If strReturn = "" Then
            RichTextBox1.Text = LTrim(RTrim(sr))
        Else
            RichTextBox1.Text = "Thank you !"
        End If
        loadCashDrawer()
    End Sub

    Private Sub loadCashDrawer()
        ' OleDb binds ? markers by position, so the parameter name given below does not affect
        ' matching.
        sSQL = "SELECT * FROM cashDrawerSetting WHERE ComputerName = ?"
        Try
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@ComputerName", txtComputerName.Text.ToUpper)
            Dim myReader As OleDb.OleDbDataReader = cmd.ExecuteReader()
            ' Only the existence of a row turns the cash drawer on; the EnableCashDrawer column is
            ' not read here.
            If myReader.Read Then
                chkCashDrawer.Checked = True
                cboPorts.Text = myReader("PrinterPort") & ""
                cboTypes.Text = myReader("PrinterModel") & ""
                PP.Visible = True
            Else
                chkCashDrawer.Checked = False
                PP.Visible = False
            End If
        Catch E As Exception
            MessageBox.Show(E.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The connection opens before the Try, so a failure to open goes up to the Load handler
    ''' without reaching Finally.
    ''' </summary>
    Private Sub Load_Printer(ByVal strSQL As String)
        OleDBCon.Open()
        Try
        cmd = New OleDb.OleDbCommand(strSQL, OleDBCon)
        Dim myReader As OleDb.OleDbDataReader = cmd.ExecuteReader()
        While myReader.Read
            ' PrintType decides which combo each row fills; if a type appears twice, the later row
            ' wins. Only the Receipt row carries the language.
            Select Case myReader("PrintType")
                Case "Receipt"
                    cboReceiptPRT.Text = myReader("PrinterName") & ""
                    cboLReceipt.Text = myReader("Language") & ""
                Case "Office"
                    cboOfficePRT.Text = myReader("PrinterName") & ""
            End Select
        End While
        myReader.Close()
        Finally
            OleDBCon.Close()
        End Try
    End Sub

    Private Sub findPrinter()
        Dim sPrtName As String
        ' A leading blank item lets either role be left without a printer.
        cboReceiptPRT.Items.Add("")
        cboOfficePRT.Items.Add("")
        For Each sPrtName In PrinterSettings.InstalledPrinters
            cboReceiptPRT.Items.Add(sPrtName)
            cboOfficePRT.Items.Add(sPrtName)
        Next
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub LanguageSwitch()
        ' Any other language keeps the designer's text.
        If Language = "Chinese" Then
            lblPrinterSetting.Text = "打印机设置"
            lblComputerName.Text = "电脑名称"
            lblReceipt.Text = "收据"
            lblOffice.Text = "办公室"
            btnSave.Text = "存檔"
            btnExit.Text = "退出"
            lblReceiptCopy.Text = "收據副本"
            lblReceiptFooter.Text = "收據頁腳"
            chkCashDrawer.Text = "啟用錢箱"
            lblPorts.Text = "收據打印機端口"
            lblTypes.Text = "收據打印機型號"
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Order matters: the copy count is checked first, then the printer rows and footer file are
    ''' written, and only then are the cash-drawer fields checked. An early exit there leaves the
    ''' printer settings already saved.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim sPrintMsg As String
        Dim objControl() As ComboBox
        Dim objControlL() As ComboBox
        ' Parallel arrays; index 0 pairs Receipt with the receipt combos and index 1 pairs Office
        ' with the office combos.
        Dim awaystring() As String = {"Receipt", "Office"}
        Dim objArray() As ComboBox = {cboReceiptPRT, cboOfficePRT}
        Dim objArrayL() As ComboBox = {cboLReceipt, cboLOffice}
        objControl = objArray
        objControlL = objArrayL

        If Trim(txtCopy.Text) <> "" Then
            If Not IsNumeric(txtCopy.Text) Then
                MessageBox.Show("Receipt Copy Is Invalid", _
                        "Invalid Input", MessageBoxButtons.OK)
                txtCopy.Focus()
                Exit Sub
            End If
        End If
        OleDBCon.Open()
        Try
            ' Clearing this computer's rows first means the two inserts below replace the old
            ' settings instead of adding duplicates.
            cmd = New OleDb.OleDbCommand("DELETE FROM PrinterSetting WHERE ComputerName=?", OleDBCon)
            cmd.Parameters.AddWithValue("@ComputerName", txtComputerName.Text)
            cmd.ExecuteNonQuery()
        Finally
            OleDBCon.Close()
        End Try
        For i = 0 To awaystring.Length - 1
            If Trim(txtCopy.Text) = "" Then
                txtCopy.Text = "0"
            End If
            sSQL = "INSERT INTO PrinterSetting(ComputerName, PrintType, PrinterName, [Language], Copy)"
            sSQL = sSQL & " VALUES ('" & Replace(txtComputerName.Text, "'", "''") & "','" & awaystring(i) & "','"
            sSQL = sSQL & Replace(objControl(i).Text, "'", "''") & "','" & Replace(objControlL(i).Text, "'", "''") & "','0')"
            ExecuteNonQuery(sSQL)
        Next
        'SETTING Receipt Msg
        If LTrim(RTrim(RichTextBox1.Text)) <> "" Then
            ' Each line is prefixed with a newline, so lines A and B are saved as newline, A,
            ' newline, B.
            For i = 0 To RichTextBox1.Lines.Length - 1
                sPrintMsg = sPrintMsg & vbNewLine & RichTextBox1.Lines(i)
            Next
        Else
            sPrintMsg = ""
        End If
        SaveTextToFile(sPrintMsg, Application.StartupPath & "\ReceiptMsg.text", "")
        If chkCashDrawer.Checked = True Then
            sEnableCashDrawer = "Y"
        Else
            sEnableCashDrawer = "N"
        End If
        ' The port is checked before the model, so only the first missing field is reported.
        If chkCashDrawer.Checked = True Then
            If Trim(cboPorts.Text) = "" Then
                If Language = "Chinese" Then
                    MessageBox.Show("请输入打印机接口", _
                         "无效输入", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    MessageBox.Show("Please Select Port", _
                         "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                Exit Sub
            ElseIf Trim(cboTypes.Text) = "" Then
                If Language = "Chinese" Then
                    MessageBox.Show("请输入打印机型号", _
                        "无效输入", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    MessageBox.Show("Please Select Printer Model", _
                         "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                Exit Sub
            End If
        End If

        'Saving CashDrawer
        sSQL = "DELETE FROM CashDrawerSetting WHERE ComputerName='" & Replace(txtComputerName.Text, "'", "''") & "'"
        ' The old row is removed even when the box is unchecked; no row then reads back as
        ' disabled in loadCashDrawer.
        ExecuteNonQuery(sSQL)
        If chkCashDrawer.Checked = True Then
            sSQL = "INSERT INTO CashDrawerSetting(ComputerName,PrinterPort, PrinterModel, EnableCashDrawer)" & _
                   " VALUES('" & Replace(txtComputerName.Text, "'", "''") & "','" & Replace(cboPorts.Text, "'", "''") & "','" & Replace(cboTypes.Text, "'", "''") & "','" & sEnableCashDrawer & "')"
            ExecuteNonQuery(sSQL)
            ' Keeps the global flag in step with what was just stored.
            gbOpenCashDrawer = True
        Else
            gbOpenCashDrawer = False
        End If

    End Sub

    Private Sub chkCashDrawer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCashDrawer.CheckedChanged
        ' The port and model panel is shown only while the cash drawer is enabled.
        If chkCashDrawer.Checked = True Then
            PP.Visible = True
        Else
            PP.Visible = False
        End If
    End Sub
End Class
