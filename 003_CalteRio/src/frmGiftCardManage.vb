Imports System.Data.OleDb
''' <summary>
''' Lists the gift and VIP cards (GiftCard rows: card number, balance, holder in f1); a picked
''' card's balance and holder can be changed, or the card deleted. Cards are made by selling one.
''' </summary>
Public Class frmGiftCardManage
    ''' <summary>
    ''' Rebuilt by every Refresh_Card; because the grid is unsorted, grid row n is dtCard row n.
    ''' </summary>
    Private dtCard As DataTable

    ''' <summary>The CardId of the picked row; "" while none is picked.</summary>
    Private sCardId As String = ""

    ''' <summary>
    ''' The grid style is added before Refresh_Card binds the table, which also clears the inputs.
    ''' </summary>
    Private Sub frmGiftCardManage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PCard.Left = (Me.Width - PCard.Width) / 2
        PCard.Top = (Me.Height - PCard.Height) / 2 - 20
        LanguageSwitch()
        FormatGridCard()
        Refresh_Card()
    End Sub

    Private Sub FormatGridCard()
        ' The column names, headers and widths are parallel arrays, one entry per grid column;
        ' "GiftCard" is the name Refresh_Card gives dtCard.
        Dim sColumns() As String = {"CardId", "Balance", "f1"}
        Dim sHeaders() As String = {"Card No.", "Balance", "Holder"}
        If Language = "Chinese" Then sHeaders = New String() {"卡號", "餘額", "持卡人"}
        Dim iWidths() As Integer = {250, 120, 250}
        dgrCard.TableStyles.Clear()
        dgrCard.TableStyles.Add(TextColumnsStyle("GiftCard", sColumns, sHeaders, iWidths, "Balance"))
    End Sub

    Private Sub Refresh_Card()
        ' A fresh table each time; if the query fails it stays empty and the grid shows no cards.
        dtCard = New DataTable("GiftCard")
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand("SELECT * FROM GiftCard ORDER BY CardId", OleDBCon)
            da = New OleDbDataAdapter(cmd)
            da.Fill(dtCard)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try
        ' The list offers no new-row line (an empty grid with one fails on focus).
        dtCard.DefaultView.AllowNew = False
        dgrCard.DataSource = dtCard
        ' After every load, including after Save and Delete, no card is picked and both buttons
        ' are off.
        ClearInput()
    End Sub

    Private Sub ClearInput()
        sCardId = ""
        txtCardId.Text = ""
        txtBalance.Text = ""
        txtHolder.Text = ""
        ' Save and Delete stay disabled until a grid click picks a card.
        btnSave.Enabled = False
        btnDelete.Enabled = False
    End Sub

    Private Sub dgrCard_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrCard.MouseDown
        Dim hti As DataGrid.HitTestInfo = dgrCard.HitTest(e.X, e.Y)
        ' Only a click on a cell or a row header picks a card.
        If hti.Type <> DataGrid.HitTestType.Cell And hti.Type <> DataGrid.HitTestType.RowHeader Then Exit Sub
        dgrCard.CurrentRowIndex = hti.Row
        dgrCard.Select(hti.Row)
        ' The grid does not sort, so its row index is the DataTable row index.
        With dtCard.Rows(hti.Row)
            ' Save and Delete use sCardId as the key, not the text box, so editing txtCardId
            ' changes nothing in the table.
            sCardId = .Item("CardId") & ""
            txtCardId.Text = sCardId
            ' Val reads the stored balance as a number, so a balance of 25.5 shows as "25.50" and
            ' an empty one as "0.00".
            txtBalance.Text = String.Format("{0:f2}", Val(.Item("Balance") & ""))
            txtHolder.Text = .Item("f1") & ""
        End With
        btnSave.Enabled = True
        btnDelete.Enabled = True
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If sCardId = "" Then Exit Sub
        ' Only the balance is checked; the holder may be left blank.
        If Not IsNumeric(txtBalance.Text) Then
            If Language = "Chinese" Then
                MessageBox.Show("請輸入金額 !", "Invalid Input", MessageBoxButtons.OK)
            Else
                MessageBox.Show("Please Input Balance !", "Invalid Input", MessageBoxButtons.OK)
            End If
            txtBalance.Focus()
            Exit Sub
        End If
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand("UPDATE GiftCard SET Balance=?,f1=? WHERE CardId=?", OleDBCon)
            ' Rounded to the cent, so 10.456 is stored as 10.46.
            cmd.Parameters.AddWithValue("@Balance", Math.Round(CDbl(txtBalance.Text), 2))
            cmd.Parameters.AddWithValue("@f1", Trim(txtHolder.Text))
            cmd.Parameters.AddWithValue("@CardId", sCardId)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            OleDBCon.Close()
        End Try
        ' Reloads even when the update failed, so the grid shows what is stored.
        Refresh_Card()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If sCardId = "" Then Exit Sub
        Dim iMsgBox As Integer
        If Language = "Chinese" Then
            iMsgBox = MsgBox("你肯定要删除它吗?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete")
        Else
            iMsgBox = MsgBox("You are about to delete card " & sCardId & "." & vbCrLf & "If you click YES, you won't be able to undo this delete operation.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete")
        End If
        ' Any answer but Yes keeps the card.
        If iMsgBox <> MsgBoxResult.Yes Then Exit Sub
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand("DELETE FROM GiftCard WHERE CardId=?", OleDBCon)
            cmd.Parameters.AddWithValue("@CardId", sCardId)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try
        Refresh_Card()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub LanguageSwitch()
        ' In English the designed texts stay.
        If Language = "Chinese" Then
            lblTitle.Text = "貴賓卡管理"
            lblCardId.Text = "卡號"
            lblBalance.Text = "餘額"
            lblHolder.Text = "持卡人"
            dgrCard.CaptionText = "貴賓卡"
            btnSave.Text = "存档"
            btnDelete.Text = "删除"
            btnExit.Text = "退出"
        End If
    End Sub

End Class
