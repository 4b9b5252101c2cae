Imports System.Data.OleDb
''' <summary>
''' The ticket list: the business day's tickets, or one customer's. Open shows the picked ticket in
''' frmOrderDetail; a held ticket can also be paid or edited from here, and a ticket number typed
''' (or scanned) with Enter opens that ticket, paying it at once when it is held.
''' </summary>
Public Class frmRecall
    Private iCustomerId As Integer = 0
    Private dtOrder As DataTable

    ''' <summary>The tickets of the current business day.</summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>Every ticket of one customer.</summary>
    Public Sub New(ByVal iCustomerId As Integer)
        MyBase.New()
        InitializeComponent()
        Me.iCustomerId = iCustomerId
    End Sub

    Private Sub frmRecall_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2
        LanguageSwitch()
        FormatGridOrder()
        Refresh_Order()
        txtTicket.Focus()
    End Sub

    Private Sub FormatGridOrder()
        Dim sColumns() As String = {"OrderId", "OrderDate", "OrderTime", "CustomerName", "Total", "PayStatus"}
        Dim sHeaders() As String = {"Ticket #", "Date", "Time", "Customer", "Total", "Status"}
        If Language = "Chinese" Then sHeaders = New String() {"單號", "日期", "時間", "顧客", "總額", "狀態"}
        Dim iWidths() As Integer = {80, 110, 110, 300, 100, 100}
        dgrOrder.TableStyles.Clear()
        dgrOrder.TableStyles.Add(TextColumnsStyle("OrderHeader", sColumns, sHeaders, iWidths, "Total"))
    End Sub

    ''' <summary>
    ''' Loads the list. A business day runs from the store's day start to the same time the next
    ''' day; before that time of day it is still yesterday's. Its tickets are dated that day or the
    ''' next, and the rows outside the window are dropped.
    ''' </summary>
    Private Sub Refresh_Order()
        Dim dStart As Date = CDate(Today.ToShortDateString & " " & gDailyStartTime)
        If Now < dStart Then dStart = dStart.AddDays(-1)
        Dim dEnd As Date = dStart.AddDays(1)

        dtOrder = New DataTable("OrderHeader")
        Try
            OleDBCon.Open()
            If iCustomerId > 0 Then
                cmd = New OleDbCommand("SELECT * FROM OrderHeader WHERE CustomerId=? ORDER BY OrderId", OleDBCon)
                cmd.Parameters.AddWithValue("@CustomerId", iCustomerId)
            Else
                cmd = New OleDbCommand("SELECT * FROM OrderHeader WHERE OrderDate=? OR OrderDate=? ORDER BY OrderId", OleDBCon)
                cmd.Parameters.AddWithValue("@OrderDate", dStart.ToShortDateString)
                cmd.Parameters.AddWithValue("@OrderDate2", dEnd.ToShortDateString)
            End If
            da = New OleDbDataAdapter(cmd)
            da.Fill(dtOrder)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try

        If iCustomerId = 0 Then
            For iRow As Integer = dtOrder.Rows.Count - 1 To 0 Step -1
                Dim sWhen As String = dtOrder.Rows(iRow)("OrderDate") & " " & dtOrder.Rows(iRow)("OrderTime")
                If Not IsDate(sWhen) OrElse CDate(sWhen) < dStart OrElse CDate(sWhen) >= dEnd Then
                    dtOrder.Rows.RemoveAt(iRow)
                End If
            Next
        End If
        ' The list offers no new-row line (an empty grid with one fails on focus).
        dtOrder.DefaultView.AllowNew = False
        dgrOrder.DataSource = dtOrder
        If dtOrder.Rows.Count > 0 Then SelectRow(0) Else ShowButtons()
    End Sub

    ''' <summary>Makes iRow the one highlighted, current row.</summary>
    Private Sub SelectRow(ByVal iRow As Integer)
        For i As Integer = 0 To dtOrder.Rows.Count - 1
            dgrOrder.UnSelect(i)
        Next
        dgrOrder.CurrentRowIndex = iRow
        dgrOrder.Select(iRow)
        ShowButtons()
    End Sub

    ''' <summary>Pay and Edit are offered for a held (UnPay) ticket only.</summary>
    Private Sub ShowButtons()
        Dim bHeld As Boolean = False
        If dtOrder.Rows.Count > 0 Then bHeld = (dtOrder.Rows(dgrOrder.CurrentRowIndex)("PayStatus") & "") = "UnPay"
        btnOpen.Enabled = dtOrder.Rows.Count > 0
        btnPay.Enabled = bHeld
        btnEdit.Enabled = bHeld
    End Sub

    Private Sub dgrOrder_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrOrder.MouseUp
        Dim hti As DataGrid.HitTestInfo = dgrOrder.HitTest(e.X, e.Y)
        If hti.Type = DataGrid.HitTestType.Cell Or hti.Type = DataGrid.HitTestType.RowHeader Then SelectRow(hti.Row)
    End Sub

    Private Sub dgrOrder_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgrOrder.DoubleClick
        btnOpen_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Opens frmOrderDetail on the ticket of the given list row. With sAction "Pay" or
    ''' "frmOrderList", frmOrderDetail's btnAction_Click runs once its lines are loaded, with that
    ''' value as sgCallingProgram: a held ticket is paid, or edited in frmNewOrder.
    ''' </summary>
    Private Sub OpenTicket(ByVal iRow As Integer, ByVal sAction As String)
        Dim order As New cOrderHeader
        order.Load(OleDBCon, dtOrder.Rows(iRow))
        Dim frm As New frmOrderDetail(order)
        If sAction <> "" Then
            sgCallingProgram = sAction
            AddHandler frm.Load, AddressOf Detail_Load
        End If
        frm.ShowDialog(Me)
        Refresh_Order()
    End Sub

    ''' <summary>Runs after frmOrderDetail's own Load handler has loaded the ticket.</summary>
    Private Sub Detail_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, frmOrderDetail).btnAction_Click(sender, e)
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        If dtOrder.Rows.Count > 0 Then OpenTicket(dgrOrder.CurrentRowIndex, "")
    End Sub

    Private Sub btnPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPay.Click
        OpenTicket(dgrOrder.CurrentRowIndex, "Pay")
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        OpenTicket(dgrOrder.CurrentRowIndex, "frmOrderList")
    End Sub

    ''' <summary>
    ''' Enter after a ticket number (typed, or scanned from a receipt) opens that ticket of the list
    ''' through the barcode path: frmOrderDetail pays a held ticket at once, and shows any other.
    ''' </summary>
    Private Sub txtTicket_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTicket.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        For iRow As Integer = 0 To dtOrder.Rows.Count - 1
            If (dtOrder.Rows(iRow)("OrderId") & "") = Trim(txtTicket.Text) Then
                txtTicket.Text = ""
                gbBarcodeSearch = True
                OpenTicket(iRow, "")
                gbBarcodeSearch = False
                Exit Sub
            End If
        Next
        lblMessage.Text = IIf(Language = "Chinese", "沒有這張單", "No such ticket")
        txtTicket.SelectAll()
    End Sub

    Private Sub txtTicket_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTicket.TextChanged
        lblMessage.Text = ""
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            lblTicket.Text = "單號"
            dgrOrder.CaptionText = "發票"
            btnOpen.Text = "查看"
            btnPay.Text = "付款"
            btnEdit.Text = "修改"
            btnExit.Text = "退出"
        End If
    End Sub

End Class
