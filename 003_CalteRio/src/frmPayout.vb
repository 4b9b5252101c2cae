' Records payouts: the form centres its panel, can switch its labels to Chinese, and saves a
' payee, amount and description as a new PayOut row. Typing a payee lists earlier payees that
' start with the typed text, and picking one fills the box. Saving reads the largest PayId and
' then inserts the next one through ExecuteNonQuery. Both queries share OleDBCon, cmd and sSQL.
Imports Microsoft.VisualBasic.Strings
Imports System.Data.OleDb

Public Class frmPayout
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmPayout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres pMain: a form 800 wide with a panel 600 wide gives Left 100.
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2
        LanguageSwitch()
        txtPayTo.Focus()
    End Sub

    Private Sub LanguageSwitch()

        If [Global].Language = "Chinese" Then
            lblPayTo.Text = "收款人"
            lblAmount.Text = "金额"
            lblDescription.Text = "项目"
            btnSave.ButtonText = "完成"
            btnExit.ButtonText = "取消"
        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' A blank or whitespace-only payee skips the save, but the form still closes.
        If Trim(txtPayTo.Text) <> "" Then SavePayOut()
        Me.Close()
    End Sub


    Public Sub SavePayOut()

        Dim intNewPayNo As Integer
        Dim dr As OleDbDataReader

        Try
            sSQL = "SELECT Top 1 * FROM PayOut ORDER BY PayId DESC"
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            dr = cmd.ExecuteReader()
            If dr.Read() = True Then
                ' The new id is one above the largest PayId, so 41 gives 42. An empty table starts
                ' at 1.
                intNewPayNo = dr("PayId") + 1
            Else
                intNewPayNo = 1
            End If

            ' An empty amount is stored as zero. A lone "." fails Double.Parse and ends in the
            ' message box.
            If txtAmount.Text = "" Then txtAmount.Text = "0"

            OleDBCon.Close()
            ' Quotes in the text are doubled so they stay inside the SQL literals. f1 gets the
            ' current short time.
            sSQL = "INSERT INTO PayOut(PayId,PayDate, PayTo, Amount, Description,f1) " & _
                     "VALUES(" & intNewPayNo & ",'" & Date.Today & "','" & Replace(txtPayTo.Text, "'", "''") & "'," & Double.Parse(txtAmount.Text) & ",'" & Replace(txtDescription.Text, "'", "''") & "','" & Now.ToShortTimeString & "')"

            ExecuteNonQuery(sSQL)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Lets through digits, control keys and one decimal point, and discards every other key.
    ''' </summary>
    Private Sub txtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        Dim textboxSender As TextBox = CType(sender, TextBox)

        ' Get the character corresponding to the key pressed.
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            ' Allow the ENTER key or DIGITS
            Return
        ElseIf e.KeyChar = "." And textboxSender.Text.IndexOf(".") = -1 Then
            ' Allow the FIRST DECIMAL POINT
            Return
        Else
            ' Discard all other keystrokes.
            e.Handled = True
        End If
    End Sub

    Private Sub LoadPayTo()

        sSQL = "SELECT DISTINCT PayTo FROM PayOut WHERE PayTo LIKE '" & Replace(txtPayTo.Text, "'", "''") & "%' ORDER BY PayTo"
        OleDBCon.Open()
        cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
        ' The list stays hidden unless at least one row is read.
        lstPayTo.Visible = False
        lstPayTo.Items.Clear()
        While dr.Read
            lstPayTo.Visible = True
            lstPayTo.Items.Add(dr("PayTo") & "")
        End While
        OleDBCon.Close()
    End Sub

    Private Sub Keyboardcontrol1_UserKeyPressed(ByVal sender As Object, ByVal e As KeyboardClassLibrary.KeyboardEventArgs) Handles Keyboardcontrol1.UserKeyPressed
        SendKeys.Send(e.KeyboardKeyPressed)
    End Sub

    Private Sub txtPayTo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPayTo.TextChanged
        LoadPayTo()
    End Sub

    Private Sub lstPayTo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPayTo.SelectedIndexChanged
        ' Setting the text raises TextChanged, which reruns LoadPayTo, so the list is hidden
        ' afterwards.
        txtPayTo.Text = lstPayTo.SelectedItem
        lstPayTo.Visible = False
        txtAmount.Focus()
    End Sub

End Class
