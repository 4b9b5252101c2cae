''' <summary>
''' Lets the user enter a member number, looks the member up, shows its balance and caps the payment
''' at that balance. The constructor stores the requested amount. Changing the number text runs
''' VIPInfo, which loads the member row through FillTables and then calls showInfo to read the
''' balance and cap the amount. The shared fields carry data in and out: sMSR pre-fills the number,
''' and sAction and sPayAmt hold the result. The caller reads the loaded member through myVIP.
''' </summary>
Public Class frmMSRDSP
    Dim VIP As New cVIP
    Dim dsVIP As New DataSet
    Dim bNew As Boolean
    Dim sReqAmt As String
    Public Shared sAction, sMSR, sPayAmt As String

    Sub New(ByVal sPayAmt)
        MyBase.New()
        InitializeComponent()
        txtPayAmt.Text = sPayAmt
        ' Keeps the original request so each lookup caps from it, not from an amount an earlier
        ' lookup already reduced.
        sReqAmt = txtPayAmt.Text
    End Sub

    Private Sub frmMSRDSP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2

        Call LanguageSwitch()
        Panel1.Visible = False
        ' Assigning the text raises TextChanged, so the lookup runs as soon as the form loads.
        If sMSR <> "" Then txtVIPNo.Text = sMSR

    End Sub
    Private Sub showInfo()
        Try
            sSQL = "SELECT SUM(MSRAmt) FROM VIP WHERE VIPNo=?"
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@VIPNo", Trim(txtVIPNo.Text))
            Dim oReader As OleDb.OleDbDataReader = cmd.ExecuteReader()
            If oReader.Read() Then
                ' The summed amount goes through NullToZero before parsing and is shown with two
                ' decimals.
                txtBalance.Text = String.Format("{0:f2}", Double.Parse(NullToZero(oReader(0))))
                txtPayAmt.Text = sReqAmt
                ' For example, with a balance of 30.50 and a request of 50, the payment becomes
                ' 30.50. A request of 20 stays at 20.
                If Val(txtBalance.Text) < Val(txtPayAmt.Text) Then
                    txtPayAmt.Text = txtBalance.Text
                End If
            End If
            ' This runs even when no row was read, so sPayAmt then keeps the requested amount.
            sPayAmt = txtPayAmt.Text
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            OleDBCon.Close()
        End Try
    End Sub
    Private Sub FillTables(ByVal sSQL As String, ByVal sVIPNo As String)
        Try
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@VIPNo", sVIPNo)
            ' A fresh DataSet on each call keeps rows from an earlier member out of the result.
            dsVIP = New DataSet
            da.SelectCommand = cmd
            da.Fill(dsVIP, "VIP")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DataBase error")
        End Try
        ' The connection is closed on both paths, including after a failed fill.
        OleDBCon.Close()
    End Sub

    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        ' Only Finish sets "C". Enter closes without touching sAction, which keeps whatever value
        ' it already held.
        sAction = "C"
        Close()
    End Sub

    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        Close()
    End Sub

    Private Sub VIPInfo()
        Dim iDataCount As Integer
        Dim MyRow1 As DataRow      ' VIP Table
        If Trim(txtVIPNo.Text) = "" Then Exit Sub
        Dim sSql As String = "SELECT * FROM VIP WHERE VIPNo = ? "
        Call FillTables(sSql, Trim(txtVIPNo.Text))
        ' If the fill failed, the previous member and message stay as they were.
        If dsVIP.Tables("VIP") Is Nothing Then Exit Sub
        iDataCount = dsVIP.Tables("VIP").Rows.Count
        VIP = New cVIP ' Reset every time

        If iDataCount > 0 Then
            MyRow1 = dsVIP.Tables("VIP").Rows(0)
            txtVIPNo.Text = MyRow1("VIPNo") & ""
            VIP.VIPNo = txtVIPNo.Text
            VIP.CustomerName = MyRow1("CustomerName") & ""
            VIP.Telephone = MyRow1("PhoneNumber") & ""
            VIP.Address = MyRow1("Address") & ""
            VIP.Email = MyRow1("Email") & ""
            VIP.DOB = MyRow1("DOB") & ""
            MyRow1 = Nothing

            If Language = "Chinese" Then
                lblMessage.Text = "會員 OK !"
            Else
                lblMessage.Text = "Membership is OK."
            End If
            bNew = False
            btnEnter.Enabled = True
            Panel1.Visible = True
            ' A second query reads the balance only after a member is found.
            showInfo()

        Else
            If Language = "Chinese" Then
                lblMessage.Text = "找不到該會員 !"
            Else
                lblMessage.Text = "Membership Not Found."
            End If
            bNew = True
            btnEnter.Enabled = False
            ' After a failed lookup, myVIP returns Nothing.
            VIP = Nothing
            Panel1.Visible = False
        End If
    End Sub
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            lblVIPNo.Text = "VIP编号"
            btnEnter.ButtonText = "完成"
            btnFinish.ButtonText = "取消"
            btnClear.Text = "清除"

        End If
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Call VIPInfo()
    End Sub
    Public ReadOnly Property myVIP() As cVIP
        Get
            Return VIP
        End Get
    End Property
    Private Sub txtVIPNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVIPNo.TextChanged
        ' An empty number runs no query, so btnClear does not trigger a lookup.
        If txtVIPNo.Text <> "" Then
            Call VIPInfo()
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtVIPNo.Text = ""
        txtVIPNo.Focus()
        lblMessage.Text = ""
        ' Clear does not reset the member or hide Panel1, so myVIP still returns the last member
        ' found.
        btnEnter.Enabled = False
    End Sub

    Private Sub Keyboardcontrol1_UserKeyPressed(ByVal sender As System.Object, ByVal e As KeyboardClassLibrary.KeyboardEventArgs) Handles Keyboardcontrol1.UserKeyPressed
        ' Forwards each on-screen keyboard key to the focused control as a keystroke.
        SendKeys.Send(e.KeyboardKeyPressed)
    End Sub
End Class
