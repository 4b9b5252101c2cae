' A setup and administration window that acts as an MDI parent. Its menu items open settings and
' management child forms, launch Windows utilities, or run bulk SQL through ExecuteNonQuery. On
' load it applies Chinese captions, shows the workstation name in the status bar, and shows or
' hides menu items according to gsServer, the "Rest" setting and the card-charge flags. Every
' child form is created into the shared cur variable, given this window as MdiParent and then
' shown. A timer keeps the clock panel current, and menu Select events write hint text into the
' first status panel.
Option Strict Off
Option Explicit On
Public Class frmSetup

    ''' <summary>
    ''' Upper and lower bounds returned by getDateBound for DataToIncomeTax. Payments whose date
    ''' plus time falls between them are left out of the copy.
    ''' </summary>
    Private dDateUpBound As Date
    Private dDateLowBound As Date
    ''' <summary>
    ''' Guard for Form1_Closing. It is set before the handler calls Me.Close, so the nested Closing
    ''' event that call raises returns at once instead of closing again.
    ''' </summary>
    Private bClosing As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are switched before any visibility is set. LanguageSwitch only changes text
        ' when Language is "Chinese"; otherwise the designer captions stay.
        LanguageSwitch()
        ' Status panels are used by position: 0 holds menu hints, 1 the workstation name, 2 the
        ' clock kept by Timer1.
        StatusBar1.Panels(1).Text = sgWSName
        ' Trim lets a padded value such as "Admin " still match. In the admin branch MenuItem59 is
        ' not touched, so it keeps its designer visibility unless the TakeOut branch below hides
        ' it.
        If Trim(gsServer) = "Admin" Then
            MenuItem48.Visible = True
            MenuItem58.Visible = True
            MenuItem67.Visible = True
            MenuItem73.Visible = True
            MenuItem16.Visible = True
            MenuItem74.Visible = True
        Else
            MenuItem59.Visible = False
            MenuItem67.Visible = False
            MenuItem58.Visible = False
        End If
        ' Later blocks override earlier ones. MenuItem55 is hidden here, but the card-charge block
        ' that follows sets it again, so for that item the bgUsePCC/gsActivePCCharge test decides.
        If GetSetting("Rest") = "TakeOut" Then
            MenuItem35.Visible = False
            MenuItem35.Visible = False
            MenuItem47.Visible = False
            MenuItem49.Visible = False
            MenuItem55.Visible = False
            MenuItem59.Visible = False
        Else
            MenuItem35.Visible = True
            MenuItem35.Visible = True
            MenuItem47.Visible = True
            MenuItem49.Visible = True
        End If
        ' And evaluates both operands. MenuItem55 and MenuItem38 appear only when bgUsePCC is True
        ' and gsActivePCCharge is exactly "YES".
        If bgUsePCC And gsActivePCCharge = "YES" Then
            MenuItem55.Visible = True
            MenuItem38.Visible = True
        Else
            MenuItem55.Visible = False
            MenuItem38.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Closes every MDI child, routing each one through the shared cur variable. MdiChildren
    ''' returns an array, so closing forms inside the loop does not disturb the iteration.
    ''' </summary>
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim child As System.Windows.Forms.Form
        For Each child In Me.MdiChildren
            cur = child
            cur.Close()
        Next child
    End Sub
    ''' <summary>
    ''' The first Closing sets bClosing and calls Close again; the re-entrant call sees the flag and
    ''' exits.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If bClosing Then Exit Sub
        bClosing = True
        Me.Close()
    End Sub
    Private Sub MenuItemHandler(ByVal Sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Buttons are matched by tooltip text, so both the English and the Chinese tooltip must be
    ''' listed. Changing a tooltip without updating these cases makes the click fall into Case Else
    ''' and do nothing.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        Select Case e.Button.ToolTipText
            Case "Exit Application", "退出"
                Dispose()
            Case "Windows Version", "视窗版本"
                Try
                    ' Any failure to start winver.exe is swallowed by the empty Catch.
                    Process.Start("winver.exe")
                Catch
                End Try
            Case Else
        End Select
    End Sub
    Private Sub Menuitem19_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Popup
        Dim bHas As Boolean
        bHas = MdiChildren.Length > 0
    End Sub
    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        ' Any Language value other than "English" gets the Chinese message.
        If Language = "English" Then
            MsgBox("Salon POS Software Is " & vbCrLf & vbCrLf & _
                  "Developed By :" & vbCrLf & vbCrLf & _
                  "Northwind Retail Systems, Inc." & vbCrLf & vbCrLf & _
                  "All rights reserved.", MsgBoxStyle.Information, "Northwind Retail Systems")
        Else
            MsgBox("北风餐馆软件是由北风软件公司精心制作!" & vbCrLf & vbCrLf & " 版权所有,末經許可,不得复制!", MsgBoxStyle.Information, "")
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Long date and time strings follow the current culture and are refreshed on every Timer1
        ' tick.
        StatusBar1.Panels(2).Text = Now.ToLongDateString & "  " & Now.ToLongTimeString
    End Sub
    Private Sub Form1_MenuComplete(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MenuComplete

    End Sub
    ''' <summary>
    ''' Hint text shown in panel 0 while the menu item is highlighted.
    ''' </summary>
    Private Sub Menuitem24_Selected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Select
        If Language = "English" Then
            StatusBar1.Panels(0).Text = "About Northwind Retail Systems For Restaurant"
        Else
            StatusBar1.Panels(0).Text = "关于北风餐馆软件"
        End If
    End Sub
    Private Sub Menuitem25_Selected(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Language = "English" Then
            StatusBar1.Panels(0).Text = "Windows Version"
        Else
            StatusBar1.Panels(0).Text = "视窗版本"
        End If
    End Sub
    Private Sub MenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The Shell style argument 1 is AppWinStyle.NormalFocus; the calls below use 3
        ' (MaximizedFocus) and 2 (MinimizedFocus).
        Shell("calc.exe", 1)

    End Sub
    Private Sub MenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Shell("notepad.exe", 1)

    End Sub
    Private Sub Menuitem27_Selected(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StatusBar1.Panels(0).Text = "Calculator"
    End Sub
    Private Sub Menuitem28_Selected(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StatusBar1.Panels(0).Text = "Notepad"
    End Sub

    Private Sub MenuItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Shell("MSpaint.exe", 3)

    End Sub
    Private Sub MenuItem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Shell("Explorer.exe", 3)

    End Sub
    Private Sub Menuitem31_Selected(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StatusBar1.Panels(0).Text = "MS Paint"
    End Sub
    Private Sub Menuitem32_Selected(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StatusBar1.Panels(0).Text = "Windows Explorer"
    End Sub

    Private Sub Menuitem33_Selected(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StatusBar1.Panels(0).Text = "Password Settings"
    End Sub
    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' LayoutMdi rearranges the open child forms; the next two handlers tile them instead.
        LayoutMdi(System.Windows.Forms.MdiLayout.Cascade)
    End Sub


    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LayoutMdi(System.Windows.Forms.MdiLayout.TileVertical)
    End Sub

    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LayoutMdi(System.Windows.Forms.MdiLayout.TileHorizontal)
    End Sub

    Private Sub StatusBar1_PanelClick(ByVal sender As Object, ByVal e As System.Windows.Forms.StatusBarPanelClickEventArgs) Handles StatusBar1.PanelClick
        ' Only a click on the clock panel reacts. It opens the Windows date and time control
        ' panel, minimized with focus (style 2).
        If e.StatusBarPanel Is StatusBar1.Panels(2) Then
            Shell("rundll32.exe shell32.dll,Control_RunDLL timedate.cpl", 2)
        End If
    End Sub

    ''' <summary>
    ''' Opens the menu-item editor the same way as the other handlers. Setting MdiParent before Show
    ''' makes the form open inside this window. cur holds only the most recently opened child.
    ''' </summary>
    Private Sub MenuSetting()
        cur = New frmMenu
        cur.MdiParent = Me
        cur.Show()
    End Sub

    Private Sub MenuItem34_Select(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StatusBar1.Panels(0).Text = "Calendar"
    End Sub

    Private Sub PrinterSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrinterSetting.Click
        cur = New frmPrinterSetting
        cur.MdiParent = Me
        cur.Show()
    End Sub

    Private Sub MenuItem8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        cur = New frmDiscSetting
        cur.MdiParent = Me
        cur.Show()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        cur = New frmEmployee
        cur.MdiParent = Me
        cur.Show()
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        cur = New frmCompany
        cur.MdiParent = Me
        cur.Show()
    End Sub

    Private Sub MenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem29.Click
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click

    End Sub

    ''' <summary>
    ''' Clears transaction data after asking the user to confirm a backup. Setup tables such as
    ''' Menu, Category and Employee are left alone.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim sMsg As String
        If Language = "Chinese" Then
            sMsg = "你是否已把资料备份完毕 ?"
        Else
            sMsg = "Do you back up all the data before cleaning up?"
        End If
        ' Only a No answer aborts; Yes continues straight to the deletes.
        If MessageBox.Show(sMsg, "Comfirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Each table is emptied by its own ExecuteNonQuery call, one after another, so each delete
        ' is a separate statement.
        ExecuteNonQuery("DELETE FROM OrderHeader")
        ExecuteNonQuery("DELETE FROM OrderDetail")
        ExecuteNonQuery("DELETE FROM Payment")
        ExecuteNonQuery("DELETE FROM Void")
        ExecuteNonQuery("DELETE FROM VoidOrder")
        ExecuteNonQuery("DELETE FROM VoidOrDelete")
        ExecuteNonQuery("DELETE FROM IncomeTax")
        ExecuteNonQuery("DELETE FROM ReOpenPayment")
        ExecuteNonQuery("DELETE FROM TimeCard")

        ' sSQL is a shared variable outside this class; it is overwritten before each statement.
        sSQL = "DELETE FROM GiftCard"
        ExecuteNonQuery(sSQL)
        sSQL = "DELETE FROM T2"
        ExecuteNonQuery(sSQL)
        sSQL = "DELETE FROM T7"
        ExecuteNonQuery(sSQL)

        ' Restores the arrow cursor once the last delete has run.
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub MenuItem40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cur = New frmCategory
        cur.MdiParent = Me
        cur.Show()

    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MenuSetting()
    End Sub


    Private Sub MenuItem42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cur = New frmModifier
        cur.MdiParent = Me
        cur.Show()
    End Sub

    Private Sub MenuItem49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem49.Click
        cur = New frmModifyPayOut
        cur.MdiParent = Me
        cur.Show()
    End Sub


    Private Sub MenuItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem35.Click
        cur = New frmTimeCard
        cur.MdiParent = Me
        cur.Show()
    End Sub
    ''' <summary>
    ''' Only the Chinese branch exists. For any other Language value the designer captions, in
    ''' English, are kept.
    ''' </summary>
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            MenuItem1.Text = "设置"
            MenuItem3.Text = "全局设置"
            MenuItem6.Text = "時間/稅率"
            MenuItem8.Text = "折扣"
            PrinterSetting.Text = "打印机设置"
            MenuItem55.Text = "信用卡设置"

            MenuItem30.Text = "管理"
            MenuItem33.Text = "會員积分比例"
            MenuItem35.Text = "工时管理"
            MenuItem68.Text = "貴賓卡管理"
            MenuItem49.Text = "支出管理"
            MenuItem5.Text = "清理数据"
            MenuItem58.Text = "系統设置"
            MenuItem19.Text = "退出"
            MenuItem73.Text = "開新店"


            MenuItem26.Text = "工具"
            menBackup.Text = "備份數據"
            MenuItem74.Text = "修復數據"

            MenuItem23.Text = "帮助"
            MenuItem24.Text = "有 关 该 软 件 ..."
            MenuItem29.Text = "发送邮件"
            MenuItem4.Text = "如何使用"

            ' Status panel caption replaced together with the menu texts.
            StatusBarPanel1.Text = "    北风软件公司精心制作"
        End If
    End Sub

    Private Sub MenuItem55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem55.Click
        cur = New frmPCChargeConfig
        cur.MdiParent = Me
        cur.Show()
    End Sub

    Private Sub MenuItem68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem68.Click
        cur = New frmGiftCardManage
        cur.MdiParent = Me
        cur.Show()
    End Sub

    ''' <summary>
    ''' Resets the database for a new store. Transactions, customers, employees, menus, printer and
    ''' security settings are all deleted, and then a single default Store row is inserted.
    ''' </summary>
    Private Sub MenuItem73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem73.Click
        Dim sMsg As String
        If Language = "Chinese" Then
            sMsg = "你肯定要開新店嗎?"
        Else
            sMsg = "Are you sure to open a new store?"
        End If
        ' A No answer exits before anything is deleted.
        If MsgBox(sMsg, MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        sSQL = "DELETE FROM NWComputer"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM OrderHeader"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM OrderDetail"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM CashDrawerSetting"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM Payment"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM Customers"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM Employee"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM TimeCard"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM PrinterSetting"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM Reservation"
        ExecuteNonQuery(sSQL)

        ' Store must be emptied before the INSERT further down, so that exactly one Store row
        ' remains afterwards.
        sSQL = "DELETE FROM Store"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM SummaryRpt"
        ExecuteNonQuery(sSQL)
        sSQL = "DELETE FROM IncomeTax"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM PayOut"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM IncomeTaxRpt"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM Security"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM TaxExempt"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM Admin"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM Category"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM Menu"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM GiftCard"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM T1"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM T2"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM T3"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM T11"
        ExecuteNonQuery(sSQL)

        ' Seeds the new Store row with SalesTaxPc 0.08375, ServiceTaxPc 0 and DailyStartTime 9:00
        ' AM; these are the values the store starts with.
        sSQL = "INSERT INTO store(SalesTaxPc,ServiceTaxPc,DailyStartTime) VALUES(0.08375,0,'9:00:00 AM')"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM VoidOrDelete"
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM Void"
        ExecuteNonQuery(sSQL)

    End Sub

    ''' <summary>
    ''' Upgrades the schema by adding or widening columns. Each change is sent as its own statement,
    ''' and the wait cursor covers the whole run.
    ''' </summary>
    Private Sub MenuItem74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem74.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ExecuteNonQuery("ALTER TABLE OrderHeader ADD Num int")

        ' Every NOT NULL column is declared with DEFAULT 0, so rows already in the table get a
        ' value when the column is added.
        sSQL = "ALTER TABLE OrderDetail ADD DiscEnglish NVARCHAR(400) NULL,"
        sSQL += "DiscChinese NVARCHAR(400) NULL,"
        sSQL += "DiscAmt float NOT NULL DEFAULT 0,"
        sSQL += "DiscPC float NOT NULL DEFAULT 0,DiscMO float NOT NULL DEFAULT 0,"
        sSQL += "DiscType NVARCHAR(30) NULL"
        ExecuteNonQuery(sSQL)

        ' OrderDetailTmpCopy receives the same discount columns as OrderDetail, so the two tables
        ' keep matching layouts.
        sSQL = "ALTER TABLE OrderDetailTmpCopy ADD DiscEnglish NVARCHAR(400) NULL,"
        sSQL += "DiscChinese NVARCHAR(400) NULL,"
        sSQL += "DiscAmt float NOT NULL DEFAULT 0,"
        sSQL += "DiscPC float NOT NULL DEFAULT 0,DiscMO float NOT NULL DEFAULT 0,"
        sSQL += "DiscType NVARCHAR(30) NULL"
        ExecuteNonQuery(sSQL)

        sSQL = "ALTER TABLE DaySumRpt ADD TotAdjustGift float NOT NULL DEFAULT 0,"
        sSQL += "TotAdjustCheck float NOT NULL DEFAULT 0,"
        sSQL += "TotAdjustCoupon float NOT NULL DEFAULT 0"
        ExecuteNonQuery(sSQL)

        sSQL = "ALTER TABLE DaySumRpt ADD TotAdjustCash float NOT NULL DEFAULT 0,"
        sSQL += "TotAdjustCredit float NOT NULL DEFAULT 0"
        ExecuteNonQuery(sSQL)


        ' Widens the address and item-name text columns to NVARCHAR(400) and allows NULL in them.
        sSQL = "ALTER TABLE orderHeader ALTER COLUMN address NVARCHAR(400) NULL"
        ExecuteNonQuery(sSQL)

        sSQL = "ALTER TABLE orderDetail ALTER COLUMN English NVARCHAR(400) NULL"
        ExecuteNonQuery(sSQL)

        sSQL = "ALTER TABLE orderDetail ALTER COLUMN Chinese NVARCHAR(400) NULL"
        ExecuteNonQuery(sSQL)

        sSQL = "ALTER TABLE orderDetailTmpCopy ALTER COLUMN English NVARCHAR(400) NULL"
        ExecuteNonQuery(sSQL)

        sSQL = "ALTER TABLE orderDetailTmpCopy ALTER COLUMN Chinese NVARCHAR(400) NULL"
        ExecuteNonQuery(sSQL)

        ' Adds seventeen float columns, fd1 through fd17, to T24 in a single statement, each
        ' defaulting to 0.
        sSQL = "ALTER TABLE T24 ADD fd1 float NOT NULL DEFAULT 0,"
        sSQL += "fd2 float NOT NULL DEFAULT 0,"
        sSQL += "fd3 float NOT NULL DEFAULT 0,"
        sSQL += "fd4 float NOT NULL DEFAULT 0,"
        sSQL += "fd5 float NOT NULL DEFAULT 0,"
        sSQL += "fd6 float NOT NULL DEFAULT 0,"
        sSQL += "fd7 float NOT NULL DEFAULT 0,"
        sSQL += "fd8 float NOT NULL DEFAULT 0,"
        sSQL += "fd9 float NOT NULL DEFAULT 0,"
        sSQL += "fd10 float NOT NULL DEFAULT 0,"
        sSQL += "fd11 float NOT NULL DEFAULT 0,"
        sSQL += "fd12 float NOT NULL DEFAULT 0,"
        sSQL += "fd13 float NOT NULL DEFAULT 0,"
        sSQL += "fd14 float NOT NULL DEFAULT 0,"
        sSQL += "fd15 float NOT NULL DEFAULT 0,"
        sSQL += "fd16 float NOT NULL DEFAULT 0,"
        sSQL += "fd17 float NOT NULL DEFAULT 0"
        ExecuteNonQuery(sSQL)

        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Copies payments joined to their order headers into IncomeTax. OrderId is offset by
    ''' CreateIncomeTaxId() and the amount is stored net of change. For example, with Amt 50 and
    ''' Change 3, the row stores 47.
    ''' </summary>
    Private Sub DataToIncomeTax()
        dDateUpBound = getDateBound("UP")
        dDateLowBound = getDateBound("LOW")
        ' The literal is the default Date value as it formats under US-style settings. When both
        ' bounds are default, every payment is copied; otherwise only those outside the bounds
        ' are.
        If dDateUpBound.ToString = "1/1/0001 12:00:00 AM" And dDateLowBound.ToString = "1/1/0001 12:00:00 AM" Then
            sSQL = "INSERT INTO IncomeTax(OrderDate,OrderId,OrderType,PayType,Amt,f1)"
            ' The id from CreateIncomeTaxId() is concatenated into the SQL text. For example, if
            ' it returns 1000, OrderId 12 is stored as 1012.
            sSQL += "SELECT A.OrderDate, A.OrderId+" & CreateIncomeTaxId() & ", A.OrderType, A.PayType, A.Amt-B.Change, A.OrderTime FROM Payment A, OrderHeader B"
            sSQL += " WHERE A.OrderDate=B.OrderDate AND A.OrderId=B.OrderId"
        Else
            sSQL = "INSERT INTO IncomeTax(OrderDate,OrderId,OrderType,PayType,Amt,f1)"
            sSQL += "SELECT A.OrderDate, A.OrderId+" & CreateIncomeTaxId() & ", A.OrderType, A.PayType, A.Amt-B.Change, A.OrderTime FROM Payment A, OrderHeader B"
            sSQL += " WHERE A.OrderDate=B.OrderDate AND A.OrderId=B.OrderId"
            ' Payments are excluded when their date plus time lies between the bounds. For
            ' example, with a low bound of 9:00 on one day and an upper bound of 9:00 the next
            ' day, a 14:00 payment is skipped and an 8:00 payment that morning is copied.
            sSQL += " AND (A.OrderDate + A.OrderTime < '" & dDateLowBound & "' OR A.OrderDate + A.OrderTime > '" & dDateUpBound & "')"
        End If
        ExecuteNonQuery(sSQL)

        ' The UPDATE has no WHERE clause, so it marks every row in IncomeTax, not just the rows
        ' just inserted.
        sSQL = "UPDATE IncomeTax SET SelectDelete=1"
        ExecuteNonQuery(sSQL)
    End Sub
    Private Sub MenuItem45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cur = New frmRptSetting
        cur.MdiParent = Me
        cur.Show()
    End Sub

    Private Sub MenuItem61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem61.Click
        ' Sends Ctrl+Shift+A (^ is Ctrl, + is Shift) to whichever control has focus.
        SendKeys.Send("^+A")
    End Sub

    Private Sub MenuItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem33.Click
        cur = New frmMSRManage
        cur.MdiParent = Me
        cur.Show()
    End Sub

    ''' <summary>
    ''' Runs the backup program and blocks this window until it exits. Close then releases the
    ''' Process object's resources.
    ''' </summary>
    Private Sub menBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menBackup.Click
        Dim oProcess As Process
        oProcess = Process.Start("AccessDatafileBackup.exe")
        oProcess.WaitForExit()
        oProcess.Close()
    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        ' Closing goes through Form1_Closing, which uses bClosing to stop repeated closes.
        Me.Close()
    End Sub
End Class
