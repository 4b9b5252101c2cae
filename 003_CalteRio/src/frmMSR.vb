' Looks up a VIP membership record by its number and lets the user create or edit it. Typing a
' number (or pressing Find) runs VIPInfo, which loads matching rows through FillTables into dsVIP.
' A found row fills the text boxes and sets bNew False; no match clears them and sets bNew True.
' Enter validates the boxes, copies them into the cVIP object, then sends an INSERT or UPDATE
' chosen by bNew and closes. The shared sMSR preloads a number on load, and Finish sets the shared
' sAction to "C".
Imports System.Math
Public Class frmMSR
    ''' <summary>
    ''' Shared, so callers can set sMSR before showing the form and read sAction afterwards; only
    ''' Finish assigns sAction, and Enter leaves it unchanged.
    ''' </summary>
    Public Shared sAction, sMSR As String
    Dim VIP As New cVIP
    Dim dsVIP As New DataSet
    ''' <summary>
    ''' Set only by VIPInfo and read by Enter to choose INSERT (True) or UPDATE (False); it keeps
    ''' its last value when the VIP number is cleared.
    ''' </summary>
    Dim bNew As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmMSR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres the panel on the form, e.g. form width 800 and panel width 600 give Left = 100.
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2
        'For Language Chinese
        LanguageSwitch()
        ' Assigning the text fires txtVIPNo_TextChanged, so a preset number is looked up as soon
        ' as the form loads.
        If sMSR <> "" Then
            txtVIPNo.Text = sMSR
        End If
        txtDate.Text = Today.ToShortDateString
    End Sub
    ''' <summary>
    ''' Builds a new DataSet on each call so rows from earlier lookups never pile up. On failure
    ''' dsVIP is left empty, so its "VIP" table is Nothing, which VIPInfo checks. The connection is
    ''' closed after both success and failure.
    ''' </summary>
    Private Sub FillTables(ByVal sSQL As String)
        Try
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            dsVIP = New DataSet
            da.SelectCommand = cmd
            da.Fill(dsVIP, "VIP")
        Catch ex As Exception
            dsVIP = New DataSet
            MessageBox.Show(ex.Message, "DataBase error")
        End Try
        OleDBCon.Close()
    End Sub
    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        sAction = "C"
        Me.Close()
    End Sub

    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        ' When validation fails, the form stays open with focus on the offending box.
        If VarifyData() Then
            Call SetVIPFields(VIP)
            With VIP
                If bNew Then
                    sSQL = "INSERT INTO VIP(VIPNo,CustomerName,PhoneNumber,Address,Email,DOB)"
                    sSQL += " VALUES('" & SqlText(.VIPNo) & "','" & SqlText(.CustomerName) & "','" & SqlText(.Telephone) & "','" & SqlText(.Address) & "','" & SqlText(.Email) & "','" & SqlText(.DOB) & "')"
                Else
                    sSQL = "UPDATE VIP SET CustomerName='" & SqlText(.CustomerName) & "',"
                    sSQL += "PhoneNumber='" & SqlText(.Telephone) & "',Address='" & SqlText(.Address) & "',Email='" & SqlText(.Email) & "',DOB='" & SqlText(.DOB) & "' WHERE VIPNo='" & SqlText(.VIPNo) & "'"
                End If
                ExecuteNonQuery(sSQL)
            End With
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Doubles single quotes so text can sit inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    ''' <summary>
    ''' Checks run in order, and the first failure stops the rest. That check shows a message in the
    ''' current language, clears and focuses its box, and returns False.
    ''' </summary>
    Public Function VarifyData() As Boolean
        If txtVIPNo.Text.Trim = "" Then
            If Language = "Chinese" Then
                MsgBox("請輸入會員編號 !")
            Else
                MsgBox("Please enter VIP No !")
            End If
            txtVIPNo.Clear()
            txtVIPNo.Focus()
            Return False
        End If
        If txtEmail.Text <> "" And EmailAddressCheck(txtEmail.Text) = False Then
            If Language = "Chinese" Then
                MsgBox("電郵不正確 !")
            Else
                MsgBox("Email is incorrect!")
            End If
            txtEmail.Clear()
            txtEmail.Focus()
            Return False
        End If

        ' Only the length is tested, matching the MM/DD label: "12/31" (5 characters) passes,
        ' while "12/31/1990" is rejected.
        If txtDOB.Text <> "" And txtDOB.Text.Length > 5 Then
            If Language = "Chinese" Then
                MsgBox("生日不正確 !")
            Else
                MsgBox("Birthday is incorrect!")
            End If
            txtDOB.Clear()
            txtDOB.Focus()
            Return False
        End If
        If txtDate.Text <> "" And IsDate(txtDate.Text) = False Then
            If Language = "Chinese" Then
                MsgBox("日期不正確 !")
            Else
                MsgBox("Date is incorrect!")
            End If
            txtDate.Clear()
            txtDate.Focus()
            Return False
        End If

        Return True
    End Function
    Private Sub VIPInfo()
        Dim sSQL As String
        If Trim(txtVIPNo.Text) = "" Then Exit Sub
        sSQL = "SELECT * FROM VIP WHERE VIPNo = '" & SqlText(Trim(txtVIPNo.Text)) & "' "
        FillTables(sSQL)
        ' A failed FillTables leaves no "VIP" table, so there is nothing to show.
        If dsVIP.Tables("VIP") Is Nothing Then Exit Sub
        Dim count As Integer
        count = dsVIP.Tables("VIP").Rows.Count
        If count > 0 Then
            With dsVIP.Tables("VIP").Rows(0)
                ' Appending "" turns DBNull columns into empty strings before they reach the text
                ' boxes.
                txtVIPNo.Text = .Item("VIPNo") & ""
                txtName.Text = .Item("CustomerName") & ""
                txtTel.Text = .Item("PhoneNumber") & ""
                txtAddress.Text = .Item("Address") & ""
                txtEmail.Text = .Item("Email") & ""
                txtDOB.Text = .Item("DOB") & ""
            End With
            lblMessage.Text = "" : bNew = False
        Else
            If Language = "Chinese" Then
                lblMessage.Text = "請輸入新會員資料 !"
            Else
                lblMessage.Text = "Enter new membership data."
            End If
            ' Keeps the typed VIP number and empties the other boxes so the new member's details
            ' can be entered.
            clear()
            bNew = True
        End If
    End Sub
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            lblVIPNo.Text = "VIP编号"
            lblName.Text = "姓名"
            lblTel.Text = "电话"
            lblAddress.Text = "地址"
            lblEmail.Text = "邮件"
            lblDOB.Text = "生日(MM/DD)"
            lblCreateDate.Text = "日期(MM/DD/YYYY)"
            btnEnter.ButtonText = "完成"
            btnFinish.ButtonText = "取消"
            btnClear.Text = "清除"
        End If
    End Sub
    Private Sub txtTel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTel.TextChanged
        ' The box is cut back to 12 characters; the reassignment fires this handler again, but the
        ' text is then within the limit.
        If txtTel.TextLength > 12 Then
            txtTel.Text = txtTel.Text.Substring(0, 12)
        End If
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        If txtName.TextLength > 13 Then
            txtName.Text = txtName.Text.Substring(0, 13)
        End If
    End Sub

    Private Sub txtAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddress.TextChanged
        If txtAddress.TextLength > 50 Then
            txtAddress.Text = txtAddress.Text.Substring(0, 50)
        End If
    End Sub

    Private Sub txtEmail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmail.TextChanged
        If txtEmail.TextLength > 50 Then
            txtEmail.Text = txtEmail.Text.Substring(0, 50)
        End If
    End Sub
    Private Sub SetVIPFields(ByVal VIP As cVIP)
        With VIP
            ' Quotes are removed from the name, and backslashes in DOB become slashes, e.g.
            ' "12\31" becomes "12/31".
            .VIPNo = txtVIPNo.Text : .CustomerName = txtName.Text.Replace("'", "") : .Telephone = txtTel.Text
            .Address = txtAddress.Text : .Email = txtEmail.Text : .DOB = txtDOB.Text.Replace("\", "/")
            .CreateDate = Now.ToShortDateString & " " & Now.ToShortTimeString
        End With
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Call VIPInfo()
    End Sub
    ''' <summary>
    ''' Gives callers the cVIP object that the last successful Enter filled.
    ''' </summary>
    Public ReadOnly Property myVIP() As cVIP
        Get
            Return VIP
        End Get
    End Property

    Private Sub txtVIPNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVIPNo.TextChanged
        ' Every keystroke triggers a database lookup, so a partial number that matches nothing
        ' marks the record as new and clears the other boxes.
        If txtVIPNo.Text <> "" Then
            Call VIPInfo()
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' The empty VIP number fires TextChanged, but its guard skips the lookup.
        txtVIPNo.Text = "" : clear()
        txtVIPNo.Focus()
    End Sub
    Private Sub clear()
        txtName.Text = "" : txtTel.Text = "" : txtAddress.Text = "" : txtEmail.Text = "" : txtDOB.Text = ""
    End Sub

    Private Sub Keyboardcontrol1_UserKeyPressed(ByVal sender As Object, ByVal e As KeyboardClassLibrary.KeyboardEventArgs) Handles Keyboardcontrol1.UserKeyPressed
        ' Forwards the on-screen keyboard's key to the focused control as a simulated keystroke.
        SendKeys.Send(e.KeyboardKeyPressed)
    End Sub


End Class
