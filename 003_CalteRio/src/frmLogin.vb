Imports System.Data.OleDb

Partial Public Class frmLogin

    ''' <summary>
    ''' Constructor. InitializeComponent must run before the Load handler below, because that
    ''' handler reads and writes the controls it creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shared, so other code can reach these as frmLogin.sServer and frmLogin.iEmployeeId without
    ''' holding a form instance.
    ''' </summary>
    Public Shared sServer As String
    Public Shared iEmployeeId As Integer

    ''' <summary>
    ''' LoadEmployee fills this with the whole Employee table under the table name "Pass".
    ''' VarifyPassword scans Tables(0) of it, so LoadEmployee must have run before any password
    ''' check.
    ''' </summary>
    Dim DsEmployee As DataSet
    Dim lsMessage As String
    Dim TelHoldLst As ArrayList = New ArrayList()
    Dim bCallCustomer As Boolean

    ''' <summary>
    ''' Centers the panel and shows the branding. Only when GetDefault returns True does it fill the
    ''' company labels, read config, apply the language, read the drawer setting and load employees.
    ''' btnManage_Click calls this handler again after setup closes, so setup changes show without a
    ''' restart.
    ''' </summary>
    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The / operator yields a Double, which VB rounds into the Integer property. For example,
        ' a form 1024 wide with a panel 600 wide gives (1024-600)/2 = 212.
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2

        Label2.Text = "www.salonsuite.example"

        imgLogo.Image = System.Drawing.Image.FromFile(IO.Path.Combine(Application.StartupPath, "Picture", "Logo.jpg"))

        lblCompanyName.Visible = True
        lblTel.Visible = True
        lblAddress.Visible = True
        lblDateTime.Visible = True
        lblCopyRight.Text = "www.salonsuite.example"

        lblComputerName.Text = sgWSName
        bCallCustomer = True

        ' Captures whatever the password box holds at this moment, before any of the loading
        ' below.
        gsPassword = txtPassword.Text
        ' If GetDefault returns False, the labels keep their designer text, Language and the
        ' config globals are not refreshed, and DsEmployee is not filled.
        If GetDefault() Then
            lblCompanyName.Text = sgCompanyName
            lblAddress.Text = sgAddress
            lblTel.Text = sgTel

            ' Order matters here. GetConfigSetting sets Language before LanguageSwitch reads it,
            ' and GetCashDrawerSetting sets gbOpenCashDrawer before the drawer button is enabled
            ' or disabled from it.
            GetConfigSetting()
            LanguageSwitch()
            GetCashDrawerSetting()
            If gbOpenCashDrawer = True Then
                btnCashDrawer.Enabled = True
            Else
                btnCashDrawer.Enabled = False
            End If

            txtPassword.Focus()

            LoadEmployee()

            lblDateTime.Text = System.DateTime.Now.ToShortDateString & " " & System.DateTime.Now.ToShortTimeString()
        End If

        ' This check sits outside the GetDefault block, so demo mode disables these buttons either
        ' way. It only ever disables them; a rerun of this handler never turns them back on.
        If gsVersion = "DEMO" Then
            btnAppt.Enabled = False
            btnReport.Enabled = False
            btnCommission.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Builds a new DataSet on each call, so a rerun of the Load handler picks up employee edits.
    ''' DataAdapter.Fill opens and closes a closed connection by itself, so no explicit Open is
    ''' needed here, unlike GetConfigSetting.
    ''' </summary>
    Private Sub LoadEmployee()
        sSQL = "SELECT * FROM Employee"
        Dim cmd As New OleDbCommand(sSQL, OleDBCon)
        da = New OleDbDataAdapter(cmd)

        DsEmployee = New DataSet
        da.Fill(DsEmployee, "Pass")
    End Sub

    ''' <summary>
    ''' Closing this form ends the whole application.
    ''' </summary>
    Private Sub frmLogin_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Application.Exit()
    End Sub

    ''' <summary>
    ''' A master password match returns True for any sFunction. Otherwise the first employee whose
    ''' trimmed Passwd equals the trimmed entry decides the result: bPrinterSetup for "Report",
    ''' bOpenDrawer for "Exit". A match with any other sFunction keeps scanning. When nothing
    ''' returns, the function ends with the Boolean default, False.
    ''' </summary>
    Public Function VarifyPassword(ByVal sFunction As String) As Boolean
        ' The master password is the MasterPassword program setting of this computer; none when unset.
        Dim sMaster As String = GetSetting("MasterPassword")
        If sMaster <> "" AndAlso txtPassword.Text.Trim = sMaster Then
            ' Marks the session as Admin before granting access.
            gsServer = "Admin"
            Return True
        End If

        Dim IR As DataRow
        For Each IR In DsEmployee.Tables(0).Rows

            ' Appending "" turns a DBNull Passwd into an empty string before Trim, so a null
            ' column compares as "" instead of raising.
            If Trim(CStr(IR("Passwd") & "")) = txtPassword.Text.Trim Then
                Select Case sFunction
                    Case "Report"
                        ' CBool on text accepts "True"/"False" or a number, where 0 gives False
                        ' and any other number gives True.
                        Return CBool(IR("bPrinterSetup") & "")
                    Case "Exit"
                        Return CBool(IR("bOpenDrawer") & "")
                End Select
            End If
        Next
    End Function

    ''' <summary>
    ''' frmPassword.sResponse is shared, so it is cleared before each dialog. Otherwise a "Cancel"
    ''' left from an earlier dialog would abort this one. Only the exact text "Cancel" stops the
    ''' action.
    ''' </summary>
    Private Sub btnReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReport.Click
        Dim PasswordFrm As New frmPassword("Report")
        frmPassword.sResponse = ""
        PasswordFrm.ShowDialog(Me)

        If frmPassword.sResponse = "Cancel" Then
            Return
        End If

        cur = New frmRpt
        cur.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The dialog returns the employee number in the shared sNumber, and an empty number also
    ''' aborts. The number goes into the password box and is looked up through GetEmployee. The
    ''' employee's FullName is handed to frmTimeClock through its shared sServer before the form is
    ''' shown.
    ''' </summary>
    Private Sub btnTimeCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeCard.Click
        Dim passwordFrm As New frmPassword("TimeCard")

        frmPassword.sNumber = ""
        frmPassword.sResponse = ""
        passwordFrm.ShowDialog(Me)

        If frmPassword.sResponse = "Cancel" Or frmPassword.sNumber = "" Then Return

        txtPassword.Text = frmPassword.sNumber
        Dim emp As New cEmployee
        ' The new cEmployee only serves to call GetEmployee; the object it returns replaces it.
        emp = emp.GetEmployee(txtPassword.Text, "")

        Dim TimeC As New frmTimeClock
        frmTimeClock.sServer = emp.FullName
        TimeC.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Empties the entry and returns focus so the next password starts fresh.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtPassword.Text = ""
        txtPassword.Focus()
    End Sub

    ''' <summary>
    ''' The gift card number typed in the password dialog is passed straight to frmGiftCertificate.
    ''' </summary>
    Private Sub btnGiftCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGiftCard.Click
        Dim PasssWordFrm As New frmPassword("GiftCard")
        frmPassword.sNumber = ""
        frmPassword.sResponse = ""
        PasssWordFrm.ShowDialog(Me)
        If frmPassword.sResponse = "Cancel" Then Return
        txtPassword.Text = frmPassword.sNumber
        Dim giftFrm As New frmGiftCertificate(frmPassword.sNumber)
        giftFrm.ShowDialog(Me)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Any value other than "English" flips to "English". The setting is saved before the buttons
    ''' are relabeled so the choice persists.
    ''' </summary>
    Private Sub btnLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLanguage.Click
        If Language = "English" Then
            Language = "Chinese"
        Else
            Language = "English"
        End If
        SaveLanguageSetting()
        LanguageSwitch()
    End Sub

    ''' <summary>
    ''' Any Language other than "English" gets the Chinese captions. The language button always
    ''' shows the name of the other language, so pressing it names the language it switches to.
    ''' </summary>
    Private Sub LanguageSwitch()
        If Language = "English" Then
            btnWalkIn.ButtonText = "CLIENTS"
            btnRecall.ButtonText = "TICKETS"
            btnCashDrawer.ButtonText = "OPEN DRAWER"
            btnPayOut.ButtonText = "PAY OUT"
            btnReport.ButtonText = "REPORTS"
            btnHelp.ButtonText = "HELP"
            btnManage.ButtonText = "SETUP"
            btnGiftCard.ButtonText = "GIFT CARD"
            btnLanguage.ButtonText = "中文"
            btnTimeCard.ButtonText = "TIME CLOCK"
            btnExit.ButtonText = "EXIT"
            btnVIP.ButtonText = "VIP"
            btnAddTips.ButtonText = "+ GRATUITY"
            btnAppt.ButtonText = "APPT.BOOK"
            btnCommission.ButtonText = "COMMISSION"
            btnServices.ButtonText = "SERVICES"
            btnInventory.ButtonText = "PRODUCTS"
            btnEmployee.ButtonText = "EMPLOYEES"
            btnPrinter.ButtonText = "PRINTERS"
        Else
            btnWalkIn.ButtonText = "等候"
            btnRecall.ButtonText = "發票"
            btnCashDrawer.ButtonText = "錢箱"
            btnPayOut.ButtonText = "支出"
            btnHelp.ButtonText = "帮助"
            btnReport.ButtonText = "報表"
            btnManage.ButtonText = "設置"
            btnGiftCard.ButtonText = "禮品卡"
            btnVIP.ButtonText = "會員"
            btnLanguage.ButtonText = "ENGLISH"
            btnTimeCard.ButtonText = "考勤"
            btnExit.ButtonText = "退出"
            btnAddTips.ButtonText = "加 TIPS"
            btnAppt.ButtonText = "預約"
            btnCommission.ButtonText = "佣金"
            btnServices.ButtonText = "服務"
            btnInventory.ButtonText = "产品"
            btnEmployee.ButtonText = "僱員"
            btnPrinter.ButtonText = "打印機"
        End If
    End Sub

    ''' <summary>
    ''' Reads only the first Config row. Open raises if OleDBCon is already open, so callers must
    ''' leave it closed. Closing the connection afterwards also ends the reader.
    ''' </summary>
    Private Sub GetConfigSetting()
        Dim sData As String

        sSQL = "SELECT * FROM Config"
        OleDBCon.Open()
        cmd = New OleDbCommand(sSQL, OleDBCon)

        Dim iR As OleDbDataReader = cmd.ExecuteReader()
        If iR.Read Then
            Language = CStr(iR("LanguageSetting") & "")
            gColorPrinter = CStr(iR("f1") & "")

            sData = iR("f3") & ""
            ' f3 is read as a percentage: "3.5" gives gdMSR 0.035. A blank or non-numeric value
            ' gives 0. The non-short-circuit And is harmless because both tests are safe on any
            ' string.
            If sData.Trim <> "" And IsNumeric(sData) Then
                gdMSR = Double.Parse(sData) / 100
            Else
                gdMSR = 0
            End If

            gsActivePCCharge = iR("f9") & ""
        End If
        OleDBCon.Close()

        ' These defaults also cover a Config table with no rows, where Language and gColorPrinter
        ' keep their earlier values.
        If Trim(Language) = "" Then Language = "English"

        If gColorPrinter = "" Then
            gColorPrinter = "NO"
        End If
    End Sub

    Private Sub btnCashDrawer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCashDrawer.Click
        Dim passwordFrm As New frmPassword("CashDrawer")

        frmPassword.sNumber = ""
        frmPassword.sResponse = ""
        passwordFrm.ShowDialog(Me)
        If frmPassword.sResponse = "Cancel" Then Exit Sub

        OpenCashDrawer()
    End Sub

    ''' <summary>
    ''' Refreshes the clock label in the same format the Load handler uses.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lblDateTime.Text = System.DateTime.Now.ToShortDateString & " " & System.DateTime.Now.ToShortTimeString()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ftButton As New frmFindClient
        ftButton.ShowDialog(Me.ParentForm)
    End Sub

    Private Sub btnAddTips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTips.Click

    End Sub

    ''' <summary>
    ''' The Services button checks the "Inventory" password function but opens frmMenu.
    ''' </summary>
    Private Sub btnServiceList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServices.Click
        Dim EmployeeBut As New frmPassword("Inventory")
        frmPassword.sResponse = ""

        EmployeeBut.ShowDialog(Me)
        If frmPassword.sResponse = "Cancel" Then Return

        Dim frmInventory As New frmMenu
        frmInventory.ShowDialog(Me.ParentForm)
    End Sub

    Private Sub btnInventory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInventory.Click
        Dim EmployeeBut As New frmPassword("Inventory")
        frmPassword.sResponse = ""

        EmployeeBut.ShowDialog(Me)
        If frmPassword.sResponse = "Cancel" Then Return

        Dim frmInventory As New frmSaleItem
        frmInventory.ShowDialog(Me)
    End Sub

    Private Sub btnEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmployee.Click
        Dim EmployeeBut As New frmPassword("Employee")
        frmPassword.sResponse = ""

        EmployeeBut.ShowDialog(Me)
        If frmPassword.sResponse = "Cancel" Then Return

        Dim employeeFrm As New frmEmployee
        employeeFrm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Sets the shared flags so frmFindClient opens in add-to-waiting-list mode rather than view
    ''' mode.
    ''' </summary>
    Private Sub btnWalkIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWalkIn.Click
        gbAddWaiting = True
        gbViewWaiting = False

        Dim ftButton As New frmFindClient
        ftButton.ShowDialog(Me.ParentForm)
    End Sub

    ''' <summary>
    ''' Uses the "TimeCard" password function. After the dialog closes, it reads the typed number
    ''' from the dialog's lblPassword label and passes it to frmRptPer.
    ''' </summary>
    Private Sub btnCommission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommission.Click
        Dim commFrm As New frmPassword("TimeCard")

        frmPassword.sResponse = ""
        commFrm.ShowDialog(Me)
        If frmPassword.sResponse = "Cancel" Then Return

        cur = New frmRptPer(commFrm.lblPassword.Text)
        cur.ShowDialog(Me)
    End Sub

    Private Sub btnRecall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecall.Click
        Dim ftButton As New frmRecall
        ftButton.ShowDialog(Me.ParentForm)
    End Sub

    ''' <summary>
    ''' After setup closes, the Load handler is rerun so changed company details, config, language
    ''' and employees take effect.
    ''' </summary>
    Private Sub btnManage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManage.Click
        Dim PasssWordFrm As New frmPassword("Manage")
        frmPassword.sResponse = ""
        PasssWordFrm.ShowDialog(Me)
        If frmPassword.sResponse = "Cancel" Then Return

        cur = New frmSetup
        cur.ShowDialog(Me)

        frmLogin_Load(sender, e)
    End Sub

    Private Sub btnVIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVIP.Click
        Dim PasssWordFrm As New frmPassword("Pay")
        frmPassword.sResponse = ""
        PasssWordFrm.ShowDialog(Me)

        If frmPassword.sResponse = "Cancel" Then Return

        cur = New frmMSR
        cur.ShowDialog(Me)
    End Sub

    Private Sub btnPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinter.Click
        Dim passwordFrm As New frmPassword("PrinterSetup")

        frmPassword.sResponse = ""
        passwordFrm.ShowDialog(Me)
        If frmPassword.sResponse = "Cancel" Then Return

        cur = New frmPrinterSetting()
        cur.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Starts a separate Calendar.exe without waiting for it. The arguments are pipe-separated:
    ''' total computers, daily start time, an empty field and the language, for example
    ''' "3|9:00||English".
    ''' </summary>
    Private Sub btnSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppt.Click
        Dim controlCenterInfo As New ProcessStartInfo
        controlCenterInfo.FileName = "Calendar.exe"
        controlCenterInfo.Arguments = sgTotalComputers & "|" & gDailyStartTime & "||" & Language
        System.Diagnostics.Process.Start(controlCenterInfo)

        gbReservation = False
    End Sub

    ''' <summary>
    ''' Pay out is guarded by the same "CashDrawer" password function as opening the drawer.
    ''' </summary>
    Private Sub btnPayOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayOut.Click
        Dim passwordFrm As New frmPassword("CashDrawer")

        frmPassword.sNumber = ""
        frmPassword.sResponse = ""
        passwordFrm.ShowDialog(Me)
        If frmPassword.sResponse = "Cancel" Then Exit Sub

        cur = New frmPayout
        cur.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Opens the index of the help file that sits in the application's startup folder.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        System.Windows.Forms.Help.ShowHelpIndex(Me, Application.StartupPath & "\WaterSalonV2.chm")
    End Sub

    ''' <summary>
    ''' Process.Start with a URL hands it to the shell, which opens the default browser.
    ''' </summary>
    Private Sub lblCopyRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCopyRight.Click
        System.Diagnostics.Process.Start("http://www.salonsuite.example")
    End Sub

End Class
