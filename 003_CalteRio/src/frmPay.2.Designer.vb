Partial Class frmPay
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPay))
        Me.txtReceived = New System.Windows.Forms.TextBox
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtBalance = New System.Windows.Forms.TextBox
        Me.btnClear = New System.Windows.Forms.Button
        Me.Btn0 = New System.Windows.Forms.Button
        Me.Btn1 = New System.Windows.Forms.Button
        Me.Btn2 = New System.Windows.Forms.Button
        Me.Btn3 = New System.Windows.Forms.Button
        Me.Btn4 = New System.Windows.Forms.Button
        Me.Btn5 = New System.Windows.Forms.Button
        Me.Btn6 = New System.Windows.Forms.Button
        Me.Btn7 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btn9 = New System.Windows.Forms.Button
        Me.btnPay3 = New System.Windows.Forms.Button
        Me.lblPay3 = New System.Windows.Forms.Label
        Me.btnPay8 = New System.Windows.Forms.Button
        Me.btnPay4 = New System.Windows.Forms.Button
        Me.btnPay7 = New System.Windows.Forms.Button
        Me.btnPay1 = New System.Windows.Forms.Button
        Me.lblPay8 = New System.Windows.Forms.Label
        Me.lblPay7 = New System.Windows.Forms.Label
        Me.lblPay1 = New System.Windows.Forms.Label
        Me.lblPay4 = New System.Windows.Forms.Label
        Me.btnGift = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtDue = New System.Windows.Forms.TextBox
        Me.lblTotal = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtTips = New System.Windows.Forms.TextBox
        Me.lblOrderId = New System.Windows.Forms.Label
        Me.lblOrderNum = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnPay2 = New System.Windows.Forms.Button
        Me.lblPay2 = New System.Windows.Forms.Label
        Me.btnPay5 = New System.Windows.Forms.Button
        Me.lblPay5 = New System.Windows.Forms.Label
        Me.btnPay6 = New System.Windows.Forms.Button
        Me.lblPay6 = New System.Windows.Forms.Label
        Me.pKeyBoard = New System.Windows.Forms.Panel
        Me.txtPayAmt = New System.Windows.Forms.TextBox
        Me.PDetail = New System.Windows.Forms.Panel
        Me.txtGift12 = New System.Windows.Forms.TextBox
        Me.lblPay12 = New System.Windows.Forms.Label
        Me.btnPay12 = New System.Windows.Forms.Button
        Me.txtGift11 = New System.Windows.Forms.TextBox
        Me.lblPay11 = New System.Windows.Forms.Label
        Me.btnPay11 = New System.Windows.Forms.Button
        Me.txtGift10 = New System.Windows.Forms.TextBox
        Me.lblPay10 = New System.Windows.Forms.Label
        Me.btnPay10 = New System.Windows.Forms.Button
        Me.txtGift9 = New System.Windows.Forms.TextBox
        Me.txtGift6 = New System.Windows.Forms.TextBox
        Me.txtGift3 = New System.Windows.Forms.TextBox
        Me.txtGift8 = New System.Windows.Forms.TextBox
        Me.txtGift5 = New System.Windows.Forms.TextBox
        Me.txtGift2 = New System.Windows.Forms.TextBox
        Me.txtGift7 = New System.Windows.Forms.TextBox
        Me.txtGift4 = New System.Windows.Forms.TextBox
        Me.txtGift1 = New System.Windows.Forms.TextBox
        Me.lblPay9 = New System.Windows.Forms.Label
        Me.btnPay9 = New System.Windows.Forms.Button
        Me.btnCash30 = New System.Windows.Forms.Button
        Me.btnCash5 = New System.Windows.Forms.Button
        Me.btnCash10 = New System.Windows.Forms.Button
        Me.btnCash20 = New System.Windows.Forms.Button
        Me.btnCash40 = New System.Windows.Forms.Button
        Me.btnCash50 = New System.Windows.Forms.Button
        Me.PnlCash = New System.Windows.Forms.Panel
        Me.pnlPayment = New System.Windows.Forms.Panel
        Me.btnVIP = New VistaButtonTest.VistaButton
        Me.btnTipsAmt = New System.Windows.Forms.Button
        Me.btnExit = New VistaButtonTest.VistaButton
        Me.btnCoupon = New System.Windows.Forms.Button
        Me.btnCheck = New System.Windows.Forms.Button
        Me.btnDiscover = New System.Windows.Forms.Button
        Me.btnAmex = New System.Windows.Forms.Button
        Me.btnMaster = New System.Windows.Forms.Button
        Me.btnVisa = New System.Windows.Forms.Button
        Me.btnCash = New System.Windows.Forms.Button
        Me.btnCreditCard = New System.Windows.Forms.Button
        Me.pMain = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.pKeyBoard.SuspendLayout()
        Me.PDetail.SuspendLayout()
        Me.PnlCash.SuspendLayout()
        Me.pnlPayment.SuspendLayout()
        Me.pMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtReceived
        '
        Me.txtReceived.BackColor = System.Drawing.SystemColors.Info
        Me.txtReceived.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtReceived.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReceived.Location = New System.Drawing.Point(168, 280)
        Me.txtReceived.Name = "txtReceived"
        Me.txtReceived.ReadOnly = True
        Me.txtReceived.Size = New System.Drawing.Size(128, 19)
        Me.txtReceived.TabIndex = 139
        Me.txtReceived.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotal
        '
        Me.txtTotal.BackColor = System.Drawing.SystemColors.Info
        Me.txtTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = New System.Drawing.Point(168, 72)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(128, 19)
        Me.txtTotal.TabIndex = 138
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Info
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(16, 280)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 24)
        Me.Label3.TabIndex = 137
        Me.Label3.Text = "Total Received"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Info
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label2.Location = New System.Drawing.Point(16, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 24)
        Me.Label2.TabIndex = 136
        Me.Label2.Text = "Total Due"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Info
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Crimson
        Me.Label6.Location = New System.Drawing.Point(16, 328)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 32)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Balance"
        '
        'txtBalance
        '
        Me.txtBalance.BackColor = System.Drawing.SystemColors.Info
        Me.txtBalance.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBalance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBalance.Location = New System.Drawing.Point(168, 328)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.ReadOnly = True
        Me.txtBalance.Size = New System.Drawing.Size(128, 19)
        Me.txtBalance.TabIndex = 134
        Me.txtBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(312, 16)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(68, 40)
        Me.btnClear.TabIndex = 10
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'Btn0
        '
        Me.Btn0.BackColor = System.Drawing.SystemColors.Control
        Me.Btn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn0.Location = New System.Drawing.Point(24, 136)
        Me.Btn0.Name = "Btn0"
        Me.Btn0.Size = New System.Drawing.Size(68, 68)
        Me.Btn0.TabIndex = 9
        Me.Btn0.Text = "0"
        Me.Btn0.UseVisualStyleBackColor = True
        '
        'Btn1
        '
        Me.Btn1.BackColor = System.Drawing.SystemColors.Control
        Me.Btn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn1.Location = New System.Drawing.Point(96, 136)
        Me.Btn1.Name = "Btn1"
        Me.Btn1.Size = New System.Drawing.Size(68, 68)
        Me.Btn1.TabIndex = 8
        Me.Btn1.Text = "1"
        Me.Btn1.UseVisualStyleBackColor = True
        '
        'Btn2
        '
        Me.Btn2.BackColor = System.Drawing.SystemColors.Control
        Me.Btn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2.Location = New System.Drawing.Point(168, 136)
        Me.Btn2.Name = "Btn2"
        Me.Btn2.Size = New System.Drawing.Size(68, 68)
        Me.Btn2.TabIndex = 7
        Me.Btn2.Text = "2"
        Me.Btn2.UseVisualStyleBackColor = True
        '
        'Btn3
        '
        Me.Btn3.BackColor = System.Drawing.SystemColors.Control
        Me.Btn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn3.Location = New System.Drawing.Point(240, 136)
        Me.Btn3.Name = "Btn3"
        Me.Btn3.Size = New System.Drawing.Size(68, 68)
        Me.Btn3.TabIndex = 6
        Me.Btn3.Text = "3"
        Me.Btn3.UseVisualStyleBackColor = True
        '
        'Btn4
        '
        Me.Btn4.BackColor = System.Drawing.SystemColors.Control
        Me.Btn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn4.Location = New System.Drawing.Point(312, 136)
        Me.Btn4.Name = "Btn4"
        Me.Btn4.Size = New System.Drawing.Size(68, 68)
        Me.Btn4.TabIndex = 5
        Me.Btn4.Text = "4"
        Me.Btn4.UseVisualStyleBackColor = True
        '
        'Btn5
        '
        Me.Btn5.BackColor = System.Drawing.SystemColors.Control
        Me.Btn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn5.Location = New System.Drawing.Point(24, 64)
        Me.Btn5.Name = "Btn5"
        Me.Btn5.Size = New System.Drawing.Size(68, 68)
        Me.Btn5.TabIndex = 4
        Me.Btn5.Text = "5"
        Me.Btn5.UseVisualStyleBackColor = True
        '
        'Btn6
        '
        Me.Btn6.BackColor = System.Drawing.SystemColors.Control
        Me.Btn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn6.Location = New System.Drawing.Point(96, 64)
        Me.Btn6.Name = "Btn6"
        Me.Btn6.Size = New System.Drawing.Size(68, 68)
        Me.Btn6.TabIndex = 3
        Me.Btn6.Text = "6"
        Me.Btn6.UseVisualStyleBackColor = True
        '
        'Btn7
        '
        Me.Btn7.BackColor = System.Drawing.SystemColors.Control
        Me.Btn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn7.Location = New System.Drawing.Point(168, 64)
        Me.Btn7.Name = "Btn7"
        Me.Btn7.Size = New System.Drawing.Size(68, 68)
        Me.Btn7.TabIndex = 2
        Me.Btn7.Text = "7"
        Me.Btn7.UseVisualStyleBackColor = True
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.SystemColors.Control
        Me.btn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Location = New System.Drawing.Point(240, 64)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(68, 68)
        Me.btn8.TabIndex = 1
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.SystemColors.Control
        Me.btn9.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Location = New System.Drawing.Point(312, 64)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(68, 68)
        Me.btn9.TabIndex = 0
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'btnPay3
        '
        Me.btnPay3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPay3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPay3.ForeColor = System.Drawing.Color.Black
        Me.btnPay3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPay3.Location = New System.Drawing.Point(504, 16)
        Me.btnPay3.Name = "btnPay3"
        Me.btnPay3.Size = New System.Drawing.Size(72, 58)
        Me.btnPay3.TabIndex = 70
        Me.btnPay3.Tag = "lblPay3"
        Me.btnPay3.Visible = False
        '
        'lblPay3
        '
        Me.lblPay3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPay3.ForeColor = System.Drawing.Color.Teal
        Me.lblPay3.Location = New System.Drawing.Point(584, 24)
        Me.lblPay3.Name = "lblPay3"
        Me.lblPay3.Size = New System.Drawing.Size(146, 23)
        Me.lblPay3.TabIndex = 66
        Me.lblPay3.Tag = ""
        Me.lblPay3.Visible = False
        '
        'btnPay8
        '
        Me.btnPay8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPay8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPay8.ForeColor = System.Drawing.Color.Black
        Me.btnPay8.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPay8.Location = New System.Drawing.Point(736, 96)
        Me.btnPay8.Name = "btnPay8"
        Me.btnPay8.Size = New System.Drawing.Size(72, 58)
        Me.btnPay8.TabIndex = 64
        Me.btnPay8.Tag = "lblPay8"
        Me.btnPay8.Visible = False
        '
        'btnPay4
        '
        Me.btnPay4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPay4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPay4.ForeColor = System.Drawing.Color.Black
        Me.btnPay4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPay4.Location = New System.Drawing.Point(736, 16)
        Me.btnPay4.Name = "btnPay4"
        Me.btnPay4.Size = New System.Drawing.Size(72, 58)
        Me.btnPay4.TabIndex = 63
        Me.btnPay4.Tag = "lblPay4"
        Me.btnPay4.Visible = False
        '
        'btnPay7
        '
        Me.btnPay7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPay7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPay7.ForeColor = System.Drawing.Color.Black
        Me.btnPay7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPay7.Location = New System.Drawing.Point(504, 96)
        Me.btnPay7.Name = "btnPay7"
        Me.btnPay7.Size = New System.Drawing.Size(72, 58)
        Me.btnPay7.TabIndex = 62
        Me.btnPay7.Tag = "lblPay7"
        Me.btnPay7.Visible = False
        '
        'btnPay1
        '
        Me.btnPay1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPay1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPay1.ForeColor = System.Drawing.Color.Black
        Me.btnPay1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPay1.Location = New System.Drawing.Point(40, 16)
        Me.btnPay1.Name = "btnPay1"
        Me.btnPay1.Size = New System.Drawing.Size(72, 58)
        Me.btnPay1.TabIndex = 60
        Me.btnPay1.Tag = "lblPay1"
        Me.btnPay1.Visible = False
        '
        'lblPay8
        '
        Me.lblPay8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPay8.ForeColor = System.Drawing.Color.Teal
        Me.lblPay8.Location = New System.Drawing.Point(816, 104)
        Me.lblPay8.Name = "lblPay8"
        Me.lblPay8.Size = New System.Drawing.Size(145, 23)
        Me.lblPay8.TabIndex = 55
        Me.lblPay8.Visible = False
        '
        'lblPay7
        '
        Me.lblPay7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPay7.ForeColor = System.Drawing.Color.Teal
        Me.lblPay7.Location = New System.Drawing.Point(584, 104)
        Me.lblPay7.Name = "lblPay7"
        Me.lblPay7.Size = New System.Drawing.Size(146, 23)
        Me.lblPay7.TabIndex = 49
        Me.lblPay7.Visible = False
        '
        'lblPay1
        '
        Me.lblPay1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPay1.ForeColor = System.Drawing.Color.Teal
        Me.lblPay1.Location = New System.Drawing.Point(120, 24)
        Me.lblPay1.Name = "lblPay1"
        Me.lblPay1.Size = New System.Drawing.Size(146, 23)
        Me.lblPay1.TabIndex = 43
        Me.lblPay1.Visible = False
        '
        'lblPay4
        '
        Me.lblPay4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPay4.ForeColor = System.Drawing.Color.Teal
        Me.lblPay4.Location = New System.Drawing.Point(816, 24)
        Me.lblPay4.Name = "lblPay4"
        Me.lblPay4.Size = New System.Drawing.Size(145, 23)
        Me.lblPay4.TabIndex = 50
        Me.lblPay4.Tag = ""
        Me.lblPay4.Visible = False
        '
        'btnGift
        '
        Me.btnGift.BackColor = System.Drawing.SystemColors.Control
        Me.btnGift.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGift.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGift.ForeColor = System.Drawing.Color.Black
        Me.btnGift.Image = CType(resources.GetObject("btnGift.Image"), System.Drawing.Image)
        Me.btnGift.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGift.Location = New System.Drawing.Point(8, 172)
        Me.btnGift.Name = "btnGift"
        Me.btnGift.Size = New System.Drawing.Size(96, 72)
        Me.btnGift.TabIndex = 142
        Me.btnGift.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGift.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtDue)
        Me.Panel1.Controls.Add(Me.lblTotal)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtTips)
        Me.Panel1.Controls.Add(Me.lblOrderId)
        Me.Panel1.Controls.Add(Me.lblOrderNum)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtTotal)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtReceived)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtBalance)
        Me.Panel1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Panel1.Location = New System.Drawing.Point(20, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(328, 418)
        Me.Panel1.TabIndex = 143
        '
        'txtDue
        '
        Me.txtDue.BackColor = System.Drawing.SystemColors.Info
        Me.txtDue.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDue.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDue.Location = New System.Drawing.Point(168, 232)
        Me.txtDue.Name = "txtDue"
        Me.txtDue.ReadOnly = True
        Me.txtDue.Size = New System.Drawing.Size(128, 19)
        Me.txtDue.TabIndex = 151
        Me.txtDue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTotal.Location = New System.Drawing.Point(16, 72)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(128, 24)
        Me.lblTotal.TabIndex = 150
        Me.lblTotal.Text = "Total"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label7.Location = New System.Drawing.Point(-40, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(376, 3)
        Me.Label7.TabIndex = 149
        Me.Label7.Text = "Label7"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Info
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label5.Location = New System.Drawing.Point(16, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 24)
        Me.Label5.TabIndex = 146
        Me.Label5.Text = "Tips"
        '
        'txtTips
        '
        Me.txtTips.BackColor = System.Drawing.SystemColors.Info
        Me.txtTips.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTips.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTips.Location = New System.Drawing.Point(168, 144)
        Me.txtTips.Name = "txtTips"
        Me.txtTips.ReadOnly = True
        Me.txtTips.Size = New System.Drawing.Size(128, 19)
        Me.txtTips.TabIndex = 148
        Me.txtTips.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblOrderId
        '
        Me.lblOrderId.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderId.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblOrderId.Location = New System.Drawing.Point(102, 32)
        Me.lblOrderId.Name = "lblOrderId"
        Me.lblOrderId.Size = New System.Drawing.Size(56, 27)
        Me.lblOrderId.TabIndex = 144
        Me.lblOrderId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOrderNum
        '
        Me.lblOrderNum.BackColor = System.Drawing.SystemColors.Info
        Me.lblOrderNum.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderNum.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblOrderNum.Location = New System.Drawing.Point(16, 33)
        Me.lblOrderNum.Name = "lblOrderNum"
        Me.lblOrderNum.Size = New System.Drawing.Size(80, 27)
        Me.lblOrderNum.TabIndex = 143
        Me.lblOrderNum.Text = "Order #"
        Me.lblOrderNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-40, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(376, 3)
        Me.Label1.TabIndex = 140
        Me.Label1.Text = "Label1"
        '
        'btnPay2
        '
        Me.btnPay2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPay2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPay2.ForeColor = System.Drawing.Color.Black
        Me.btnPay2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPay2.Location = New System.Drawing.Point(272, 16)
        Me.btnPay2.Name = "btnPay2"
        Me.btnPay2.Size = New System.Drawing.Size(72, 58)
        Me.btnPay2.TabIndex = 149
        Me.btnPay2.Tag = "lblPay2"
        Me.btnPay2.Visible = False
        '
        'lblPay2
        '
        Me.lblPay2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPay2.ForeColor = System.Drawing.Color.Teal
        Me.lblPay2.Location = New System.Drawing.Point(352, 24)
        Me.lblPay2.Name = "lblPay2"
        Me.lblPay2.Size = New System.Drawing.Size(146, 23)
        Me.lblPay2.TabIndex = 148
        Me.lblPay2.Tag = ""
        Me.lblPay2.Visible = False
        '
        'btnPay5
        '
        Me.btnPay5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPay5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPay5.ForeColor = System.Drawing.Color.Black
        Me.btnPay5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPay5.Location = New System.Drawing.Point(40, 96)
        Me.btnPay5.Name = "btnPay5"
        Me.btnPay5.Size = New System.Drawing.Size(72, 58)
        Me.btnPay5.TabIndex = 151
        Me.btnPay5.Tag = "lblPay5"
        Me.btnPay5.Visible = False
        '
        'lblPay5
        '
        Me.lblPay5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPay5.ForeColor = System.Drawing.Color.Teal
        Me.lblPay5.Location = New System.Drawing.Point(118, 104)
        Me.lblPay5.Name = "lblPay5"
        Me.lblPay5.Size = New System.Drawing.Size(148, 23)
        Me.lblPay5.TabIndex = 150
        Me.lblPay5.Tag = ""
        Me.lblPay5.Visible = False
        '
        'btnPay6
        '
        Me.btnPay6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPay6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPay6.ForeColor = System.Drawing.Color.Black
        Me.btnPay6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPay6.Location = New System.Drawing.Point(272, 96)
        Me.btnPay6.Name = "btnPay6"
        Me.btnPay6.Size = New System.Drawing.Size(72, 58)
        Me.btnPay6.TabIndex = 153
        Me.btnPay6.Tag = "lblPay6"
        Me.btnPay6.Visible = False
        '
        'lblPay6
        '
        Me.lblPay6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPay6.ForeColor = System.Drawing.Color.Teal
        Me.lblPay6.Location = New System.Drawing.Point(352, 104)
        Me.lblPay6.Name = "lblPay6"
        Me.lblPay6.Size = New System.Drawing.Size(146, 23)
        Me.lblPay6.TabIndex = 152
        Me.lblPay6.Visible = False
        '
        'pKeyBoard
        '
        Me.pKeyBoard.BackColor = System.Drawing.Color.Gainsboro
        Me.pKeyBoard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pKeyBoard.Controls.Add(Me.txtPayAmt)
        Me.pKeyBoard.Controls.Add(Me.btn9)
        Me.pKeyBoard.Controls.Add(Me.Btn5)
        Me.pKeyBoard.Controls.Add(Me.Btn1)
        Me.pKeyBoard.Controls.Add(Me.btn8)
        Me.pKeyBoard.Controls.Add(Me.Btn4)
        Me.pKeyBoard.Controls.Add(Me.Btn0)
        Me.pKeyBoard.Controls.Add(Me.Btn7)
        Me.pKeyBoard.Controls.Add(Me.Btn3)
        Me.pKeyBoard.Controls.Add(Me.Btn6)
        Me.pKeyBoard.Controls.Add(Me.Btn2)
        Me.pKeyBoard.Controls.Add(Me.btnClear)
        Me.pKeyBoard.Location = New System.Drawing.Point(112, 88)
        Me.pKeyBoard.Name = "pKeyBoard"
        Me.pKeyBoard.Size = New System.Drawing.Size(408, 242)
        Me.pKeyBoard.TabIndex = 158
        '
        'txtPayAmt
        '
        Me.txtPayAmt.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayAmt.Location = New System.Drawing.Point(99, 16)
        Me.txtPayAmt.Name = "txtPayAmt"
        Me.txtPayAmt.Size = New System.Drawing.Size(207, 41)
        Me.txtPayAmt.TabIndex = 11
        Me.txtPayAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PDetail
        '
        Me.PDetail.BackColor = System.Drawing.SystemColors.Info
        Me.PDetail.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PDetail.Controls.Add(Me.txtGift12)
        Me.PDetail.Controls.Add(Me.lblPay12)
        Me.PDetail.Controls.Add(Me.btnPay12)
        Me.PDetail.Controls.Add(Me.txtGift11)
        Me.PDetail.Controls.Add(Me.lblPay11)
        Me.PDetail.Controls.Add(Me.btnPay11)
        Me.PDetail.Controls.Add(Me.txtGift10)
        Me.PDetail.Controls.Add(Me.lblPay10)
        Me.PDetail.Controls.Add(Me.btnPay10)
        Me.PDetail.Controls.Add(Me.txtGift9)
        Me.PDetail.Controls.Add(Me.txtGift6)
        Me.PDetail.Controls.Add(Me.txtGift3)
        Me.PDetail.Controls.Add(Me.txtGift8)
        Me.PDetail.Controls.Add(Me.txtGift5)
        Me.PDetail.Controls.Add(Me.txtGift2)
        Me.PDetail.Controls.Add(Me.txtGift7)
        Me.PDetail.Controls.Add(Me.txtGift4)
        Me.PDetail.Controls.Add(Me.txtGift1)
        Me.PDetail.Controls.Add(Me.lblPay9)
        Me.PDetail.Controls.Add(Me.btnPay9)
        Me.PDetail.Controls.Add(Me.btnPay8)
        Me.PDetail.Controls.Add(Me.btnPay1)
        Me.PDetail.Controls.Add(Me.lblPay8)
        Me.PDetail.Controls.Add(Me.lblPay1)
        Me.PDetail.Controls.Add(Me.btnPay3)
        Me.PDetail.Controls.Add(Me.lblPay3)
        Me.PDetail.Controls.Add(Me.btnPay2)
        Me.PDetail.Controls.Add(Me.lblPay2)
        Me.PDetail.Controls.Add(Me.btnPay5)
        Me.PDetail.Controls.Add(Me.lblPay5)
        Me.PDetail.Controls.Add(Me.btnPay6)
        Me.PDetail.Controls.Add(Me.lblPay6)
        Me.PDetail.Controls.Add(Me.btnPay4)
        Me.PDetail.Controls.Add(Me.btnPay7)
        Me.PDetail.Controls.Add(Me.lblPay7)
        Me.PDetail.Controls.Add(Me.lblPay4)
        Me.PDetail.Location = New System.Drawing.Point(20, 466)
        Me.PDetail.Name = "PDetail"
        Me.PDetail.Size = New System.Drawing.Size(976, 264)
        Me.PDetail.TabIndex = 159
        '
        'txtGift12
        '
        Me.txtGift12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGift12.Location = New System.Drawing.Point(816, 208)
        Me.txtGift12.Name = "txtGift12"
        Me.txtGift12.Size = New System.Drawing.Size(120, 26)
        Me.txtGift12.TabIndex = 173
        Me.txtGift12.Visible = False
        '
        'lblPay12
        '
        Me.lblPay12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPay12.ForeColor = System.Drawing.Color.Teal
        Me.lblPay12.Location = New System.Drawing.Point(816, 184)
        Me.lblPay12.Name = "lblPay12"
        Me.lblPay12.Size = New System.Drawing.Size(145, 23)
        Me.lblPay12.TabIndex = 172
        Me.lblPay12.Visible = False
        '
        'btnPay12
        '
        Me.btnPay12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPay12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPay12.ForeColor = System.Drawing.Color.Black
        Me.btnPay12.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPay12.Location = New System.Drawing.Point(736, 176)
        Me.btnPay12.Name = "btnPay12"
        Me.btnPay12.Size = New System.Drawing.Size(72, 58)
        Me.btnPay12.TabIndex = 171
        Me.btnPay12.Tag = "lblPay12"
        Me.btnPay12.Visible = False
        '
        'txtGift11
        '
        Me.txtGift11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGift11.Location = New System.Drawing.Point(584, 208)
        Me.txtGift11.Name = "txtGift11"
        Me.txtGift11.Size = New System.Drawing.Size(120, 26)
        Me.txtGift11.TabIndex = 170
        Me.txtGift11.Visible = False
        '
        'lblPay11
        '
        Me.lblPay11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPay11.ForeColor = System.Drawing.Color.Teal
        Me.lblPay11.Location = New System.Drawing.Point(584, 184)
        Me.lblPay11.Name = "lblPay11"
        Me.lblPay11.Size = New System.Drawing.Size(146, 23)
        Me.lblPay11.TabIndex = 169
        Me.lblPay11.Visible = False
        '
        'btnPay11
        '
        Me.btnPay11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPay11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPay11.ForeColor = System.Drawing.Color.Black
        Me.btnPay11.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPay11.Location = New System.Drawing.Point(504, 176)
        Me.btnPay11.Name = "btnPay11"
        Me.btnPay11.Size = New System.Drawing.Size(72, 58)
        Me.btnPay11.TabIndex = 168
        Me.btnPay11.Tag = "lblPay11"
        Me.btnPay11.Visible = False
        '
        'txtGift10
        '
        Me.txtGift10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGift10.Location = New System.Drawing.Point(352, 208)
        Me.txtGift10.Name = "txtGift10"
        Me.txtGift10.Size = New System.Drawing.Size(120, 26)
        Me.txtGift10.TabIndex = 167
        Me.txtGift10.Visible = False
        '
        'lblPay10
        '
        Me.lblPay10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPay10.ForeColor = System.Drawing.Color.Teal
        Me.lblPay10.Location = New System.Drawing.Point(352, 184)
        Me.lblPay10.Name = "lblPay10"
        Me.lblPay10.Size = New System.Drawing.Size(146, 23)
        Me.lblPay10.TabIndex = 166
        Me.lblPay10.Visible = False
        '
        'btnPay10
        '
        Me.btnPay10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPay10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPay10.ForeColor = System.Drawing.Color.Black
        Me.btnPay10.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPay10.Location = New System.Drawing.Point(272, 176)
        Me.btnPay10.Name = "btnPay10"
        Me.btnPay10.Size = New System.Drawing.Size(72, 58)
        Me.btnPay10.TabIndex = 165
        Me.btnPay10.Tag = "lblPay10"
        Me.btnPay10.Visible = False
        '
        'txtGift9
        '
        Me.txtGift9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGift9.Location = New System.Drawing.Point(120, 208)
        Me.txtGift9.Name = "txtGift9"
        Me.txtGift9.Size = New System.Drawing.Size(120, 26)
        Me.txtGift9.TabIndex = 164
        Me.txtGift9.Visible = False
        '
        'txtGift6
        '
        Me.txtGift6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGift6.Location = New System.Drawing.Point(352, 128)
        Me.txtGift6.Name = "txtGift6"
        Me.txtGift6.Size = New System.Drawing.Size(120, 26)
        Me.txtGift6.TabIndex = 163
        Me.txtGift6.Visible = False
        '
        'txtGift3
        '
        Me.txtGift3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGift3.Location = New System.Drawing.Point(584, 48)
        Me.txtGift3.Name = "txtGift3"
        Me.txtGift3.Size = New System.Drawing.Size(120, 26)
        Me.txtGift3.TabIndex = 162
        Me.txtGift3.Visible = False
        '
        'txtGift8
        '
        Me.txtGift8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGift8.Location = New System.Drawing.Point(816, 128)
        Me.txtGift8.Name = "txtGift8"
        Me.txtGift8.Size = New System.Drawing.Size(120, 26)
        Me.txtGift8.TabIndex = 161
        Me.txtGift8.Visible = False
        '
        'txtGift5
        '
        Me.txtGift5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGift5.Location = New System.Drawing.Point(118, 128)
        Me.txtGift5.Name = "txtGift5"
        Me.txtGift5.Size = New System.Drawing.Size(120, 26)
        Me.txtGift5.TabIndex = 160
        Me.txtGift5.Visible = False
        '
        'txtGift2
        '
        Me.txtGift2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGift2.Location = New System.Drawing.Point(352, 48)
        Me.txtGift2.Name = "txtGift2"
        Me.txtGift2.Size = New System.Drawing.Size(120, 26)
        Me.txtGift2.TabIndex = 159
        Me.txtGift2.Visible = False
        '
        'txtGift7
        '
        Me.txtGift7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGift7.Location = New System.Drawing.Point(584, 128)
        Me.txtGift7.Name = "txtGift7"
        Me.txtGift7.Size = New System.Drawing.Size(120, 26)
        Me.txtGift7.TabIndex = 158
        Me.txtGift7.Visible = False
        '
        'txtGift4
        '
        Me.txtGift4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGift4.Location = New System.Drawing.Point(816, 48)
        Me.txtGift4.Name = "txtGift4"
        Me.txtGift4.Size = New System.Drawing.Size(120, 26)
        Me.txtGift4.TabIndex = 157
        Me.txtGift4.Visible = False
        '
        'txtGift1
        '
        Me.txtGift1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGift1.Location = New System.Drawing.Point(120, 48)
        Me.txtGift1.Name = "txtGift1"
        Me.txtGift1.Size = New System.Drawing.Size(120, 26)
        Me.txtGift1.TabIndex = 156
        Me.txtGift1.Visible = False
        '
        'lblPay9
        '
        Me.lblPay9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPay9.ForeColor = System.Drawing.Color.Teal
        Me.lblPay9.Location = New System.Drawing.Point(120, 184)
        Me.lblPay9.Name = "lblPay9"
        Me.lblPay9.Size = New System.Drawing.Size(146, 23)
        Me.lblPay9.TabIndex = 155
        Me.lblPay9.Visible = False
        '
        'btnPay9
        '
        Me.btnPay9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPay9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPay9.ForeColor = System.Drawing.Color.Black
        Me.btnPay9.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPay9.Location = New System.Drawing.Point(40, 176)
        Me.btnPay9.Name = "btnPay9"
        Me.btnPay9.Size = New System.Drawing.Size(72, 58)
        Me.btnPay9.TabIndex = 154
        Me.btnPay9.Tag = "lblPay9"
        Me.btnPay9.Visible = False
        '
        'btnCash30
        '
        Me.btnCash30.BackColor = System.Drawing.SystemColors.Control
        Me.btnCash30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCash30.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCash30.ForeColor = System.Drawing.Color.Black
        Me.btnCash30.Location = New System.Drawing.Point(320, 8)
        Me.btnCash30.Name = "btnCash30"
        Me.btnCash30.Size = New System.Drawing.Size(96, 72)
        Me.btnCash30.TabIndex = 163
        Me.btnCash30.Tag = "30.00"
        Me.btnCash30.Text = "$30"
        Me.btnCash30.UseVisualStyleBackColor = True
        '
        'btnCash5
        '
        Me.btnCash5.BackColor = System.Drawing.SystemColors.Control
        Me.btnCash5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCash5.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCash5.ForeColor = System.Drawing.Color.Black
        Me.btnCash5.Location = New System.Drawing.Point(8, 8)
        Me.btnCash5.Name = "btnCash5"
        Me.btnCash5.Size = New System.Drawing.Size(96, 72)
        Me.btnCash5.TabIndex = 160
        Me.btnCash5.Tag = "5.00"
        Me.btnCash5.Text = "$5"
        Me.btnCash5.UseVisualStyleBackColor = True
        '
        'btnCash10
        '
        Me.btnCash10.BackColor = System.Drawing.SystemColors.Control
        Me.btnCash10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCash10.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCash10.ForeColor = System.Drawing.Color.Black
        Me.btnCash10.Location = New System.Drawing.Point(112, 8)
        Me.btnCash10.Name = "btnCash10"
        Me.btnCash10.Size = New System.Drawing.Size(96, 72)
        Me.btnCash10.TabIndex = 161
        Me.btnCash10.Tag = "10.00"
        Me.btnCash10.Text = "$10"
        Me.btnCash10.UseVisualStyleBackColor = True
        '
        'btnCash20
        '
        Me.btnCash20.BackColor = System.Drawing.SystemColors.Control
        Me.btnCash20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCash20.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCash20.ForeColor = System.Drawing.Color.Black
        Me.btnCash20.Location = New System.Drawing.Point(216, 8)
        Me.btnCash20.Name = "btnCash20"
        Me.btnCash20.Size = New System.Drawing.Size(96, 72)
        Me.btnCash20.TabIndex = 162
        Me.btnCash20.Tag = "20.00"
        Me.btnCash20.Text = "$20"
        Me.btnCash20.UseVisualStyleBackColor = True
        '
        'btnCash40
        '
        Me.btnCash40.BackColor = System.Drawing.SystemColors.Control
        Me.btnCash40.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCash40.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCash40.ForeColor = System.Drawing.Color.Black
        Me.btnCash40.Location = New System.Drawing.Point(528, 8)
        Me.btnCash40.Name = "btnCash40"
        Me.btnCash40.Size = New System.Drawing.Size(100, 72)
        Me.btnCash40.TabIndex = 164
        Me.btnCash40.Tag = "100.00"
        Me.btnCash40.Text = "$100"
        Me.btnCash40.UseVisualStyleBackColor = True
        '
        'btnCash50
        '
        Me.btnCash50.BackColor = System.Drawing.SystemColors.Control
        Me.btnCash50.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCash50.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCash50.ForeColor = System.Drawing.Color.Black
        Me.btnCash50.Location = New System.Drawing.Point(424, 8)
        Me.btnCash50.Name = "btnCash50"
        Me.btnCash50.Size = New System.Drawing.Size(96, 72)
        Me.btnCash50.TabIndex = 165
        Me.btnCash50.Tag = "50.00"
        Me.btnCash50.Text = "$50"
        Me.btnCash50.UseVisualStyleBackColor = True
        '
        'PnlCash
        '
        Me.PnlCash.Controls.Add(Me.btnCash5)
        Me.PnlCash.Controls.Add(Me.btnCash10)
        Me.PnlCash.Controls.Add(Me.btnCash20)
        Me.PnlCash.Controls.Add(Me.btnCash30)
        Me.PnlCash.Controls.Add(Me.btnCash40)
        Me.PnlCash.Controls.Add(Me.btnCash50)
        Me.PnlCash.Location = New System.Drawing.Point(0, 328)
        Me.PnlCash.Name = "PnlCash"
        Me.PnlCash.Size = New System.Drawing.Size(635, 96)
        Me.PnlCash.TabIndex = 166
        '
        'pnlPayment
        '
        Me.pnlPayment.BackColor = System.Drawing.Color.LightGreen
        Me.pnlPayment.Controls.Add(Me.btnVIP)
        Me.pnlPayment.Controls.Add(Me.btnTipsAmt)
        Me.pnlPayment.Controls.Add(Me.btnExit)
        Me.pnlPayment.Controls.Add(Me.btnCoupon)
        Me.pnlPayment.Controls.Add(Me.btnCheck)
        Me.pnlPayment.Controls.Add(Me.btnDiscover)
        Me.pnlPayment.Controls.Add(Me.btnAmex)
        Me.pnlPayment.Controls.Add(Me.btnMaster)
        Me.pnlPayment.Controls.Add(Me.btnVisa)
        Me.pnlPayment.Controls.Add(Me.btnCash)
        Me.pnlPayment.Controls.Add(Me.pKeyBoard)
        Me.pnlPayment.Controls.Add(Me.PnlCash)
        Me.pnlPayment.Controls.Add(Me.btnGift)
        Me.pnlPayment.Controls.Add(Me.btnCreditCard)
        Me.pnlPayment.Location = New System.Drawing.Point(357, 26)
        Me.pnlPayment.Name = "pnlPayment"
        Me.pnlPayment.Size = New System.Drawing.Size(640, 418)
        Me.pnlPayment.TabIndex = 167
        '
        'btnVIP
        '
        Me.btnVIP.BackColor = System.Drawing.Color.Transparent
        Me.btnVIP.BaseColor = System.Drawing.Color.Transparent
        Me.btnVIP.ButtonColor = System.Drawing.Color.Transparent
        Me.btnVIP.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
        Me.btnVIP.ButtonText = "VIP"
        Me.btnVIP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVIP.ForeColor = System.Drawing.Color.Black
        Me.btnVIP.Image = CType(resources.GetObject("btnVIP.Image"), System.Drawing.Image)
        Me.btnVIP.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnVIP.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnVIP.Location = New System.Drawing.Point(534, 142)
        Me.btnVIP.Name = "btnVIP"
        Me.btnVIP.Size = New System.Drawing.Size(92, 102)
        Me.btnVIP.TabIndex = 214
        Me.btnVIP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnVIP.Visible = False
        '
        'btnTipsAmt
        '
        Me.btnTipsAmt.BackColor = System.Drawing.SystemColors.Control
        Me.btnTipsAmt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTipsAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTipsAmt.ForeColor = System.Drawing.Color.Black
        Me.btnTipsAmt.Image = CType(resources.GetObject("btnTipsAmt.Image"), System.Drawing.Image)
        Me.btnTipsAmt.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTipsAmt.Location = New System.Drawing.Point(10, 258)
        Me.btnTipsAmt.Name = "btnTipsAmt"
        Me.btnTipsAmt.Size = New System.Drawing.Size(96, 72)
        Me.btnTipsAmt.TabIndex = 213
        Me.btnTipsAmt.Text = "Tip"
        Me.btnTipsAmt.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnTipsAmt.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.Control
        Me.btnExit.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnExit.ButtonColor = System.Drawing.Color.White
        Me.btnExit.ButtonText = "Exit"
        Me.btnExit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExit.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnExit.Location = New System.Drawing.Point(534, 8)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 80)
        Me.btnExit.TabIndex = 212
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnCoupon
        '
        Me.btnCoupon.BackColor = System.Drawing.SystemColors.Control
        Me.btnCoupon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCoupon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCoupon.ForeColor = System.Drawing.Color.Black
        Me.btnCoupon.Image = CType(resources.GetObject("btnCoupon.Image"), System.Drawing.Image)
        Me.btnCoupon.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCoupon.Location = New System.Drawing.Point(532, 258)
        Me.btnCoupon.Name = "btnCoupon"
        Me.btnCoupon.Size = New System.Drawing.Size(96, 72)
        Me.btnCoupon.TabIndex = 176
        Me.btnCoupon.Text = "Coupon"
        Me.btnCoupon.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCoupon.UseVisualStyleBackColor = True
        '
        'btnCheck
        '
        Me.btnCheck.BackColor = System.Drawing.SystemColors.Control
        Me.btnCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCheck.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCheck.ForeColor = System.Drawing.Color.Black
        Me.btnCheck.Location = New System.Drawing.Point(10, 88)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Size = New System.Drawing.Size(96, 72)
        Me.btnCheck.TabIndex = 175
        Me.btnCheck.Text = "Check"
        Me.btnCheck.UseVisualStyleBackColor = True
        '
        'btnDiscover
        '
        Me.btnDiscover.BackColor = System.Drawing.SystemColors.Control
        Me.btnDiscover.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDiscover.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiscover.ForeColor = System.Drawing.Color.Black
        Me.btnDiscover.Image = CType(resources.GetObject("btnDiscover.Image"), System.Drawing.Image)
        Me.btnDiscover.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDiscover.Location = New System.Drawing.Point(424, 8)
        Me.btnDiscover.Name = "btnDiscover"
        Me.btnDiscover.Size = New System.Drawing.Size(96, 72)
        Me.btnDiscover.TabIndex = 174
        Me.btnDiscover.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDiscover.UseVisualStyleBackColor = True
        '
        'btnAmex
        '
        Me.btnAmex.BackColor = System.Drawing.SystemColors.Control
        Me.btnAmex.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAmex.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAmex.ForeColor = System.Drawing.Color.Black
        Me.btnAmex.Image = CType(resources.GetObject("btnAmex.Image"), System.Drawing.Image)
        Me.btnAmex.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAmex.Location = New System.Drawing.Point(320, 8)
        Me.btnAmex.Name = "btnAmex"
        Me.btnAmex.Size = New System.Drawing.Size(96, 72)
        Me.btnAmex.TabIndex = 173
        Me.btnAmex.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAmex.UseVisualStyleBackColor = True
        '
        'btnMaster
        '
        Me.btnMaster.BackColor = System.Drawing.SystemColors.Control
        Me.btnMaster.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMaster.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMaster.ForeColor = System.Drawing.Color.Black
        Me.btnMaster.Image = CType(resources.GetObject("btnMaster.Image"), System.Drawing.Image)
        Me.btnMaster.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMaster.Location = New System.Drawing.Point(216, 8)
        Me.btnMaster.Name = "btnMaster"
        Me.btnMaster.Size = New System.Drawing.Size(96, 72)
        Me.btnMaster.TabIndex = 172
        Me.btnMaster.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnMaster.UseVisualStyleBackColor = True
        '
        'btnVisa
        '
        Me.btnVisa.BackColor = System.Drawing.SystemColors.Control
        Me.btnVisa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVisa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisa.ForeColor = System.Drawing.Color.Black
        Me.btnVisa.Image = CType(resources.GetObject("btnVisa.Image"), System.Drawing.Image)
        Me.btnVisa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnVisa.Location = New System.Drawing.Point(112, 8)
        Me.btnVisa.Name = "btnVisa"
        Me.btnVisa.Size = New System.Drawing.Size(96, 72)
        Me.btnVisa.TabIndex = 171
        Me.btnVisa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnVisa.UseVisualStyleBackColor = True
        '
        'btnCash
        '
        Me.btnCash.BackColor = System.Drawing.SystemColors.Control
        Me.btnCash.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCash.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCash.ForeColor = System.Drawing.Color.Black
        Me.btnCash.Image = CType(resources.GetObject("btnCash.Image"), System.Drawing.Image)
        Me.btnCash.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCash.Location = New System.Drawing.Point(10, 8)
        Me.btnCash.Name = "btnCash"
        Me.btnCash.Size = New System.Drawing.Size(96, 72)
        Me.btnCash.TabIndex = 170
        Me.btnCash.Text = "Cash"
        Me.btnCash.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCash.UseVisualStyleBackColor = True
        '
        'btnCreditCard
        '
        Me.btnCreditCard.BackColor = System.Drawing.Color.White
        Me.btnCreditCard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCreditCard.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreditCard.ForeColor = System.Drawing.Color.White
        Me.btnCreditCard.Image = CType(resources.GetObject("btnCreditCard.Image"), System.Drawing.Image)
        Me.btnCreditCard.Location = New System.Drawing.Point(136, 8)
        Me.btnCreditCard.Name = "btnCreditCard"
        Me.btnCreditCard.Size = New System.Drawing.Size(360, 72)
        Me.btnCreditCard.TabIndex = 169
        Me.btnCreditCard.UseVisualStyleBackColor = False
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.SystemColors.Control
        Me.pMain.Controls.Add(Me.Panel1)
        Me.pMain.Controls.Add(Me.pnlPayment)
        Me.pMain.Controls.Add(Me.PDetail)
        Me.pMain.Location = New System.Drawing.Point(0, 0)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(1010, 750)
        Me.pMain.TabIndex = 168
        '
        'frmPay
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(15, 33)
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1009, 752)
        Me.ControlBox = False
        Me.Controls.Add(Me.pMain)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 40)
        Me.Name = "frmPay"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pKeyBoard.ResumeLayout(False)
        Me.pKeyBoard.PerformLayout()
        Me.PDetail.ResumeLayout(False)
        Me.PDetail.PerformLayout()
        Me.PnlCash.ResumeLayout(False)
        Me.pnlPayment.ResumeLayout(False)
        Me.pMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
