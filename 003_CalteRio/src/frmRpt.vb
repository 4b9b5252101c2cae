''' <summary>
''' The report menu that REPORTS opens: one button for each report, each opened as a dialog.
''' </summary>
Public Class frmRpt

    ''' <summary>
    ''' The panel is centred in the form before the labels are switched, so it is laid out the same
    ''' way whichever language is in use.
    ''' </summary>
    Private Sub frmRpt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2
        LanguageSwitch()
    End Sub

    ''' <summary>
    ''' Each button creates a new report form in the shared cur variable and shows it modally, so
    ''' the menu waits until that report is closed.
    ''' </summary>
    Private Sub btnDaySum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDaySum.Click
        cur = New frmRptDaySum
        cur.ShowDialog(Me)
    End Sub

    Private Sub btnSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSales.Click
        cur = New frmRptSales
        cur.ShowDialog(Me)
    End Sub

    Private Sub btnPayOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayOut.Click
        cur = New frmRptPayOut
        cur.ShowDialog(Me)
    End Sub

    Private Sub btnPer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPer.Click
        ' Without a password the report covers every employee, with All shown.
        cur = New frmRptPer
        cur.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Every report button follows this same pattern, so adding a report needs only a new button
    ''' with a handler like this one.
    ''' </summary>
    Private Sub btnTimeCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeCard.Click
        cur = New frmRptTimeCard
        cur.ShowDialog(Me)
    End Sub

    Private Sub btnGiftCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGiftCard.Click
        cur = New frmRptGiftCard
        cur.ShowDialog(Me)
    End Sub

    Private Sub btnVIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVIP.Click
        cur = New frmRptVIP
        cur.ShowDialog(Me)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only Chinese replaces the captions; in any other language the texts set in the designer
    ''' stay.
    ''' </summary>
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            lblTitle.Text = "報表"
            btnDaySum.Text = "日結報表"
            btnSales.Text = "銷售報表"
            btnPayOut.Text = "支出報表"
            btnPer.Text = "服务项目 / 佣金"
            btnTimeCard.Text = "考勤報表"
            btnGiftCard.Text = "禮品卡報表"
            btnVIP.Text = "會員報表"
            btnExit.Text = "退出"
        End If
    End Sub

End Class
