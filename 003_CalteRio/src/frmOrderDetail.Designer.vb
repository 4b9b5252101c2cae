Partial Class frmOrderDetail
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents multiLineLstOrder As CalteRio.MyListBox.MultiLineListBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderId As System.Windows.Forms.TextBox
    Friend WithEvents lblOrderNum As System.Windows.Forms.Label
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtLblDisc As System.Windows.Forms.TextBox
    Friend WithEvents txtLblCharge As System.Windows.Forms.TextBox
    Friend WithEvents txtCharge As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtDisc As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtSubTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderDate As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderTime As System.Windows.Forms.TextBox
    Friend WithEvents txtTips As System.Windows.Forms.TextBox
    Friend WithEvents lblTips As System.Windows.Forms.Label
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents pPayment As System.Windows.Forms.Panel
    Friend WithEvents txtCash As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtCheck As System.Windows.Forms.TextBox
    Friend WithEvents txtVIP As System.Windows.Forms.TextBox
    Friend WithEvents txtGiftCard As System.Windows.Forms.TextBox
    Friend WithEvents txtCoupon As System.Windows.Forms.TextBox
    Friend WithEvents txtChange As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPayTot As System.Windows.Forms.TextBox
    Friend WithEvents txtMaster As System.Windows.Forms.TextBox
    Friend WithEvents txtAmex As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtDiscover As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtVisa As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtCredit As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtPayTips As System.Windows.Forms.TextBox
    Friend WithEvents btnExit As VistaButtonTest.VistaButton
    Friend WithEvents btnPrint As VistaButtonTest.VistaButton
    Friend WithEvents btnRecovery As VistaButtonTest.VistaButton
    Friend WithEvents btnVoid As VistaButtonTest.VistaButton
    Friend WithEvents txtTicket As System.Windows.Forms.TextBox
    Friend WithEvents lblTel As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrderDetail))
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblTel = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.txtCustomer = New System.Windows.Forms.TextBox
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.txtOrderId = New System.Windows.Forms.TextBox
        Me.lblOrderNum = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtLblDisc = New System.Windows.Forms.TextBox
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.txtCharge = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTax = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtSubTotal = New System.Windows.Forms.TextBox
        Me.txtOrderDate = New System.Windows.Forms.TextBox
        Me.txtOrderTime = New System.Windows.Forms.TextBox
        Me.lblTips = New System.Windows.Forms.Label
        Me.txtTips = New System.Windows.Forms.TextBox
        Me.txtTicket = New System.Windows.Forms.TextBox
        Me.txtLblCharge = New System.Windows.Forms.TextBox
        Me.txtDisc = New System.Windows.Forms.TextBox
        Me.multiLineLstOrder = New CalteRio.MyListBox.MultiLineListBox
        Me.pMain = New System.Windows.Forms.Panel
        Me.btnRecovery = New VistaButtonTest.VistaButton
        Me.btnExit = New VistaButtonTest.VistaButton
        Me.btnPrint = New VistaButtonTest.VistaButton
        Me.btnVoid = New VistaButtonTest.VistaButton
        Me.pPayment = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtPayTips = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtCredit = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtVisa = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxtDiscover = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtAmex = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtChange = New System.Windows.Forms.TextBox
        Me.txtPayTot = New System.Windows.Forms.TextBox
        Me.txtCoupon = New System.Windows.Forms.TextBox
        Me.txtGiftCard = New System.Windows.Forms.TextBox
        Me.txtVIP = New System.Windows.Forms.TextBox
        Me.txtCheck = New System.Windows.Forms.TextBox
        Me.txtMaster = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCash = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pMain.SuspendLayout()
        Me.pPayment.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.lblTel)
        Me.Panel5.Controls.Add(Me.txtPhone)
        Me.Panel5.Controls.Add(Me.txtCustomer)
        Me.Panel5.Controls.Add(Me.lblCustomer)
        Me.Panel5.Controls.Add(Me.txtOrderId)
        Me.Panel5.Controls.Add(Me.lblOrderNum)
        Me.Panel5.Location = New System.Drawing.Point(8, 8)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(362, 95)
        Me.Panel5.TabIndex = 185
        '
        'lblTel
        '
        Me.lblTel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTel.ForeColor = System.Drawing.Color.Teal
        Me.lblTel.Location = New System.Drawing.Point(16, 64)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(84, 16)
        Me.lblTel.TabIndex = 150
        Me.lblTel.Text = "Tel"
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.White
        Me.txtPhone.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPhone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(106, 63)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.ReadOnly = True
        Me.txtPhone.Size = New System.Drawing.Size(204, 14)
        Me.txtPhone.TabIndex = 149
        '
        'txtCustomer
        '
        Me.txtCustomer.BackColor = System.Drawing.Color.White
        Me.txtCustomer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCustomer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomer.Location = New System.Drawing.Point(106, 39)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.ReadOnly = True
        Me.txtCustomer.Size = New System.Drawing.Size(204, 14)
        Me.txtCustomer.TabIndex = 147
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomer.ForeColor = System.Drawing.Color.Teal
        Me.lblCustomer.Location = New System.Drawing.Point(16, 38)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(84, 16)
        Me.lblCustomer.TabIndex = 146
        Me.lblCustomer.Text = "Customer"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOrderId
        '
        Me.txtOrderId.BackColor = System.Drawing.Color.White
        Me.txtOrderId.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOrderId.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrderId.Location = New System.Drawing.Point(106, 9)
        Me.txtOrderId.Name = "txtOrderId"
        Me.txtOrderId.ReadOnly = True
        Me.txtOrderId.Size = New System.Drawing.Size(72, 14)
        Me.txtOrderId.TabIndex = 143
        '
        'lblOrderNum
        '
        Me.lblOrderNum.BackColor = System.Drawing.Color.White
        Me.lblOrderNum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderNum.ForeColor = System.Drawing.Color.Teal
        Me.lblOrderNum.Location = New System.Drawing.Point(16, 9)
        Me.lblOrderNum.Name = "lblOrderNum"
        Me.lblOrderNum.Size = New System.Drawing.Size(84, 16)
        Me.lblOrderNum.TabIndex = 142
        Me.lblOrderNum.Text = "Ticket#"
        Me.lblOrderNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.White
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Firebrick
        Me.lblStatus.Location = New System.Drawing.Point(16, 127)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(104, 22)
        Me.lblStatus.TabIndex = 189
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.multiLineLstOrder)
        Me.Panel1.Location = New System.Drawing.Point(336, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(377, 632)
        Me.Panel1.TabIndex = 190
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtLblDisc)
        Me.Panel2.Controls.Add(Me.txtTotal)
        Me.Panel2.Controls.Add(Me.txtCharge)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtTax)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.txtSubTotal)
        Me.Panel2.Controls.Add(Me.txtOrderDate)
        Me.Panel2.Controls.Add(Me.txtOrderTime)
        Me.Panel2.Controls.Add(Me.lblStatus)
        Me.Panel2.Controls.Add(Me.lblTips)
        Me.Panel2.Controls.Add(Me.txtTips)
        Me.Panel2.Controls.Add(Me.txtTicket)
        Me.Panel2.Controls.Add(Me.txtLblCharge)
        Me.Panel2.Controls.Add(Me.txtDisc)
        Me.Panel2.ForeColor = System.Drawing.Color.White
        Me.Panel2.Location = New System.Drawing.Point(8, 432)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(362, 192)
        Me.Panel2.TabIndex = 190
        '
        'txtLblDisc
        '
        Me.txtLblDisc.BackColor = System.Drawing.Color.White
        Me.txtLblDisc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLblDisc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLblDisc.ForeColor = System.Drawing.Color.Red
        Me.txtLblDisc.Location = New System.Drawing.Point(16, 69)
        Me.txtLblDisc.Name = "txtLblDisc"
        Me.txtLblDisc.ReadOnly = True
        Me.txtLblDisc.Size = New System.Drawing.Size(200, 14)
        Me.txtLblDisc.TabIndex = 176
        Me.txtLblDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotal
        '
        Me.txtTotal.BackColor = System.Drawing.Color.White
        Me.txtTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.ForeColor = System.Drawing.Color.Black
        Me.txtTotal.Location = New System.Drawing.Point(222, 160)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(88, 14)
        Me.txtTotal.TabIndex = 132
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCharge
        '
        Me.txtCharge.BackColor = System.Drawing.Color.White
        Me.txtCharge.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCharge.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCharge.Location = New System.Drawing.Point(224, 93)
        Me.txtCharge.Name = "txtCharge"
        Me.txtCharge.ReadOnly = True
        Me.txtCharge.Size = New System.Drawing.Size(88, 14)
        Me.txtCharge.TabIndex = 136
        Me.txtCharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Teal
        Me.Label12.Location = New System.Drawing.Point(176, 160)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 16)
        Me.Label12.TabIndex = 131
        Me.Label12.Text = "Total"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Teal
        Me.Label1.Location = New System.Drawing.Point(152, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "SubTotal"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTax
        '
        Me.txtTax.BackColor = System.Drawing.Color.White
        Me.txtTax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTax.ForeColor = System.Drawing.Color.Black
        Me.txtTax.Location = New System.Drawing.Point(222, 39)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.ReadOnly = True
        Me.txtTax.Size = New System.Drawing.Size(88, 14)
        Me.txtTax.TabIndex = 130
        Me.txtTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Teal
        Me.Label11.Location = New System.Drawing.Point(184, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 16)
        Me.Label11.TabIndex = 129
        Me.Label11.Text = "Tax"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSubTotal
        '
        Me.txtSubTotal.BackColor = System.Drawing.Color.White
        Me.txtSubTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSubTotal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubTotal.ForeColor = System.Drawing.Color.Black
        Me.txtSubTotal.Location = New System.Drawing.Point(222, 8)
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.ReadOnly = True
        Me.txtSubTotal.Size = New System.Drawing.Size(88, 14)
        Me.txtSubTotal.TabIndex = 0
        Me.txtSubTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOrderDate
        '
        Me.txtOrderDate.BackColor = System.Drawing.Color.White
        Me.txtOrderDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOrderDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrderDate.Location = New System.Drawing.Point(16, 8)
        Me.txtOrderDate.Name = "txtOrderDate"
        Me.txtOrderDate.ReadOnly = True
        Me.txtOrderDate.Size = New System.Drawing.Size(104, 14)
        Me.txtOrderDate.TabIndex = 164
        Me.txtOrderDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOrderTime
        '
        Me.txtOrderTime.BackColor = System.Drawing.Color.White
        Me.txtOrderTime.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOrderTime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrderTime.Location = New System.Drawing.Point(16, 39)
        Me.txtOrderTime.Name = "txtOrderTime"
        Me.txtOrderTime.ReadOnly = True
        Me.txtOrderTime.Size = New System.Drawing.Size(104, 14)
        Me.txtOrderTime.TabIndex = 167
        Me.txtOrderTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtOrderTime.Visible = False
        '
        'lblTips
        '
        Me.lblTips.BackColor = System.Drawing.Color.White
        Me.lblTips.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblTips.ForeColor = System.Drawing.Color.Teal
        Me.lblTips.Location = New System.Drawing.Point(176, 128)
        Me.lblTips.Name = "lblTips"
        Me.lblTips.Size = New System.Drawing.Size(40, 16)
        Me.lblTips.TabIndex = 191
        Me.lblTips.Text = "Tips"
        Me.lblTips.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTips
        '
        Me.txtTips.BackColor = System.Drawing.Color.White
        Me.txtTips.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTips.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTips.ForeColor = System.Drawing.Color.Black
        Me.txtTips.Location = New System.Drawing.Point(222, 131)
        Me.txtTips.Name = "txtTips"
        Me.txtTips.ReadOnly = True
        Me.txtTips.Size = New System.Drawing.Size(88, 14)
        Me.txtTips.TabIndex = 192
        Me.txtTips.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTicket
        '
        Me.txtTicket.BackColor = System.Drawing.Color.White
        Me.txtTicket.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTicket.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTicket.ForeColor = System.Drawing.Color.Red
        Me.txtTicket.Location = New System.Drawing.Point(16, 160)
        Me.txtTicket.Name = "txtTicket"
        Me.txtTicket.ReadOnly = True
        Me.txtTicket.Size = New System.Drawing.Size(144, 14)
        Me.txtTicket.TabIndex = 235
        '
        'txtLblCharge
        '
        Me.txtLblCharge.BackColor = System.Drawing.Color.White
        Me.txtLblCharge.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLblCharge.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLblCharge.ForeColor = System.Drawing.Color.Black
        Me.txtLblCharge.Location = New System.Drawing.Point(16, 93)
        Me.txtLblCharge.Name = "txtLblCharge"
        Me.txtLblCharge.ReadOnly = True
        Me.txtLblCharge.Size = New System.Drawing.Size(200, 14)
        Me.txtLblCharge.TabIndex = 175
        Me.txtLblCharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDisc
        '
        Me.txtDisc.BackColor = System.Drawing.Color.White
        Me.txtDisc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDisc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc.ForeColor = System.Drawing.Color.Red
        Me.txtDisc.Location = New System.Drawing.Point(224, 69)
        Me.txtDisc.Name = "txtDisc"
        Me.txtDisc.ReadOnly = True
        Me.txtDisc.Size = New System.Drawing.Size(88, 14)
        Me.txtDisc.TabIndex = 128
        Me.txtDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'multiLineLstOrder
        '
        Me.multiLineLstOrder.BackColor = System.Drawing.SystemColors.Window
        Me.multiLineLstOrder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.multiLineLstOrder.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.multiLineLstOrder.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.multiLineLstOrder.Location = New System.Drawing.Point(8, 109)
        Me.multiLineLstOrder.Name = "multiLineLstOrder"
        Me.multiLineLstOrder.Size = New System.Drawing.Size(362, 323)
        Me.multiLineLstOrder.TabIndex = 184
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.Color.Silver
        Me.pMain.Controls.Add(Me.btnRecovery)
        Me.pMain.Controls.Add(Me.btnExit)
        Me.pMain.Controls.Add(Me.btnPrint)
        Me.pMain.Controls.Add(Me.btnVoid)
        Me.pMain.Controls.Add(Me.pPayment)
        Me.pMain.Controls.Add(Me.Panel1)
        Me.pMain.Location = New System.Drawing.Point(-8, 0)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(1080, 744)
        Me.pMain.TabIndex = 193
        '
        'btnRecovery
        '
        Me.btnRecovery.BackColor = System.Drawing.Color.Transparent
        Me.btnRecovery.BaseColor = System.Drawing.Color.Transparent
        Me.btnRecovery.ButtonColor = System.Drawing.Color.Transparent
        Me.btnRecovery.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
        Me.btnRecovery.ButtonText = "RE-OPEN"
        Me.btnRecovery.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecovery.ForeColor = System.Drawing.Color.Black
        Me.btnRecovery.Image = CType(resources.GetObject("btnRecovery.Image"), System.Drawing.Image)
        Me.btnRecovery.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRecovery.ImageSize = New System.Drawing.Size(90, 72)
        Me.btnRecovery.Location = New System.Drawing.Point(736, 363)
        Me.btnRecovery.Name = "btnRecovery"
        Me.btnRecovery.Size = New System.Drawing.Size(104, 104)
        Me.btnRecovery.TabIndex = 233
        Me.btnRecovery.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRecovery.Visible = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.Control
        Me.btnExit.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnExit.ButtonColor = System.Drawing.Color.Transparent
        Me.btnExit.ButtonText = "Exit"
        Me.btnExit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExit.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnExit.Location = New System.Drawing.Point(750, 506)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 80)
        Me.btnExit.TabIndex = 232
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrint.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnPrint.ButtonColor = System.Drawing.Color.Transparent
        Me.btnPrint.ButtonText = "Print"
        Me.btnPrint.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPrint.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnPrint.Location = New System.Drawing.Point(750, 258)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(80, 80)
        Me.btnPrint.TabIndex = 229
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnVoid
        '
        Me.btnVoid.BackColor = System.Drawing.Color.Transparent
        Me.btnVoid.BaseColor = System.Drawing.Color.Transparent
        Me.btnVoid.ButtonColor = System.Drawing.Color.Transparent
        Me.btnVoid.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
        Me.btnVoid.ButtonText = "VOID"
        Me.btnVoid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVoid.ForeColor = System.Drawing.Color.Black
        Me.btnVoid.Image = CType(resources.GetObject("btnVoid.Image"), System.Drawing.Image)
        Me.btnVoid.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnVoid.ImageSize = New System.Drawing.Size(90, 72)
        Me.btnVoid.Location = New System.Drawing.Point(736, 129)
        Me.btnVoid.Name = "btnVoid"
        Me.btnVoid.Size = New System.Drawing.Size(104, 104)
        Me.btnVoid.TabIndex = 227
        Me.btnVoid.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnVoid.Visible = False
        '
        'pPayment
        '
        Me.pPayment.BackColor = System.Drawing.Color.White
        Me.pPayment.Controls.Add(Me.Label21)
        Me.pPayment.Controls.Add(Me.txtPayTips)
        Me.pPayment.Controls.Add(Me.Label20)
        Me.pPayment.Controls.Add(Me.Label19)
        Me.pPayment.Controls.Add(Me.txtCredit)
        Me.pPayment.Controls.Add(Me.Label18)
        Me.pPayment.Controls.Add(Me.Label17)
        Me.pPayment.Controls.Add(Me.txtVisa)
        Me.pPayment.Controls.Add(Me.Label16)
        Me.pPayment.Controls.Add(Me.TxtDiscover)
        Me.pPayment.Controls.Add(Me.Label15)
        Me.pPayment.Controls.Add(Me.txtAmex)
        Me.pPayment.Controls.Add(Me.Label14)
        Me.pPayment.Controls.Add(Me.Label6)
        Me.pPayment.Controls.Add(Me.Label2)
        Me.pPayment.Controls.Add(Me.txtChange)
        Me.pPayment.Controls.Add(Me.txtPayTot)
        Me.pPayment.Controls.Add(Me.txtCoupon)
        Me.pPayment.Controls.Add(Me.txtGiftCard)
        Me.pPayment.Controls.Add(Me.txtVIP)
        Me.pPayment.Controls.Add(Me.txtCheck)
        Me.pPayment.Controls.Add(Me.txtMaster)
        Me.pPayment.Controls.Add(Me.Label13)
        Me.pPayment.Controls.Add(Me.Label10)
        Me.pPayment.Controls.Add(Me.Label9)
        Me.pPayment.Controls.Add(Me.Label8)
        Me.pPayment.Controls.Add(Me.Label7)
        Me.pPayment.Controls.Add(Me.Label5)
        Me.pPayment.Controls.Add(Me.Label4)
        Me.pPayment.Controls.Add(Me.txtCash)
        Me.pPayment.Controls.Add(Me.Label3)
        Me.pPayment.ForeColor = System.Drawing.Color.White
        Me.pPayment.Location = New System.Drawing.Point(136, 248)
        Me.pPayment.Name = "pPayment"
        Me.pPayment.Size = New System.Drawing.Size(192, 440)
        Me.pPayment.TabIndex = 192
        Me.pPayment.Visible = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.Teal
        Me.Label21.Location = New System.Drawing.Point(48, 344)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 16)
        Me.Label21.TabIndex = 220
        Me.Label21.Text = "Tips"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayTips
        '
        Me.txtPayTips.BackColor = System.Drawing.Color.White
        Me.txtPayTips.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayTips.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.txtPayTips.ForeColor = System.Drawing.Color.Black
        Me.txtPayTips.Location = New System.Drawing.Point(96, 344)
        Me.txtPayTips.Name = "txtPayTips"
        Me.txtPayTips.ReadOnly = True
        Me.txtPayTips.Size = New System.Drawing.Size(64, 18)
        Me.txtPayTips.TabIndex = 221
        Me.txtPayTips.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Firebrick
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 336)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(176, 2)
        Me.Label20.TabIndex = 219
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Firebrick
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 232)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(176, 2)
        Me.Label19.TabIndex = 218
        '
        'txtCredit
        '
        Me.txtCredit.BackColor = System.Drawing.Color.White
        Me.txtCredit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCredit.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCredit.ForeColor = System.Drawing.Color.Firebrick
        Me.txtCredit.Location = New System.Drawing.Point(96, 208)
        Me.txtCredit.Name = "txtCredit"
        Me.txtCredit.ReadOnly = True
        Me.txtCredit.Size = New System.Drawing.Size(64, 18)
        Me.txtCredit.TabIndex = 217
        Me.txtCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Firebrick
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(88, 198)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 2)
        Me.Label18.TabIndex = 216
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Firebrick
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(8, 88)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(176, 2)
        Me.Label17.TabIndex = 215
        '
        'txtVisa
        '
        Me.txtVisa.BackColor = System.Drawing.Color.White
        Me.txtVisa.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVisa.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVisa.Location = New System.Drawing.Point(96, 104)
        Me.txtVisa.Name = "txtVisa"
        Me.txtVisa.ReadOnly = True
        Me.txtVisa.Size = New System.Drawing.Size(64, 18)
        Me.txtVisa.TabIndex = 214
        Me.txtVisa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Teal
        Me.Label16.Location = New System.Drawing.Point(16, 104)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 213
        Me.Label16.Text = "Visa"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDiscover
        '
        Me.TxtDiscover.BackColor = System.Drawing.Color.White
        Me.TxtDiscover.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDiscover.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiscover.Location = New System.Drawing.Point(96, 176)
        Me.TxtDiscover.Name = "TxtDiscover"
        Me.TxtDiscover.ReadOnly = True
        Me.TxtDiscover.Size = New System.Drawing.Size(64, 18)
        Me.TxtDiscover.TabIndex = 212
        Me.TxtDiscover.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Teal
        Me.Label15.Location = New System.Drawing.Point(16, 176)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 16)
        Me.Label15.TabIndex = 211
        Me.Label15.Text = "Discover"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAmex
        '
        Me.txtAmex.BackColor = System.Drawing.Color.White
        Me.txtAmex.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAmex.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmex.Location = New System.Drawing.Point(96, 152)
        Me.txtAmex.Name = "txtAmex"
        Me.txtAmex.ReadOnly = True
        Me.txtAmex.Size = New System.Drawing.Size(64, 18)
        Me.txtAmex.TabIndex = 210
        Me.txtAmex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Teal
        Me.Label14.Location = New System.Drawing.Point(16, 152)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 209
        Me.Label14.Text = "Amex"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Firebrick
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(176, 4)
        Me.Label6.TabIndex = 208
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Firebrick
        Me.Label2.Location = New System.Drawing.Point(32, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 207
        Me.Label2.Text = "Payment Detail"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtChange
        '
        Me.txtChange.BackColor = System.Drawing.Color.White
        Me.txtChange.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtChange.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChange.Location = New System.Drawing.Point(96, 400)
        Me.txtChange.Name = "txtChange"
        Me.txtChange.ReadOnly = True
        Me.txtChange.Size = New System.Drawing.Size(64, 18)
        Me.txtChange.TabIndex = 206
        Me.txtChange.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayTot
        '
        Me.txtPayTot.BackColor = System.Drawing.Color.White
        Me.txtPayTot.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayTot.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayTot.ForeColor = System.Drawing.Color.Firebrick
        Me.txtPayTot.Location = New System.Drawing.Point(96, 368)
        Me.txtPayTot.Name = "txtPayTot"
        Me.txtPayTot.ReadOnly = True
        Me.txtPayTot.Size = New System.Drawing.Size(64, 18)
        Me.txtPayTot.TabIndex = 205
        Me.txtPayTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCoupon
        '
        Me.txtCoupon.BackColor = System.Drawing.Color.White
        Me.txtCoupon.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCoupon.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoupon.Location = New System.Drawing.Point(96, 312)
        Me.txtCoupon.Name = "txtCoupon"
        Me.txtCoupon.ReadOnly = True
        Me.txtCoupon.Size = New System.Drawing.Size(64, 18)
        Me.txtCoupon.TabIndex = 204
        Me.txtCoupon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGiftCard
        '
        Me.txtGiftCard.BackColor = System.Drawing.Color.White
        Me.txtGiftCard.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGiftCard.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGiftCard.Location = New System.Drawing.Point(96, 288)
        Me.txtGiftCard.Name = "txtGiftCard"
        Me.txtGiftCard.ReadOnly = True
        Me.txtGiftCard.Size = New System.Drawing.Size(64, 18)
        Me.txtGiftCard.TabIndex = 203
        Me.txtGiftCard.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVIP
        '
        Me.txtVIP.BackColor = System.Drawing.Color.White
        Me.txtVIP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVIP.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVIP.Location = New System.Drawing.Point(96, 264)
        Me.txtVIP.Name = "txtVIP"
        Me.txtVIP.ReadOnly = True
        Me.txtVIP.Size = New System.Drawing.Size(64, 18)
        Me.txtVIP.TabIndex = 202
        Me.txtVIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtVIP.Visible = False
        '
        'txtCheck
        '
        Me.txtCheck.BackColor = System.Drawing.Color.White
        Me.txtCheck.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCheck.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheck.Location = New System.Drawing.Point(96, 240)
        Me.txtCheck.Name = "txtCheck"
        Me.txtCheck.ReadOnly = True
        Me.txtCheck.Size = New System.Drawing.Size(64, 18)
        Me.txtCheck.TabIndex = 201
        Me.txtCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaster
        '
        Me.txtMaster.BackColor = System.Drawing.Color.White
        Me.txtMaster.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMaster.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaster.Location = New System.Drawing.Point(96, 128)
        Me.txtMaster.Name = "txtMaster"
        Me.txtMaster.ReadOnly = True
        Me.txtMaster.Size = New System.Drawing.Size(64, 18)
        Me.txtMaster.TabIndex = 200
        Me.txtMaster.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Firebrick
        Me.Label13.Location = New System.Drawing.Point(24, 368)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 16)
        Me.Label13.TabIndex = 199
        Me.Label13.Text = "Total"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Teal
        Me.Label10.Location = New System.Drawing.Point(24, 400)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 198
        Me.Label10.Text = "Change"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Teal
        Me.Label9.Location = New System.Drawing.Point(24, 312)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 16)
        Me.Label9.TabIndex = 197
        Me.Label9.Text = "Coupon"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Teal
        Me.Label8.Location = New System.Drawing.Point(24, 288)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 196
        Me.Label8.Text = "Gift Card"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Teal
        Me.Label7.Location = New System.Drawing.Point(24, 264)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 195
        Me.Label7.Text = "VIP"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Teal
        Me.Label5.Location = New System.Drawing.Point(24, 240)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 194
        Me.Label5.Text = "Check"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Teal
        Me.Label4.Location = New System.Drawing.Point(16, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 193
        Me.Label4.Text = "Master"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCash
        '
        Me.txtCash.BackColor = System.Drawing.Color.White
        Me.txtCash.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCash.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCash.Location = New System.Drawing.Point(96, 64)
        Me.txtCash.Name = "txtCash"
        Me.txtCash.ReadOnly = True
        Me.txtCash.Size = New System.Drawing.Size(64, 18)
        Me.txtCash.TabIndex = 136
        Me.txtCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Teal
        Me.Label3.Location = New System.Drawing.Point(16, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 124
        Me.Label3.Text = "Cash"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmOrderDetail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1014, 732)
        Me.ControlBox = False
        Me.Controls.Add(Me.pMain)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(20, 40)
        Me.MinimizeBox = False
        Me.Name = "frmOrderDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pMain.ResumeLayout(False)
        Me.pPayment.ResumeLayout(False)
        Me.pPayment.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
