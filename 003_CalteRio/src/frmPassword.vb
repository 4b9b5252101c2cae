Imports System.Data.OleDb
''' <summary>
''' Both Shared fields outlive the form instance, so they can still be read after Close: sNumber
''' holds the accepted entry, and sResponse holds "YES", "NO", "Cancel" or an empty string.
''' </summary>
Public Class frmPassword
    Public Shared sNumber As String
    Public Shared sResponse As String

    ''' <summary>
    ''' sRequest is set once by the constructor and selects the permission column that btnDone_Click
    ''' checks, or "EXTEND" to skip the lookup entirely.
    ''' </summary>
    Private sRequest As String

    Public Sub New(ByVal Request As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        sRequest = Request

    End Sub

    Private Sub frmPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Number_Click is wired at load time, not by the designer, so the handlers exist before
        ' the first key press.
        init()
        'Show version info
        If gsVersion = "DEMO" Then
            lblVersion.Visible = True
        Else
            lblVersion.Visible = False
        End If

        If Language = "Chinese" Then
            lblMessage.Text = "請輸入密碼"
        Else
            lblMessage.Text = "Enter Password"
        End If
        lblPassword.Focus()
    End Sub
    Private Sub init()
        Dim ctl As Control

        For Each ctl In grpNumber.Controls
            If TypeOf ctl Is VistaButtonTest.VistaButton Then
                ' Passing the text after the first three characters to Char.IsDigit tests only its
                ' first character, so a button named "btn7" qualifies.
                If Char.IsDigit(ctl.Name.Substring(3)) Then
                    AddHandler ctl.Click, AddressOf Number_Click
                End If
            End If
        Next ctl
    End Sub
    Private Sub Number_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If lblErrMsg.Text <> "" Then lblErrMsg.Text = ""
        ' This is late-bound through Object. The whole suffix after the third character is
        ' appended, so "btn7" appends "7".
        If Char.IsDigit(sender.name.substring(3)) Then
            lblPassword.Text &= sender.name.substring(3)
        End If

    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click

        ' An empty entry is ignored and keeps focus on the display, so nothing is queried and no
        ' response changes.
        If lblPassword.Text = "" Then
            lblPassword.Focus()
            Exit Sub
        End If

        'Global Password
        If sRequest = "EXTEND" Then
            ' For "EXTEND" no database check runs; the entered text itself becomes sNumber with a
            ' YES response.
            sNumber = lblPassword.Text
            sResponse = "YES"
            Me.Close()
            Exit Sub
        End If

        sSQL = "SELECT * FROM Employee WHERE Passwd=?"
        ' The response is cleared first. If sRequest matches no case below, or an exception is
        ' caught, it stays empty and the form still closes with sNumber set.
        sResponse = ""

        Try
            'check to see if employee exists
            OleDBCon.Open()
            Dim command As New OleDbCommand(sSQL, OleDBCon)
            command.Parameters.AddWithValue("?", Trim(lblPassword.Text))
            Dim dr As OleDbDataReader = command.ExecuteReader

            ' Only the first employee row with this password is examined.
            If dr.Read Then

                Select Case sRequest
                    Case "Employee"
                        ' Concatenating with "" makes the field text, which VB then converts to
                        ' Boolean for the test. For example, "True" gives YES and "False" gives
                        ' NO.
                        If dr.Item("bEmployee") & "" Then
                            sResponse = "YES"
                        Else
                            sResponse = "NO"
                        End If
                    Case "PrinterSetup"
                        If dr.Item("bPrinterSetup") & "" Then
                            sResponse = "YES"
                        Else
                            sResponse = "NO"
                        End If
                    Case "Manage"
                        If dr.Item("bConfig") & "" Then
                            sResponse = "YES"
                        Else
                            sResponse = "NO"
                        End If
                    Case "Report"
                        If dr.Item("bReport") & "" Then
                            sResponse = "YES"
                        Else
                            sResponse = "NO"
                        End If
                    Case "Discount"
                        If dr.Item("bDiscount") & "" Then
                            sResponse = "YES"
                        Else
                            sResponse = "NO"
                        End If
                    Case "Price"
                        If dr.Item("bPrice") & "" Then
                            sResponse = "YES"
                        Else
                            sResponse = "NO"
                        End If
                    Case "Pay"
                        If dr.Item("bPay") & "" Then
                            sResponse = "YES"
                        Else
                            sResponse = "NO"
                        End If
                    Case "Inventory"
                        If dr.Item("bInventory") & "" Then
                            sResponse = "YES"
                        Else
                            sResponse = "NO"
                        End If
                    Case "ModifyTicket"
                        If dr.Item("bVoidTicket") & "" Then
                            sResponse = "YES"
                        Else
                            sResponse = "NO"
                        End If
                    Case "CashDrawer"
                        If dr.Item("bOpenDrawer") & "" Then
                            sResponse = "YES"
                        Else
                            sResponse = "NO"
                        End If
                    Case "GiftCard"
                        If dr.Item("bGiftCard") & "" Then
                            sResponse = "YES"
                        Else
                            sResponse = "NO"
                        End If
                End Select
            Else

                If Language = "Chinese" Then
                    lblErrMsg.Text = "密碼不對!"
                Else
                    lblErrMsg.Text = "Incorrect Password!"
                End If
                lblPassword.Text = ""
                lblPassword.Focus()
                ' The connection is closed here because Exit Sub skips the shared Close after the
                ' Try block.
                OleDBCon.Close()
                Exit Sub

            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        OleDBCon.Close()

        ' Only an explicit NO keeps the form open and clears the entry for another try. Every
        ' other response records sNumber and closes.
        If sResponse = "NO" Then
            If Language = "Chinese" Then
                lblErrMsg.Text = "权限不够, 不能使用"
            Else
                lblErrMsg.Text = "You can not use this function."
            End If
            lblPassword.Text = ""
            lblPassword.Focus()

        Else
            sNumber = lblPassword.Text
            Me.Close()
        End If

    End Sub

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' "Cancel" lets the form's reader tell a quit apart from a denied or granted request.
        sResponse = "Cancel"
        Me.Close()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        If lblErrMsg.Text <> "" Then lblErrMsg.Text = ""
        lblPassword.Text = ""
        lblPassword.Focus()
    End Sub


    Private Sub lblPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPassword.TextChanged
        If lblPassword.Text <> "" Then
            ' An entry ending in "?" submits immediately, as if Done were pressed, reusing this
            ' event's sender and arguments.
            If lblPassword.Text.Substring(lblPassword.Text.Length - 1, 1) = "?" Then
                btnDone_Click(sender, e)
            End If
        End If
    End Sub

End Class
