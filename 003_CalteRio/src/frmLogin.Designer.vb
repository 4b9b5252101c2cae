Partial Public Class frmLogin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lblComputerName As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents lblCopyRight As System.Windows.Forms.Label
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lblDateTime As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnWalkIn As VistaButtonTest.VistaButton
    Friend WithEvents btnRecall As VistaButtonTest.VistaButton
    Friend WithEvents btnReport As VistaButtonTest.VistaButton
    Friend WithEvents btnAppt1 As VistaButtonTest.VistaButton
    Friend WithEvents btnHelp As VistaButtonTest.VistaButton
    Friend WithEvents btnManage As VistaButtonTest.VistaButton
    Friend WithEvents btnCashDrawer As VistaButtonTest.VistaButton
    Friend WithEvents btnTimeCard As VistaButtonTest.VistaButton
    Friend WithEvents btnVIP As VistaButtonTest.VistaButton
    Friend WithEvents btnGiftCard As VistaButtonTest.VistaButton
    Friend WithEvents btnExit As VistaButtonTest.VistaButton
    Friend WithEvents btnEmployee As VistaButtonTest.VistaButton
    Friend WithEvents btnCommission As VistaButtonTest.VistaButton
    Friend WithEvents btnInventory As VistaButtonTest.VistaButton
    Friend WithEvents btnServices As VistaButtonTest.VistaButton
    Friend WithEvents btnAppt As VistaButtonTest.VistaButton
    Friend WithEvents btnPrinter As VistaButtonTest.VistaButton
    Friend WithEvents btnLanguage As VistaButtonTest.VistaButton
    Friend WithEvents btnPayOut As VistaButtonTest.VistaButton
    Friend WithEvents btnAddTips As VistaButtonTest.VistaButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblDateTime = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblTel = New System.Windows.Forms.Label
        Me.lblCompanyName = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnAddTips = New VistaButtonTest.VistaButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblComputerName = New System.Windows.Forms.Label
        Me.btnAppt1 = New VistaButtonTest.VistaButton
        Me.lblCopyRight = New System.Windows.Forms.Label
        Me.btnLanguage = New VistaButtonTest.VistaButton
        Me.btnVIP = New VistaButtonTest.VistaButton
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.imgLogo = New System.Windows.Forms.PictureBox
        Me.btnHelp = New VistaButtonTest.VistaButton
        Me.btnAppt = New VistaButtonTest.VistaButton
        Me.btnCashDrawer = New VistaButtonTest.VistaButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pMain = New System.Windows.Forms.Panel
        Me.btnPayOut = New VistaButtonTest.VistaButton
        Me.btnPrinter = New VistaButtonTest.VistaButton
        Me.btnEmployee = New VistaButtonTest.VistaButton
        Me.btnExit = New VistaButtonTest.VistaButton
        Me.btnCommission = New VistaButtonTest.VistaButton
        Me.btnInventory = New VistaButtonTest.VistaButton
        Me.btnServices = New VistaButtonTest.VistaButton
        Me.btnGiftCard = New VistaButtonTest.VistaButton
        Me.btnReport = New VistaButtonTest.VistaButton
        Me.btnTimeCard = New VistaButtonTest.VistaButton
        Me.btnManage = New VistaButtonTest.VistaButton
        Me.btnRecall = New VistaButtonTest.VistaButton
        Me.btnWalkIn = New VistaButtonTest.VistaButton
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtPassword.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtPassword.Location = New System.Drawing.Point(192, 64)
        Me.txtPassword.MaxLength = 100
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.HelpProvider1.SetShowHelp(Me.txtPassword, False)
        Me.txtPassword.Size = New System.Drawing.Size(24, 22)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.Visible = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\VBDONETSOURCELIB\Management\Help\ZalmeZa Help.chm"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Violet
        Me.Panel1.Controls.Add(Me.lblDateTime)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.lblAddress)
        Me.Panel1.Controls.Add(Me.lblTel)
        Me.Panel1.Controls.Add(Me.lblCompanyName)
        Me.Panel1.Controls.Add(Me.txtPassword)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.HelpProvider1.SetShowHelp(Me.Panel1, False)
        Me.Panel1.Size = New System.Drawing.Size(1020, 105)
        Me.Panel1.TabIndex = 55
        '
        'lblDateTime
        '
        Me.lblDateTime.BackColor = System.Drawing.Color.Transparent
        Me.lblDateTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime.ForeColor = System.Drawing.Color.White
        Me.lblDateTime.Location = New System.Drawing.Point(24, 32)
        Me.lblDateTime.Name = "lblDateTime"
        Me.lblDateTime.Size = New System.Drawing.Size(160, 40)
        Me.lblDateTime.TabIndex = 63
        Me.lblDateTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDateTime.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.DarkMagenta
        Me.Panel3.Location = New System.Drawing.Point(0, 96)
        Me.Panel3.Name = "Panel3"
        Me.HelpProvider1.SetShowHelp(Me.Panel3, False)
        Me.Panel3.Size = New System.Drawing.Size(1021, 8)
        Me.Panel3.TabIndex = 48
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblAddress.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblAddress.ForeColor = System.Drawing.Color.White
        Me.lblAddress.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAddress.Location = New System.Drawing.Point(224, 72)
        Me.lblAddress.Name = "lblAddress"
        Me.HelpProvider1.SetShowHelp(Me.lblAddress, False)
        Me.lblAddress.Size = New System.Drawing.Size(568, 16)
        Me.lblAddress.TabIndex = 47
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAddress.Visible = False
        '
        'lblTel
        '
        Me.lblTel.BackColor = System.Drawing.Color.Transparent
        Me.lblTel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTel.ForeColor = System.Drawing.Color.White
        Me.lblTel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTel.Location = New System.Drawing.Point(224, 48)
        Me.lblTel.Name = "lblTel"
        Me.HelpProvider1.SetShowHelp(Me.lblTel, False)
        Me.lblTel.Size = New System.Drawing.Size(568, 16)
        Me.lblTel.TabIndex = 46
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTel.Visible = False
        '
        'lblCompanyName
        '
        Me.lblCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.lblCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblCompanyName.ForeColor = System.Drawing.Color.White
        Me.lblCompanyName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCompanyName.Location = New System.Drawing.Point(224, 8)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.HelpProvider1.SetShowHelp(Me.lblCompanyName, False)
        Me.lblCompanyName.Size = New System.Drawing.Size(568, 32)
        Me.lblCompanyName.TabIndex = 45
        Me.lblCompanyName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCompanyName.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Violet
        Me.Panel2.Controls.Add(Me.btnAddTips)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.lblComputerName)
        Me.Panel2.Controls.Add(Me.btnAppt1)
        Me.Panel2.Controls.Add(Me.lblCopyRight)
        Me.Panel2.Controls.Add(Me.btnVIP)
        Me.Panel2.Controls.Add(Me.btnHelp)
        Me.Panel2.Location = New System.Drawing.Point(0, 632)
        Me.Panel2.Name = "Panel2"
        Me.HelpProvider1.SetShowHelp(Me.Panel2, False)
        Me.Panel2.Size = New System.Drawing.Size(1024, 136)
        Me.Panel2.TabIndex = 56
        '
        'btnAddTips
        '
        Me.btnAddTips.BackColor = System.Drawing.Color.Transparent
        Me.btnAddTips.BaseColor = System.Drawing.Color.Transparent
        Me.btnAddTips.ButtonColor = System.Drawing.Color.Transparent
        Me.btnAddTips.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
        Me.btnAddTips.ButtonText = "+ GRATUITY"
        Me.btnAddTips.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddTips.ForeColor = System.Drawing.Color.Black
        Me.btnAddTips.Image = CType(resources.GetObject("btnAddTips.Image"), System.Drawing.Image)
        Me.btnAddTips.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAddTips.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnAddTips.Location = New System.Drawing.Point(733, -8)
        Me.btnAddTips.Name = "btnAddTips"
        Me.btnAddTips.Size = New System.Drawing.Size(128, 112)
        Me.btnAddTips.TabIndex = 75
        Me.btnAddTips.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAddTips.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(345, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(360, 16)
        Me.Label2.TabIndex = 53
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(264, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 51
        Me.Button2.Text = "Button2"
        Me.Button2.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(343, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(360, 16)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Water Salon V2.0"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblComputerName
        '
        Me.lblComputerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComputerName.ForeColor = System.Drawing.Color.White
        Me.lblComputerName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblComputerName.Location = New System.Drawing.Point(343, 48)
        Me.lblComputerName.Name = "lblComputerName"
        Me.HelpProvider1.SetShowHelp(Me.lblComputerName, False)
        Me.lblComputerName.Size = New System.Drawing.Size(360, 10)
        Me.lblComputerName.TabIndex = 48
        Me.lblComputerName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblComputerName.Visible = False
        '
        'btnAppt1
        '
        Me.btnAppt1.BackColor = System.Drawing.Color.White
        Me.btnAppt1.BaseColor = System.Drawing.Color.Transparent
        Me.btnAppt1.ButtonColor = System.Drawing.Color.Transparent
        Me.btnAppt1.ButtonText = "APPT. BOOK"
        Me.btnAppt1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAppt1.ForeColor = System.Drawing.Color.Black
        Me.btnAppt1.Image = CType(resources.GetObject("btnAppt1.Image"), System.Drawing.Image)
        Me.btnAppt1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAppt1.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnAppt1.Location = New System.Drawing.Point(81, 6)
        Me.btnAppt1.Name = "btnAppt1"
        Me.btnAppt1.Size = New System.Drawing.Size(82, 90)
        Me.btnAppt1.TabIndex = 5
        Me.btnAppt1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAppt1.Visible = False
        '
        'lblCopyRight
        '
        Me.lblCopyRight.BackColor = System.Drawing.Color.Violet
        Me.lblCopyRight.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblCopyRight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCopyRight.ForeColor = System.Drawing.Color.White
        Me.lblCopyRight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCopyRight.Location = New System.Drawing.Point(333, 67)
        Me.lblCopyRight.Name = "lblCopyRight"
        Me.HelpProvider1.SetShowHelp(Me.lblCopyRight, False)
        Me.lblCopyRight.Size = New System.Drawing.Size(384, 19)
        Me.lblCopyRight.TabIndex = 43
        Me.lblCopyRight.Text = "www.salonsuite.example"
        Me.lblCopyRight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnLanguage
        '
        Me.btnLanguage.BackColor = System.Drawing.Color.White
        Me.btnLanguage.BaseColor = System.Drawing.Color.Transparent
        Me.btnLanguage.ButtonColor = System.Drawing.Color.Transparent
        Me.btnLanguage.ButtonText = "中文"
        Me.btnLanguage.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLanguage.ForeColor = System.Drawing.Color.Black
        Me.btnLanguage.Image = CType(resources.GetObject("btnLanguage.Image"), System.Drawing.Image)
        Me.btnLanguage.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLanguage.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnLanguage.Location = New System.Drawing.Point(878, 368)
        Me.btnLanguage.Name = "btnLanguage"
        Me.btnLanguage.Size = New System.Drawing.Size(124, 114)
        Me.btnLanguage.TabIndex = 4
        Me.btnLanguage.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnVIP
        '
        Me.btnVIP.BackColor = System.Drawing.Color.Transparent
        Me.btnVIP.BaseColor = System.Drawing.Color.Transparent
        Me.btnVIP.ButtonColor = System.Drawing.Color.Transparent
        Me.btnVIP.ButtonText = "VIP"
        Me.btnVIP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVIP.ForeColor = System.Drawing.Color.Black
        Me.btnVIP.Image = CType(resources.GetObject("btnVIP.Image"), System.Drawing.Image)
        Me.btnVIP.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnVIP.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnVIP.Location = New System.Drawing.Point(169, 6)
        Me.btnVIP.Name = "btnVIP"
        Me.btnVIP.Size = New System.Drawing.Size(38, 80)
        Me.btnVIP.TabIndex = 75
        Me.btnVIP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnVIP.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.DarkMagenta
        Me.Panel5.Location = New System.Drawing.Point(0, 624)
        Me.Panel5.Name = "Panel5"
        Me.HelpProvider1.SetShowHelp(Me.Panel5, False)
        Me.Panel5.Size = New System.Drawing.Size(1021, 8)
        Me.Panel5.TabIndex = 58
        '
        'imgLogo
        '
        Me.imgLogo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgLogo.BackColor = System.Drawing.Color.White
        Me.imgLogo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgLogo.Location = New System.Drawing.Point(24, 128)
        Me.imgLogo.Name = "imgLogo"
        Me.HelpProvider1.SetShowHelp(Me.imgLogo, False)
        Me.imgLogo.Size = New System.Drawing.Size(430, 490)
        Me.imgLogo.TabIndex = 45
        Me.imgLogo.TabStop = False
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.White
        Me.btnHelp.BaseColor = System.Drawing.Color.Transparent
        Me.btnHelp.ButtonColor = System.Drawing.Color.Transparent
        Me.btnHelp.ButtonText = "HELP"
        Me.btnHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ForeColor = System.Drawing.Color.Black
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHelp.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnHelp.Location = New System.Drawing.Point(878, 0)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(124, 114)
        Me.btnHelp.TabIndex = 10
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnAppt
        '
        Me.btnAppt.BackColor = System.Drawing.Color.Transparent
        Me.btnAppt.BaseColor = System.Drawing.Color.Transparent
        Me.btnAppt.ButtonColor = System.Drawing.Color.Transparent
        Me.btnAppt.ButtonText = "APPT. BOOK"
        Me.btnAppt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAppt.ForeColor = System.Drawing.Color.Black
        Me.btnAppt.Image = CType(resources.GetObject("btnAppt.Image"), System.Drawing.Image)
        Me.btnAppt.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAppt.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnAppt.Location = New System.Drawing.Point(878, 128)
        Me.btnAppt.Name = "btnAppt"
        Me.btnAppt.Size = New System.Drawing.Size(124, 114)
        Me.btnAppt.TabIndex = 81
        Me.btnAppt.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnCashDrawer
        '
        Me.btnCashDrawer.BackColor = System.Drawing.Color.White
        Me.btnCashDrawer.BaseColor = System.Drawing.Color.Transparent
        Me.btnCashDrawer.ButtonColor = System.Drawing.Color.Transparent
        Me.btnCashDrawer.ButtonText = "OPEN DRAWER"
        Me.btnCashDrawer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCashDrawer.ForeColor = System.Drawing.Color.Black
        Me.btnCashDrawer.Image = CType(resources.GetObject("btnCashDrawer.Image"), System.Drawing.Image)
        Me.btnCashDrawer.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCashDrawer.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnCashDrawer.Location = New System.Drawing.Point(878, 248)
        Me.btnCashDrawer.Name = "btnCashDrawer"
        Me.btnCashDrawer.Size = New System.Drawing.Size(124, 114)
        Me.btnCashDrawer.TabIndex = 11
        Me.btnCashDrawer.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 60000
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.Color.White
        Me.pMain.Controls.Add(Me.btnPayOut)
        Me.pMain.Controls.Add(Me.btnAppt)
        Me.pMain.Controls.Add(Me.btnPrinter)
        Me.pMain.Controls.Add(Me.btnEmployee)
        Me.pMain.Controls.Add(Me.btnExit)
        Me.pMain.Controls.Add(Me.btnCommission)
        Me.pMain.Controls.Add(Me.btnInventory)
        Me.pMain.Controls.Add(Me.btnLanguage)
        Me.pMain.Controls.Add(Me.btnServices)
        Me.pMain.Controls.Add(Me.btnGiftCard)
        Me.pMain.Controls.Add(Me.btnReport)
        Me.pMain.Controls.Add(Me.btnCashDrawer)
        Me.pMain.Controls.Add(Me.btnTimeCard)
        Me.pMain.Controls.Add(Me.btnManage)
        Me.pMain.Controls.Add(Me.btnRecall)
        Me.pMain.Controls.Add(Me.btnWalkIn)
        Me.pMain.Controls.Add(Me.Panel1)
        Me.pMain.Controls.Add(Me.imgLogo)
        Me.pMain.Controls.Add(Me.Panel5)
        Me.pMain.Controls.Add(Me.Panel2)
        Me.pMain.Location = New System.Drawing.Point(0, 0)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(1020, 754)
        Me.pMain.TabIndex = 59
        '
        'btnPayOut
        '
        Me.btnPayOut.BackColor = System.Drawing.Color.White
        Me.btnPayOut.BaseColor = System.Drawing.Color.Transparent
        Me.btnPayOut.ButtonColor = System.Drawing.Color.Transparent
        Me.btnPayOut.ButtonText = "PAY OUT"
        Me.btnPayOut.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPayOut.ForeColor = System.Drawing.Color.Black
        Me.btnPayOut.Image = CType(resources.GetObject("btnPayOut.Image"), System.Drawing.Image)
        Me.btnPayOut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPayOut.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnPayOut.Location = New System.Drawing.Point(614, 368)
        Me.btnPayOut.Name = "btnPayOut"
        Me.btnPayOut.Size = New System.Drawing.Size(124, 114)
        Me.btnPayOut.TabIndex = 82
        Me.btnPayOut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnPrinter
        '
        Me.btnPrinter.BackColor = System.Drawing.Color.White
        Me.btnPrinter.BaseColor = System.Drawing.Color.Transparent
        Me.btnPrinter.ButtonColor = System.Drawing.Color.Transparent
        Me.btnPrinter.ButtonText = "PRINTERS"
        Me.btnPrinter.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrinter.ForeColor = System.Drawing.Color.Black
        Me.btnPrinter.Image = CType(resources.GetObject("btnPrinter.Image"), System.Drawing.Image)
        Me.btnPrinter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPrinter.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnPrinter.Location = New System.Drawing.Point(614, 484)
        Me.btnPrinter.Name = "btnPrinter"
        Me.btnPrinter.Size = New System.Drawing.Size(124, 114)
        Me.btnPrinter.TabIndex = 8
        Me.btnPrinter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnEmployee
        '
        Me.btnEmployee.BackColor = System.Drawing.Color.White
        Me.btnEmployee.BaseColor = System.Drawing.Color.Transparent
        Me.btnEmployee.ButtonColor = System.Drawing.Color.Transparent
        Me.btnEmployee.ButtonText = "EMPLOYEES"
        Me.btnEmployee.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmployee.ForeColor = System.Drawing.Color.Black
        Me.btnEmployee.Image = CType(resources.GetObject("btnEmployee.Image"), System.Drawing.Image)
        Me.btnEmployee.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEmployee.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnEmployee.Location = New System.Drawing.Point(479, 248)
        Me.btnEmployee.Name = "btnEmployee"
        Me.btnEmployee.Size = New System.Drawing.Size(124, 114)
        Me.btnEmployee.TabIndex = 13
        Me.btnEmployee.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.White
        Me.btnExit.BaseColor = System.Drawing.Color.Transparent
        Me.btnExit.ButtonColor = System.Drawing.Color.Transparent
        Me.btnExit.ButtonText = "EXIT"
        Me.btnExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExit.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnExit.Location = New System.Drawing.Point(878, 484)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(124, 114)
        Me.btnExit.TabIndex = 16
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnCommission
        '
        Me.btnCommission.BackColor = System.Drawing.Color.White
        Me.btnCommission.BaseColor = System.Drawing.Color.Transparent
        Me.btnCommission.ButtonColor = System.Drawing.Color.Transparent
        Me.btnCommission.ButtonText = "COMMISSION"
        Me.btnCommission.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCommission.ForeColor = System.Drawing.Color.Black
        Me.btnCommission.Image = CType(resources.GetObject("btnCommission.Image"), System.Drawing.Image)
        Me.btnCommission.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCommission.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnCommission.Location = New System.Drawing.Point(479, 484)
        Me.btnCommission.Name = "btnCommission"
        Me.btnCommission.Size = New System.Drawing.Size(124, 114)
        Me.btnCommission.TabIndex = 9
        Me.btnCommission.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnInventory
        '
        Me.btnInventory.BackColor = System.Drawing.Color.White
        Me.btnInventory.BaseColor = System.Drawing.Color.Transparent
        Me.btnInventory.ButtonColor = System.Drawing.Color.Transparent
        Me.btnInventory.ButtonText = "PRODUCTS"
        Me.btnInventory.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInventory.ForeColor = System.Drawing.Color.Black
        Me.btnInventory.Image = CType(resources.GetObject("btnInventory.Image"), System.Drawing.Image)
        Me.btnInventory.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnInventory.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnInventory.Location = New System.Drawing.Point(746, 128)
        Me.btnInventory.Name = "btnInventory"
        Me.btnInventory.Size = New System.Drawing.Size(124, 114)
        Me.btnInventory.TabIndex = 15
        Me.btnInventory.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnServices
        '
        Me.btnServices.BackColor = System.Drawing.Color.White
        Me.btnServices.BaseColor = System.Drawing.Color.Transparent
        Me.btnServices.ButtonColor = System.Drawing.Color.Transparent
        Me.btnServices.ButtonText = "SERVICES"
        Me.btnServices.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServices.ForeColor = System.Drawing.Color.Black
        Me.btnServices.Image = CType(resources.GetObject("btnServices.Image"), System.Drawing.Image)
        Me.btnServices.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnServices.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnServices.Location = New System.Drawing.Point(614, 128)
        Me.btnServices.Name = "btnServices"
        Me.btnServices.Size = New System.Drawing.Size(124, 114)
        Me.btnServices.TabIndex = 14
        Me.btnServices.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnGiftCard
        '
        Me.btnGiftCard.BackColor = System.Drawing.Color.White
        Me.btnGiftCard.BaseColor = System.Drawing.Color.Transparent
        Me.btnGiftCard.ButtonColor = System.Drawing.Color.Transparent
        Me.btnGiftCard.ButtonText = "GIFT CARD"
        Me.btnGiftCard.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGiftCard.ForeColor = System.Drawing.Color.Black
        Me.btnGiftCard.Image = CType(resources.GetObject("btnGiftCard.Image"), System.Drawing.Image)
        Me.btnGiftCard.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGiftCard.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnGiftCard.Location = New System.Drawing.Point(746, 368)
        Me.btnGiftCard.Name = "btnGiftCard"
        Me.btnGiftCard.Size = New System.Drawing.Size(124, 114)
        Me.btnGiftCard.TabIndex = 3
        Me.btnGiftCard.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnReport
        '
        Me.btnReport.BackColor = System.Drawing.Color.White
        Me.btnReport.BaseColor = System.Drawing.Color.Transparent
        Me.btnReport.ButtonColor = System.Drawing.Color.Transparent
        Me.btnReport.ButtonText = "REPORTS"
        Me.btnReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReport.ForeColor = System.Drawing.Color.Black
        Me.btnReport.Image = CType(resources.GetObject("btnReport.Image"), System.Drawing.Image)
        Me.btnReport.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReport.ImageSize = New System.Drawing.Size(90, 72)
        Me.btnReport.Location = New System.Drawing.Point(746, 248)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(124, 114)
        Me.btnReport.TabIndex = 7
        Me.btnReport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnTimeCard
        '
        Me.btnTimeCard.BackColor = System.Drawing.Color.White
        Me.btnTimeCard.BaseColor = System.Drawing.Color.Transparent
        Me.btnTimeCard.ButtonColor = System.Drawing.Color.Transparent
        Me.btnTimeCard.ButtonText = "TIME CLOCK"
        Me.btnTimeCard.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTimeCard.ForeColor = System.Drawing.Color.Black
        Me.btnTimeCard.Image = CType(resources.GetObject("btnTimeCard.Image"), System.Drawing.Image)
        Me.btnTimeCard.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTimeCard.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnTimeCard.Location = New System.Drawing.Point(479, 368)
        Me.btnTimeCard.Name = "btnTimeCard"
        Me.btnTimeCard.Size = New System.Drawing.Size(124, 114)
        Me.btnTimeCard.TabIndex = 6
        Me.btnTimeCard.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnManage
        '
        Me.btnManage.BackColor = System.Drawing.Color.White
        Me.btnManage.BaseColor = System.Drawing.Color.Transparent
        Me.btnManage.ButtonColor = System.Drawing.Color.Transparent
        Me.btnManage.ButtonText = "SETUP"
        Me.btnManage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnManage.ForeColor = System.Drawing.Color.Black
        Me.btnManage.Image = CType(resources.GetObject("btnManage.Image"), System.Drawing.Image)
        Me.btnManage.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnManage.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnManage.Location = New System.Drawing.Point(746, 484)
        Me.btnManage.Name = "btnManage"
        Me.btnManage.Size = New System.Drawing.Size(124, 114)
        Me.btnManage.TabIndex = 12
        Me.btnManage.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnRecall
        '
        Me.btnRecall.BackColor = System.Drawing.Color.White
        Me.btnRecall.BaseColor = System.Drawing.Color.Transparent
        Me.btnRecall.ButtonColor = System.Drawing.Color.Transparent
        Me.btnRecall.ButtonText = "TICKETS"
        Me.btnRecall.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecall.ForeColor = System.Drawing.Color.Black
        Me.btnRecall.Image = CType(resources.GetObject("btnRecall.Image"), System.Drawing.Image)
        Me.btnRecall.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRecall.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnRecall.Location = New System.Drawing.Point(614, 248)
        Me.btnRecall.Name = "btnRecall"
        Me.btnRecall.Size = New System.Drawing.Size(124, 114)
        Me.btnRecall.TabIndex = 2
        Me.btnRecall.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnWalkIn
        '
        Me.btnWalkIn.BackColor = System.Drawing.Color.White
        Me.btnWalkIn.BaseColor = System.Drawing.Color.Transparent
        Me.btnWalkIn.ButtonColor = System.Drawing.Color.Transparent
        Me.btnWalkIn.ButtonText = "CLIENTS"
        Me.btnWalkIn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWalkIn.ForeColor = System.Drawing.Color.Black
        Me.btnWalkIn.Image = CType(resources.GetObject("btnWalkIn.Image"), System.Drawing.Image)
        Me.btnWalkIn.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnWalkIn.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnWalkIn.Location = New System.Drawing.Point(481, 128)
        Me.btnWalkIn.Name = "btnWalkIn"
        Me.btnWalkIn.Size = New System.Drawing.Size(124, 114)
        Me.btnWalkIn.TabIndex = 1
        Me.btnWalkIn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'frmLogin
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1022, 766)
        Me.ControlBox = False
        Me.Controls.Add(Me.pMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.HelpProvider1.SetShowHelp(Me, False)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
