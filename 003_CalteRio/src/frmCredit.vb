Imports System.Text.RegularExpressions
Imports CardProcessing
''' <summary>
''' The card payment dialog of frmPay: takes the card number and expiry, typed or swiped, and sends
''' the sale to the card processor. After it closes, bSuccess tells whether the sale was approved,
''' and sCardName ("Visa", "Master", "Amex" or "Discover"), sTroutD (the processor's transaction
''' id) and sCardNum (the number with all but its last four digits masked) describe it.
''' </summary>
Public Class frmCredit
    Private sTrans As String

    Public bSuccess As Boolean = False
    Public sCardName As String = ""
    Public sTroutD As String = ""
    Public sCardNum As String = ""

    ''' <summary>sTrans is the kind of transaction; frmPay sends "Sale".</summary>
    Public Sub New(ByVal sTrans As String)
        MyBase.New()
        InitializeComponent()
        Me.sTrans = sTrans
    End Sub

    Private Sub frmCredit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Language = "Chinese" Then
            lblTitle.Text = "信用卡 " & sTrans
            lblCardNum.Text = "卡號"
            lblExpDate.Text = "到期 (MMYY)"
            lblTotal.Text = "總額"
            lblAmount.Text = "金額"
            lblGrat.Text = "小費"
            lblTicket.Text = "單號"
            btnProcess.Text = "確定"
            btnCancel.Text = "取消"
        Else
            lblTitle.Text = "Credit Card " & sTrans
        End If
        txtCardNum.Focus()
    End Sub

    ''' <summary>
    ''' A card reader types the stripe and ends it with "?". Track 1 (%B number ^ name ^ YYMM ...)
    ''' or track 2 (; number = YYMM ...) gives the number and expiry, and the sale is sent at once.
    ''' </summary>
    Private Sub txtCardNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCardNum.TextChanged
        If Not txtCardNum.Text.EndsWith("?") Then Exit Sub
        Dim m As Match = Regex.Match(txtCardNum.Text, "%B(\d+)\^[^^]*\^(\d{2})(\d{2})")
        If Not m.Success Then m = Regex.Match(txtCardNum.Text, ";(\d+)=(\d{2})(\d{2})")
        If m.Success Then
            txtExpDate.Text = m.Groups(3).Value & m.Groups(2).Value
            txtCardNum.Text = m.Groups(1).Value
            btnProcess_Click(sender, e)
        Else
            lblMessage.Text = "CARD READ ERROR"
            txtCardNum.Text = ""
        End If
    End Sub

    Private Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcess.Click
        Dim result As SaleResult = CardProcessor.Sale(txtCardNum.Text, txtExpDate.Text, Val(txtTotal.Text))
        If result.Approved Then
            bSuccess = True
            sCardName = result.CardName
            sTroutD = result.TroutD
            Dim sDigits As String = Regex.Replace(txtCardNum.Text, "\D", "")
            sCardNum = New String("X"c, sDigits.Length - 4) & sDigits.Substring(sDigits.Length - 4)
            Me.Close()
        Else
            lblMessage.Text = result.Message
            txtCardNum.Text = ""
            txtExpDate.Text = ""
            txtCardNum.Focus()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bSuccess = False
        Me.Close()
    End Sub

End Class
