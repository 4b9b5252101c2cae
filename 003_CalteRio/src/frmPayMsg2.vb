''' <summary>
''' Shows a centered payment summary of the amount due, paid and change, each prefixed with "$", and
''' lets the user close it or ask for a receipt. The constructor stores the three strings and Load
''' shows them. The shared flags carry state between the caller and every instance: bPrintReceipt
''' must be True before showing for the receipt button to appear, and closing sets both flags to
''' report the choice.
''' </summary>
Public Class frmPayMsg2
    Dim sDue, sPay, sChange As String
    Public Shared bPrintReceipt, bReceipt As Boolean

    Public Sub New(ByVal due As String, ByVal pay As String, ByVal change As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.sDue = due
        Me.sPay = pay
        Me.sChange = change
    End Sub

    Private Sub frmPayMsg2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form width minus the panel width is halved to center the panel, so a width of 800
        ' and a panel of 300 give a Left of 250.
        Me.pMain.Left = (Me.Width - Me.pMain.Width) / 2
        Me.pMain.Top = (Me.Height - Me.pMain.Height) / 2

        LanguageSwitch()

        lblDue.Text = "$" + sDue
        lblPay.Text = "$" + sPay
        lblChange.Text = "$" + sChange
        If bPrintReceipt = False Then
            btnReceipt.Visible = False
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Exit clears both shared flags, so the next dialog hides the receipt button unless the
        ' caller sets bPrintReceipt again.
        bReceipt = False
        bPrintReceipt = False
        Me.Close()
    End Sub

    Private Sub btnReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceipt.Click
        bReceipt = True
        bPrintReceipt = True
        Me.Close()
    End Sub

    Private Sub LanguageSwitch()
        If [Global].Language = "Chinese" Then
            lblDueC.Text = "總額"
            lblPadC.Text = "已付"
            lblChg.Text = "余額"
            btnReceipt.ButtonText = "收据"
            btnExit.ButtonText = "退出"
        End If
    End Sub
End Class
