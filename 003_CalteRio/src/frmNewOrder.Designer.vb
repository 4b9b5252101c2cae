Partial Class frmNewOrder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewOrder))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnMenuPreview = New VistaButtonTest.VistaButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtLblDisc = New System.Windows.Forms.TextBox
        Me.txtDisc = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTax = New System.Windows.Forms.TextBox
        Me.txtCharge = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtSubTotal = New System.Windows.Forms.TextBox
        Me.txtLblCharge = New System.Windows.Forms.TextBox
        Me.txtOrderDate = New System.Windows.Forms.TextBox
        Me.txtOrderTime = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.lblNotes = New System.Windows.Forms.Label
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.txtTotVisit = New System.Windows.Forms.TextBox
        Me.txtTotSpent = New System.Windows.Forms.TextBox
        Me.lblTel = New System.Windows.Forms.Label
        Me.lblTotVisit = New System.Windows.Forms.Label
        Me.lblTotSpent = New System.Windows.Forms.Label
        Me.txtID = New System.Windows.Forms.TextBox
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.txtRewardPoint = New System.Windows.Forms.TextBox
        Me.txtDOB = New System.Windows.Forms.TextBox
        Me.lblID = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblLastVisit = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblRewardPoint = New System.Windows.Forms.Label
        Me.lblDOB = New System.Windows.Forms.Label
        Me.txtLastVisit = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtOrderId = New System.Windows.Forms.TextBox
        Me.lblTicket = New System.Windows.Forms.Label
        Me.btnDisc = New VistaButtonTest.VistaButton
        Me.btnPay = New VistaButtonTest.VistaButton
        Me.btnEdit = New VistaButtonTest.VistaButton
        Me.btnCategoryNext = New VistaButtonTest.VistaButton
        Me.btnMenuNext = New VistaButtonTest.VistaButton
        Me.btnExit = New VistaButtonTest.VistaButton
        Me.btnCategoryPreview = New VistaButtonTest.VistaButton
        Me.btnPrice = New VistaButtonTest.VistaButton
        Me.grpMenu = New System.Windows.Forms.GroupBox
        Me.btnMenu2 = New System.Windows.Forms.Button
        Me.btnMenu1 = New System.Windows.Forms.Button
        Me.btnMenu6 = New System.Windows.Forms.Button
        Me.btnMenu5 = New System.Windows.Forms.Button
        Me.btnMenu4 = New System.Windows.Forms.Button
        Me.btnMenu3 = New System.Windows.Forms.Button
        Me.btnMenu12 = New System.Windows.Forms.Button
        Me.btnMenu11 = New System.Windows.Forms.Button
        Me.btnMenu10 = New System.Windows.Forms.Button
        Me.btnMenu9 = New System.Windows.Forms.Button
        Me.btnMenu8 = New System.Windows.Forms.Button
        Me.btnMenu7 = New System.Windows.Forms.Button
        Me.GrpCategory = New System.Windows.Forms.GroupBox
        Me.btnCategory6 = New System.Windows.Forms.Button
        Me.btnCategory5 = New System.Windows.Forms.Button
        Me.btnCategory4 = New System.Windows.Forms.Button
        Me.btnCategory2 = New System.Windows.Forms.Button
        Me.btnCategory1 = New System.Windows.Forms.Button
        Me.btnCategory3 = New System.Windows.Forms.Button
        Me.btnNewItem = New VistaButtonTest.VistaButton
        Me.btnService = New VistaButtonTest.VistaButton
        Me.btnProduct = New VistaButtonTest.VistaButton
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.btnFind = New VistaButtonTest.VistaButton
        Me.lblBarcode = New System.Windows.Forms.Label
        Me.btnAdd = New VistaButtonTest.VistaButton
        Me.btnSave = New VistaButtonTest.VistaButton
        Me.btnInfo = New VistaButtonTest.VistaButton
        Me.btnDelete = New VistaButtonTest.VistaButton
        Me.pMain = New System.Windows.Forms.Panel
        Me.btnEmpPreview = New VistaButtonTest.VistaButton
        Me.btnEmpNext = New VistaButtonTest.VistaButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.grpEmployee = New System.Windows.Forms.GroupBox
        Me.btnEmp6 = New System.Windows.Forms.Button
        Me.btnEmp5 = New System.Windows.Forms.Button
        Me.btnEmp4 = New System.Windows.Forms.Button
        Me.btnEmp3 = New System.Windows.Forms.Button
        Me.btnEmp2 = New System.Windows.Forms.Button
        Me.btnEmp1 = New System.Windows.Forms.Button
        Me.multiLineLstOrder = New CalteRio.MyListBox.MultiLineListBox
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.grpMenu.SuspendLayout()
        Me.GrpCategory.SuspendLayout()
        Me.pMain.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.grpEmployee.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnMenuPreview
        '
        Me.btnMenuPreview.BackColor = System.Drawing.SystemColors.Control
        Me.btnMenuPreview.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnMenuPreview.ButtonColor = System.Drawing.Color.White
        Me.btnMenuPreview.ButtonText = ""
        Me.btnMenuPreview.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenuPreview.ForeColor = System.Drawing.Color.Black
        Me.btnMenuPreview.Image = CType(resources.GetObject("btnMenuPreview.Image"), System.Drawing.Image)
        Me.btnMenuPreview.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnMenuPreview.ImageSize = New System.Drawing.Size(50, 50)
        Me.btnMenuPreview.Location = New System.Drawing.Point(934, 427)
        Me.btnMenuPreview.Name = "btnMenuPreview"
        Me.btnMenuPreview.Size = New System.Drawing.Size(80, 80)
        Me.btnMenuPreview.TabIndex = 209
        Me.btnMenuPreview.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtTotal)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.txtLblDisc)
        Me.Panel1.Controls.Add(Me.txtDisc)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtTax)
        Me.Panel1.Controls.Add(Me.txtCharge)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtSubTotal)
        Me.Panel1.Controls.Add(Me.txtLblCharge)
        Me.Panel1.Controls.Add(Me.txtOrderDate)
        Me.Panel1.Controls.Add(Me.txtOrderTime)
        Me.Panel1.ForeColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(12, 547)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(328, 154)
        Me.Panel1.TabIndex = 161
        '
        'txtTotal
        '
        Me.txtTotal.BackColor = System.Drawing.SystemColors.Info
        Me.txtTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTotal.Location = New System.Drawing.Point(224, 120)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(88, 18)
        Me.txtTotal.TabIndex = 132
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Info
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Teal
        Me.Label12.Location = New System.Drawing.Point(162, 123)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 16)
        Me.Label12.TabIndex = 131
        Me.Label12.Text = "TOTAL"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLblDisc
        '
        Me.txtLblDisc.BackColor = System.Drawing.SystemColors.Info
        Me.txtLblDisc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLblDisc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLblDisc.ForeColor = System.Drawing.Color.Red
        Me.txtLblDisc.Location = New System.Drawing.Point(16, 66)
        Me.txtLblDisc.Name = "txtLblDisc"
        Me.txtLblDisc.ReadOnly = True
        Me.txtLblDisc.Size = New System.Drawing.Size(202, 14)
        Me.txtLblDisc.TabIndex = 176
        Me.txtLblDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDisc
        '
        Me.txtDisc.BackColor = System.Drawing.SystemColors.Info
        Me.txtDisc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDisc.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc.ForeColor = System.Drawing.Color.Red
        Me.txtDisc.Location = New System.Drawing.Point(224, 64)
        Me.txtDisc.Name = "txtDisc"
        Me.txtDisc.ReadOnly = True
        Me.txtDisc.Size = New System.Drawing.Size(88, 18)
        Me.txtDisc.TabIndex = 128
        Me.txtDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Teal
        Me.Label1.Location = New System.Drawing.Point(130, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "SUBTOTAL"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTax
        '
        Me.txtTax.BackColor = System.Drawing.SystemColors.Info
        Me.txtTax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTax.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTax.ForeColor = System.Drawing.Color.Black
        Me.txtTax.Location = New System.Drawing.Point(224, 36)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.ReadOnly = True
        Me.txtTax.Size = New System.Drawing.Size(88, 18)
        Me.txtTax.TabIndex = 130
        Me.txtTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCharge
        '
        Me.txtCharge.BackColor = System.Drawing.SystemColors.Info
        Me.txtCharge.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCharge.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCharge.Location = New System.Drawing.Point(224, 91)
        Me.txtCharge.Name = "txtCharge"
        Me.txtCharge.ReadOnly = True
        Me.txtCharge.Size = New System.Drawing.Size(88, 18)
        Me.txtCharge.TabIndex = 136
        Me.txtCharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Info
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Teal
        Me.Label11.Location = New System.Drawing.Point(188, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 16)
        Me.Label11.TabIndex = 129
        Me.Label11.Text = "TAX"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSubTotal
        '
        Me.txtSubTotal.BackColor = System.Drawing.SystemColors.Info
        Me.txtSubTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSubTotal.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubTotal.ForeColor = System.Drawing.Color.Black
        Me.txtSubTotal.Location = New System.Drawing.Point(226, 9)
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.ReadOnly = True
        Me.txtSubTotal.Size = New System.Drawing.Size(88, 18)
        Me.txtSubTotal.TabIndex = 0
        Me.txtSubTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLblCharge
        '
        Me.txtLblCharge.BackColor = System.Drawing.SystemColors.Info
        Me.txtLblCharge.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLblCharge.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLblCharge.ForeColor = System.Drawing.Color.Black
        Me.txtLblCharge.Location = New System.Drawing.Point(16, 94)
        Me.txtLblCharge.Name = "txtLblCharge"
        Me.txtLblCharge.ReadOnly = True
        Me.txtLblCharge.Size = New System.Drawing.Size(202, 14)
        Me.txtLblCharge.TabIndex = 175
        Me.txtLblCharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOrderDate
        '
        Me.txtOrderDate.BackColor = System.Drawing.SystemColors.Info
        Me.txtOrderDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOrderDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrderDate.Location = New System.Drawing.Point(16, 11)
        Me.txtOrderDate.Name = "txtOrderDate"
        Me.txtOrderDate.ReadOnly = True
        Me.txtOrderDate.Size = New System.Drawing.Size(80, 14)
        Me.txtOrderDate.TabIndex = 164
        Me.txtOrderDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOrderTime
        '
        Me.txtOrderTime.BackColor = System.Drawing.SystemColors.Info
        Me.txtOrderTime.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOrderTime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrderTime.Location = New System.Drawing.Point(16, 37)
        Me.txtOrderTime.Name = "txtOrderTime"
        Me.txtOrderTime.ReadOnly = True
        Me.txtOrderTime.Size = New System.Drawing.Size(80, 14)
        Me.txtOrderTime.TabIndex = 167
        Me.txtOrderTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Info
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.txtNotes)
        Me.Panel3.Controls.Add(Me.lblNotes)
        Me.Panel3.Controls.Add(Me.txtTel)
        Me.Panel3.Controls.Add(Me.txtTotVisit)
        Me.Panel3.Controls.Add(Me.txtTotSpent)
        Me.Panel3.Controls.Add(Me.lblTel)
        Me.Panel3.Controls.Add(Me.lblTotVisit)
        Me.Panel3.Controls.Add(Me.lblTotSpent)
        Me.Panel3.Controls.Add(Me.txtID)
        Me.Panel3.Controls.Add(Me.txtStatus)
        Me.Panel3.Controls.Add(Me.txtRewardPoint)
        Me.Panel3.Controls.Add(Me.txtDOB)
        Me.Panel3.Controls.Add(Me.lblID)
        Me.Panel3.Controls.Add(Me.lblStatus)
        Me.Panel3.Controls.Add(Me.lblLastVisit)
        Me.Panel3.Controls.Add(Me.txtName)
        Me.Panel3.Controls.Add(Me.lblRewardPoint)
        Me.Panel3.Controls.Add(Me.lblDOB)
        Me.Panel3.Controls.Add(Me.txtLastVisit)
        Me.Panel3.Controls.Add(Me.lblName)
        Me.Panel3.Controls.Add(Me.txtOrderId)
        Me.Panel3.Controls.Add(Me.lblTicket)
        Me.Panel3.Location = New System.Drawing.Point(12, 43)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(328, 181)
        Me.Panel3.TabIndex = 149
        '
        'txtNotes
        '
        Me.txtNotes.BackColor = System.Drawing.Color.White
        Me.txtNotes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(76, 122)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(237, 43)
        Me.txtNotes.TabIndex = 169
        '
        'lblNotes
        '
        Me.lblNotes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotes.ForeColor = System.Drawing.Color.Teal
        Me.lblNotes.Location = New System.Drawing.Point(16, 122)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(56, 16)
        Me.lblNotes.TabIndex = 168
        Me.lblNotes.Text = "Notes"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTel
        '
        Me.txtTel.BackColor = System.Drawing.Color.White
        Me.txtTel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Location = New System.Drawing.Point(227, 91)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.ReadOnly = True
        Me.txtTel.Size = New System.Drawing.Size(86, 20)
        Me.txtTel.TabIndex = 167
        '
        'txtTotVisit
        '
        Me.txtTotVisit.BackColor = System.Drawing.Color.White
        Me.txtTotVisit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotVisit.Location = New System.Drawing.Point(76, 65)
        Me.txtTotVisit.Name = "txtTotVisit"
        Me.txtTotVisit.ReadOnly = True
        Me.txtTotVisit.Size = New System.Drawing.Size(85, 20)
        Me.txtTotVisit.TabIndex = 166
        '
        'txtTotSpent
        '
        Me.txtTotSpent.BackColor = System.Drawing.Color.White
        Me.txtTotSpent.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotSpent.Location = New System.Drawing.Point(76, 91)
        Me.txtTotSpent.Name = "txtTotSpent"
        Me.txtTotSpent.ReadOnly = True
        Me.txtTotSpent.Size = New System.Drawing.Size(85, 20)
        Me.txtTotSpent.TabIndex = 165
        '
        'lblTel
        '
        Me.lblTel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTel.ForeColor = System.Drawing.Color.Teal
        Me.lblTel.Location = New System.Drawing.Point(169, 93)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(51, 16)
        Me.lblTel.TabIndex = 164
        Me.lblTel.Text = "Tel"
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotVisit
        '
        Me.lblTotVisit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotVisit.ForeColor = System.Drawing.Color.Teal
        Me.lblTotVisit.Location = New System.Drawing.Point(4, 65)
        Me.lblTotVisit.Name = "lblTotVisit"
        Me.lblTotVisit.Size = New System.Drawing.Size(66, 16)
        Me.lblTotVisit.TabIndex = 163
        Me.lblTotVisit.Text = "Total Visit"
        Me.lblTotVisit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotSpent
        '
        Me.lblTotSpent.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotSpent.ForeColor = System.Drawing.Color.Teal
        Me.lblTotSpent.Location = New System.Drawing.Point(1, 93)
        Me.lblTotSpent.Name = "lblTotSpent"
        Me.lblTotSpent.Size = New System.Drawing.Size(69, 16)
        Me.lblTotSpent.TabIndex = 162
        Me.lblTotSpent.Text = "Total Spent"
        Me.lblTotSpent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.Color.White
        Me.txtID.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID.Location = New System.Drawing.Point(224, 180)
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(86, 20)
        Me.txtID.TabIndex = 161
        Me.txtID.Visible = False
        '
        'txtStatus
        '
        Me.txtStatus.BackColor = System.Drawing.Color.White
        Me.txtStatus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.Location = New System.Drawing.Point(73, 180)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(85, 20)
        Me.txtStatus.TabIndex = 160
        Me.txtStatus.Visible = False
        '
        'txtRewardPoint
        '
        Me.txtRewardPoint.BackColor = System.Drawing.Color.White
        Me.txtRewardPoint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRewardPoint.Location = New System.Drawing.Point(227, 65)
        Me.txtRewardPoint.Name = "txtRewardPoint"
        Me.txtRewardPoint.ReadOnly = True
        Me.txtRewardPoint.Size = New System.Drawing.Size(86, 20)
        Me.txtRewardPoint.TabIndex = 159
        '
        'txtDOB
        '
        Me.txtDOB.BackColor = System.Drawing.Color.White
        Me.txtDOB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDOB.Location = New System.Drawing.Point(227, 40)
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.Size = New System.Drawing.Size(86, 20)
        Me.txtDOB.TabIndex = 158
        '
        'lblID
        '
        Me.lblID.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblID.ForeColor = System.Drawing.Color.Teal
        Me.lblID.Location = New System.Drawing.Point(167, 182)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(51, 16)
        Me.lblID.TabIndex = 157
        Me.lblID.Text = "ID#"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblID.Visible = False
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Teal
        Me.lblStatus.Location = New System.Drawing.Point(11, 182)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(56, 16)
        Me.lblStatus.TabIndex = 156
        Me.lblStatus.Text = "Status"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblStatus.Visible = False
        '
        'lblLastVisit
        '
        Me.lblLastVisit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastVisit.ForeColor = System.Drawing.Color.Teal
        Me.lblLastVisit.Location = New System.Drawing.Point(4, 44)
        Me.lblLastVisit.Name = "lblLastVisit"
        Me.lblLastVisit.Size = New System.Drawing.Size(66, 16)
        Me.lblLastVisit.TabIndex = 153
        Me.lblLastVisit.Text = "Last Visit"
        Me.lblLastVisit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(76, 11)
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(85, 20)
        Me.txtName.TabIndex = 152
        '
        'lblRewardPoint
        '
        Me.lblRewardPoint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRewardPoint.ForeColor = System.Drawing.Color.Teal
        Me.lblRewardPoint.Location = New System.Drawing.Point(166, 65)
        Me.lblRewardPoint.Name = "lblRewardPoint"
        Me.lblRewardPoint.Size = New System.Drawing.Size(54, 16)
        Me.lblRewardPoint.TabIndex = 155
        Me.lblRewardPoint.Text = "Reward"
        Me.lblRewardPoint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDOB
        '
        Me.lblDOB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDOB.ForeColor = System.Drawing.Color.Teal
        Me.lblDOB.Location = New System.Drawing.Point(166, 44)
        Me.lblDOB.Name = "lblDOB"
        Me.lblDOB.Size = New System.Drawing.Size(55, 16)
        Me.lblDOB.TabIndex = 154
        Me.lblDOB.Text = "D.O.B"
        Me.lblDOB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLastVisit
        '
        Me.txtLastVisit.BackColor = System.Drawing.Color.White
        Me.txtLastVisit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastVisit.Location = New System.Drawing.Point(76, 40)
        Me.txtLastVisit.Name = "txtLastVisit"
        Me.txtLastVisit.ReadOnly = True
        Me.txtLastVisit.Size = New System.Drawing.Size(85, 20)
        Me.txtLastVisit.TabIndex = 147
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.Teal
        Me.lblName.Location = New System.Drawing.Point(13, 13)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(56, 16)
        Me.lblName.TabIndex = 146
        Me.lblName.Text = "Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOrderId
        '
        Me.txtOrderId.BackColor = System.Drawing.Color.White
        Me.txtOrderId.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrderId.Location = New System.Drawing.Point(227, 11)
        Me.txtOrderId.Name = "txtOrderId"
        Me.txtOrderId.ReadOnly = True
        Me.txtOrderId.Size = New System.Drawing.Size(86, 20)
        Me.txtOrderId.TabIndex = 143
        '
        'lblTicket
        '
        Me.lblTicket.BackColor = System.Drawing.SystemColors.Info
        Me.lblTicket.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTicket.ForeColor = System.Drawing.Color.Teal
        Me.lblTicket.Location = New System.Drawing.Point(166, 13)
        Me.lblTicket.Name = "lblTicket"
        Me.lblTicket.Size = New System.Drawing.Size(55, 16)
        Me.lblTicket.TabIndex = 142
        Me.lblTicket.Text = "Ticket#"
        Me.lblTicket.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDisc
        '
        Me.btnDisc.BackColor = System.Drawing.SystemColors.Control
        Me.btnDisc.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnDisc.ButtonColor = System.Drawing.Color.White
        Me.btnDisc.ButtonText = "DISCOUNT"
        Me.btnDisc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc.ForeColor = System.Drawing.Color.Black
        Me.btnDisc.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDisc.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnDisc.Location = New System.Drawing.Point(346, 254)
        Me.btnDisc.Name = "btnDisc"
        Me.btnDisc.Size = New System.Drawing.Size(80, 80)
        Me.btnDisc.TabIndex = 199
        '
        'btnPay
        '
        Me.btnPay.BackColor = System.Drawing.SystemColors.Control
        Me.btnPay.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnPay.ButtonColor = System.Drawing.Color.White
        Me.btnPay.ButtonText = "PAYMENT"
        Me.btnPay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPay.ForeColor = System.Drawing.Color.Black
        Me.btnPay.Image = CType(resources.GetObject("btnPay.Image"), System.Drawing.Image)
        Me.btnPay.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPay.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnPay.Location = New System.Drawing.Point(346, 620)
        Me.btnPay.Name = "btnPay"
        Me.btnPay.Size = New System.Drawing.Size(80, 80)
        Me.btnPay.TabIndex = 201
        Me.btnPay.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnEdit.ButtonColor = System.Drawing.Color.White
        Me.btnEdit.ButtonText = "EDIT"
        Me.btnEdit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.ForeColor = System.Drawing.Color.Black
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEdit.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnEdit.Location = New System.Drawing.Point(934, 341)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(80, 80)
        Me.btnEdit.TabIndex = 202
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnEdit.Visible = False
        '
        'btnCategoryNext
        '
        Me.btnCategoryNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnCategoryNext.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnCategoryNext.ButtonColor = System.Drawing.Color.White
        Me.btnCategoryNext.ButtonText = ""
        Me.btnCategoryNext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategoryNext.ForeColor = System.Drawing.Color.Black
        Me.btnCategoryNext.Image = CType(resources.GetObject("btnCategoryNext.Image"), System.Drawing.Image)
        Me.btnCategoryNext.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCategoryNext.ImageSize = New System.Drawing.Size(50, 50)
        Me.btnCategoryNext.Location = New System.Drawing.Point(933, 152)
        Me.btnCategoryNext.Name = "btnCategoryNext"
        Me.btnCategoryNext.Size = New System.Drawing.Size(80, 80)
        Me.btnCategoryNext.TabIndex = 206
        Me.btnCategoryNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnMenuNext
        '
        Me.btnMenuNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnMenuNext.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnMenuNext.ButtonColor = System.Drawing.Color.White
        Me.btnMenuNext.ButtonText = ""
        Me.btnMenuNext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenuNext.ForeColor = System.Drawing.Color.Black
        Me.btnMenuNext.Image = CType(resources.GetObject("btnMenuNext.Image"), System.Drawing.Image)
        Me.btnMenuNext.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnMenuNext.ImageSize = New System.Drawing.Size(50, 50)
        Me.btnMenuNext.Location = New System.Drawing.Point(934, 427)
        Me.btnMenuNext.Name = "btnMenuNext"
        Me.btnMenuNext.Size = New System.Drawing.Size(80, 80)
        Me.btnMenuNext.TabIndex = 208
        Me.btnMenuNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.Control
        Me.btnExit.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnExit.ButtonColor = System.Drawing.Color.White
        Me.btnExit.ButtonText = "EXIT"
        Me.btnExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExit.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnExit.Location = New System.Drawing.Point(935, 534)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 80)
        Me.btnExit.TabIndex = 211
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnCategoryPreview
        '
        Me.btnCategoryPreview.BackColor = System.Drawing.SystemColors.Control
        Me.btnCategoryPreview.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnCategoryPreview.ButtonColor = System.Drawing.Color.White
        Me.btnCategoryPreview.ButtonText = ""
        Me.btnCategoryPreview.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategoryPreview.ForeColor = System.Drawing.Color.Black
        Me.btnCategoryPreview.Image = CType(resources.GetObject("btnCategoryPreview.Image"), System.Drawing.Image)
        Me.btnCategoryPreview.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCategoryPreview.ImageSize = New System.Drawing.Size(50, 50)
        Me.btnCategoryPreview.Location = New System.Drawing.Point(934, 152)
        Me.btnCategoryPreview.Name = "btnCategoryPreview"
        Me.btnCategoryPreview.Size = New System.Drawing.Size(80, 80)
        Me.btnCategoryPreview.TabIndex = 207
        Me.btnCategoryPreview.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnPrice
        '
        Me.btnPrice.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrice.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnPrice.ButtonColor = System.Drawing.Color.White
        Me.btnPrice.ButtonText = "CHANGE PRICE"
        Me.btnPrice.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrice.ForeColor = System.Drawing.Color.Black
        Me.btnPrice.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnPrice.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnPrice.Location = New System.Drawing.Point(933, 254)
        Me.btnPrice.Name = "btnPrice"
        Me.btnPrice.Size = New System.Drawing.Size(80, 80)
        Me.btnPrice.TabIndex = 226
        Me.btnPrice.Visible = False
        '
        'grpMenu
        '
        Me.grpMenu.BackColor = System.Drawing.SystemColors.Info
        Me.grpMenu.Controls.Add(Me.btnMenu2)
        Me.grpMenu.Controls.Add(Me.btnMenu1)
        Me.grpMenu.Controls.Add(Me.btnMenu6)
        Me.grpMenu.Controls.Add(Me.btnMenu5)
        Me.grpMenu.Controls.Add(Me.btnMenu4)
        Me.grpMenu.Controls.Add(Me.btnMenu3)
        Me.grpMenu.Controls.Add(Me.btnMenu12)
        Me.grpMenu.Controls.Add(Me.btnMenu11)
        Me.grpMenu.Controls.Add(Me.btnMenu10)
        Me.grpMenu.Controls.Add(Me.btnMenu9)
        Me.grpMenu.Controls.Add(Me.btnMenu8)
        Me.grpMenu.Controls.Add(Me.btnMenu7)
        Me.grpMenu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.grpMenu.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.grpMenu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMenu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grpMenu.Location = New System.Drawing.Point(433, 226)
        Me.grpMenu.Name = "grpMenu"
        Me.grpMenu.Size = New System.Drawing.Size(496, 304)
        Me.grpMenu.TabIndex = 178
        Me.grpMenu.TabStop = False
        '
        'btnMenu2
        '
        Me.btnMenu2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMenu2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMenu2.Location = New System.Drawing.Point(247, 12)
        Me.btnMenu2.Name = "btnMenu2"
        Me.btnMenu2.Size = New System.Drawing.Size(240, 48)
        Me.btnMenu2.TabIndex = 22
        Me.btnMenu2.TabStop = False
        Me.btnMenu2.UseVisualStyleBackColor = False
        '
        'btnMenu1
        '
        Me.btnMenu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMenu1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMenu1.Location = New System.Drawing.Point(7, 12)
        Me.btnMenu1.Name = "btnMenu1"
        Me.btnMenu1.Size = New System.Drawing.Size(240, 48)
        Me.btnMenu1.TabIndex = 20
        Me.btnMenu1.TabStop = False
        Me.btnMenu1.UseVisualStyleBackColor = False
        '
        'btnMenu6
        '
        Me.btnMenu6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMenu6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMenu6.Location = New System.Drawing.Point(247, 108)
        Me.btnMenu6.Name = "btnMenu6"
        Me.btnMenu6.Size = New System.Drawing.Size(240, 48)
        Me.btnMenu6.TabIndex = 30
        Me.btnMenu6.TabStop = False
        Me.btnMenu6.UseVisualStyleBackColor = False
        '
        'btnMenu5
        '
        Me.btnMenu5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMenu5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMenu5.Location = New System.Drawing.Point(7, 108)
        Me.btnMenu5.Name = "btnMenu5"
        Me.btnMenu5.Size = New System.Drawing.Size(240, 48)
        Me.btnMenu5.TabIndex = 28
        Me.btnMenu5.TabStop = False
        Me.btnMenu5.UseVisualStyleBackColor = False
        '
        'btnMenu4
        '
        Me.btnMenu4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMenu4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMenu4.Location = New System.Drawing.Point(247, 60)
        Me.btnMenu4.Name = "btnMenu4"
        Me.btnMenu4.Size = New System.Drawing.Size(240, 48)
        Me.btnMenu4.TabIndex = 26
        Me.btnMenu4.TabStop = False
        Me.btnMenu4.UseVisualStyleBackColor = False
        '
        'btnMenu3
        '
        Me.btnMenu3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMenu3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMenu3.Location = New System.Drawing.Point(7, 60)
        Me.btnMenu3.Name = "btnMenu3"
        Me.btnMenu3.Size = New System.Drawing.Size(240, 48)
        Me.btnMenu3.TabIndex = 24
        Me.btnMenu3.TabStop = False
        Me.btnMenu3.UseVisualStyleBackColor = False
        '
        'btnMenu12
        '
        Me.btnMenu12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMenu12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMenu12.Location = New System.Drawing.Point(246, 252)
        Me.btnMenu12.Name = "btnMenu12"
        Me.btnMenu12.Size = New System.Drawing.Size(240, 48)
        Me.btnMenu12.TabIndex = 41
        Me.btnMenu12.TabStop = False
        Me.btnMenu12.UseVisualStyleBackColor = False
        '
        'btnMenu11
        '
        Me.btnMenu11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMenu11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMenu11.Location = New System.Drawing.Point(7, 252)
        Me.btnMenu11.Name = "btnMenu11"
        Me.btnMenu11.Size = New System.Drawing.Size(240, 48)
        Me.btnMenu11.TabIndex = 40
        Me.btnMenu11.TabStop = False
        Me.btnMenu11.UseVisualStyleBackColor = False
        '
        'btnMenu10
        '
        Me.btnMenu10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMenu10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMenu10.Location = New System.Drawing.Point(247, 204)
        Me.btnMenu10.Name = "btnMenu10"
        Me.btnMenu10.Size = New System.Drawing.Size(240, 48)
        Me.btnMenu10.TabIndex = 38
        Me.btnMenu10.TabStop = False
        Me.btnMenu10.UseVisualStyleBackColor = False
        '
        'btnMenu9
        '
        Me.btnMenu9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMenu9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMenu9.Location = New System.Drawing.Point(7, 204)
        Me.btnMenu9.Name = "btnMenu9"
        Me.btnMenu9.Size = New System.Drawing.Size(240, 48)
        Me.btnMenu9.TabIndex = 36
        Me.btnMenu9.TabStop = False
        Me.btnMenu9.UseVisualStyleBackColor = False
        '
        'btnMenu8
        '
        Me.btnMenu8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMenu8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMenu8.Location = New System.Drawing.Point(247, 156)
        Me.btnMenu8.Name = "btnMenu8"
        Me.btnMenu8.Size = New System.Drawing.Size(240, 48)
        Me.btnMenu8.TabIndex = 34
        Me.btnMenu8.TabStop = False
        Me.btnMenu8.UseVisualStyleBackColor = False
        '
        'btnMenu7
        '
        Me.btnMenu7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMenu7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMenu7.Location = New System.Drawing.Point(7, 156)
        Me.btnMenu7.Name = "btnMenu7"
        Me.btnMenu7.Size = New System.Drawing.Size(240, 48)
        Me.btnMenu7.TabIndex = 32
        Me.btnMenu7.TabStop = False
        Me.btnMenu7.UseVisualStyleBackColor = False
        '
        'GrpCategory
        '
        Me.GrpCategory.BackColor = System.Drawing.Color.Bisque
        Me.GrpCategory.Controls.Add(Me.btnCategory6)
        Me.GrpCategory.Controls.Add(Me.btnCategory5)
        Me.GrpCategory.Controls.Add(Me.btnCategory4)
        Me.GrpCategory.Controls.Add(Me.btnCategory2)
        Me.GrpCategory.Controls.Add(Me.btnCategory1)
        Me.GrpCategory.Controls.Add(Me.btnCategory3)
        Me.GrpCategory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GrpCategory.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpCategory.ForeColor = System.Drawing.Color.Black
        Me.GrpCategory.Location = New System.Drawing.Point(432, 60)
        Me.GrpCategory.Name = "GrpCategory"
        Me.GrpCategory.Size = New System.Drawing.Size(497, 165)
        Me.GrpCategory.TabIndex = 147
        Me.GrpCategory.TabStop = False
        '
        'btnCategory6
        '
        Me.btnCategory6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCategory6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCategory6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategory6.ForeColor = System.Drawing.Color.Black
        Me.btnCategory6.Location = New System.Drawing.Point(247, 112)
        Me.btnCategory6.Name = "btnCategory6"
        Me.btnCategory6.Size = New System.Drawing.Size(240, 48)
        Me.btnCategory6.TabIndex = 9
        Me.btnCategory6.UseVisualStyleBackColor = False
        '
        'btnCategory5
        '
        Me.btnCategory5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCategory5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCategory5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategory5.ForeColor = System.Drawing.Color.Black
        Me.btnCategory5.Location = New System.Drawing.Point(8, 112)
        Me.btnCategory5.Name = "btnCategory5"
        Me.btnCategory5.Size = New System.Drawing.Size(239, 48)
        Me.btnCategory5.TabIndex = 8
        Me.btnCategory5.UseVisualStyleBackColor = False
        '
        'btnCategory4
        '
        Me.btnCategory4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCategory4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCategory4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategory4.ForeColor = System.Drawing.Color.Black
        Me.btnCategory4.Location = New System.Drawing.Point(247, 64)
        Me.btnCategory4.Name = "btnCategory4"
        Me.btnCategory4.Size = New System.Drawing.Size(240, 48)
        Me.btnCategory4.TabIndex = 5
        Me.btnCategory4.UseVisualStyleBackColor = False
        '
        'btnCategory2
        '
        Me.btnCategory2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCategory2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCategory2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategory2.ForeColor = System.Drawing.Color.Black
        Me.btnCategory2.Location = New System.Drawing.Point(247, 16)
        Me.btnCategory2.Name = "btnCategory2"
        Me.btnCategory2.Size = New System.Drawing.Size(240, 48)
        Me.btnCategory2.TabIndex = 1
        Me.btnCategory2.UseVisualStyleBackColor = False
        '
        'btnCategory1
        '
        Me.btnCategory1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCategory1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCategory1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategory1.ForeColor = System.Drawing.Color.Black
        Me.btnCategory1.Location = New System.Drawing.Point(8, 16)
        Me.btnCategory1.Name = "btnCategory1"
        Me.btnCategory1.Size = New System.Drawing.Size(239, 48)
        Me.btnCategory1.TabIndex = 0
        Me.btnCategory1.UseVisualStyleBackColor = False
        '
        'btnCategory3
        '
        Me.btnCategory3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCategory3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCategory3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategory3.ForeColor = System.Drawing.Color.Black
        Me.btnCategory3.Location = New System.Drawing.Point(8, 64)
        Me.btnCategory3.Name = "btnCategory3"
        Me.btnCategory3.Size = New System.Drawing.Size(239, 48)
        Me.btnCategory3.TabIndex = 4
        Me.btnCategory3.UseVisualStyleBackColor = False
        '
        'btnNewItem
        '
        Me.btnNewItem.BackColor = System.Drawing.SystemColors.Control
        Me.btnNewItem.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnNewItem.ButtonColor = System.Drawing.Color.White
        Me.btnNewItem.ButtonText = "ADD   NEW"
        Me.btnNewItem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewItem.ForeColor = System.Drawing.Color.Black
        Me.btnNewItem.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNewItem.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnNewItem.Location = New System.Drawing.Point(934, 66)
        Me.btnNewItem.Name = "btnNewItem"
        Me.btnNewItem.Size = New System.Drawing.Size(80, 80)
        Me.btnNewItem.TabIndex = 378
        Me.btnNewItem.Visible = False
        '
        'btnService
        '
        Me.btnService.BackColor = System.Drawing.Color.Bisque
        Me.btnService.BaseColor = System.Drawing.Color.Bisque
        Me.btnService.ButtonColor = System.Drawing.Color.Bisque
        Me.btnService.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
        Me.btnService.ButtonText = "SERVICE"
        Me.btnService.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnService.ForeColor = System.Drawing.Color.Black
        Me.btnService.GlowColor = System.Drawing.Color.White
        Me.btnService.ImageSize = New System.Drawing.Size(54, 54)
        Me.btnService.Location = New System.Drawing.Point(432, 14)
        Me.btnService.Name = "btnService"
        Me.btnService.Size = New System.Drawing.Size(247, 50)
        Me.btnService.TabIndex = 206
        '
        'btnProduct
        '
        Me.btnProduct.BackColor = System.Drawing.Color.LightBlue
        Me.btnProduct.BaseColor = System.Drawing.Color.LightBlue
        Me.btnProduct.ButtonColor = System.Drawing.Color.LightBlue
        Me.btnProduct.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
        Me.btnProduct.ButtonText = "PRODUCT"
        Me.btnProduct.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduct.ForeColor = System.Drawing.Color.Black
        Me.btnProduct.GlowColor = System.Drawing.Color.White
        Me.btnProduct.ImageSize = New System.Drawing.Size(54, 54)
        Me.btnProduct.Location = New System.Drawing.Point(680, 14)
        Me.btnProduct.Name = "btnProduct"
        Me.btnProduct.Size = New System.Drawing.Size(248, 50)
        Me.btnProduct.TabIndex = 380
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        Me.txtBarcode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarcode.Location = New System.Drawing.Point(91, 14)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(234, 20)
        Me.txtBarcode.TabIndex = 381
        Me.txtBarcode.Visible = False
        '
        'btnFind
        '
        Me.btnFind.BackColor = System.Drawing.SystemColors.Control
        Me.btnFind.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnFind.ButtonColor = System.Drawing.Color.White
        Me.btnFind.ButtonText = "FIND CLIENT"
        Me.btnFind.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFind.ForeColor = System.Drawing.Color.Black
        Me.btnFind.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnFind.Location = New System.Drawing.Point(346, 152)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(80, 80)
        Me.btnFind.TabIndex = 37
        Me.btnFind.Visible = False
        '
        'lblBarcode
        '
        Me.lblBarcode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBarcode.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblBarcode.Location = New System.Drawing.Point(14, 16)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(66, 16)
        Me.lblBarcode.TabIndex = 382
        Me.lblBarcode.Text = "Barcode"
        Me.lblBarcode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblBarcode.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnAdd.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnAdd.ButtonColor = System.Drawing.Color.White
        Me.btnAdd.ButtonText = "ADD QTY"
        Me.btnAdd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Black
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAdd.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnAdd.Location = New System.Drawing.Point(346, 341)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(80, 80)
        Me.btnAdd.TabIndex = 197
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnSave.ButtonColor = System.Drawing.Color.White
        Me.btnSave.ButtonText = "ON HOLD"
        Me.btnSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSave.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnSave.Location = New System.Drawing.Point(346, 534)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 80)
        Me.btnSave.TabIndex = 205
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnInfo
        '
        Me.btnInfo.BackColor = System.Drawing.SystemColors.Control
        Me.btnInfo.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnInfo.ButtonColor = System.Drawing.Color.White
        Me.btnInfo.ButtonText = "CLIENT INFO."
        Me.btnInfo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInfo.ForeColor = System.Drawing.Color.Black
        Me.btnInfo.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnInfo.Location = New System.Drawing.Point(346, 66)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(80, 80)
        Me.btnInfo.TabIndex = 38
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnDelete.ButtonColor = System.Drawing.Color.White
        Me.btnDelete.ButtonText = "DELETE"
        Me.btnDelete.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDelete.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnDelete.Location = New System.Drawing.Point(346, 427)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(80, 80)
        Me.btnDelete.TabIndex = 198
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.SystemColors.Control
        Me.pMain.Controls.Add(Me.btnEmpPreview)
        Me.pMain.Controls.Add(Me.btnEmpNext)
        Me.pMain.Controls.Add(Me.btnDelete)
        Me.pMain.Controls.Add(Me.btnInfo)
        Me.pMain.Controls.Add(Me.btnSave)
        Me.pMain.Controls.Add(Me.btnAdd)
        Me.pMain.Controls.Add(Me.grpMenu)
        Me.pMain.Controls.Add(Me.lblBarcode)
        Me.pMain.Controls.Add(Me.btnFind)
        Me.pMain.Controls.Add(Me.txtBarcode)
        Me.pMain.Controls.Add(Me.btnProduct)
        Me.pMain.Controls.Add(Me.btnService)
        Me.pMain.Controls.Add(Me.Panel2)
        Me.pMain.Controls.Add(Me.btnNewItem)
        Me.pMain.Controls.Add(Me.multiLineLstOrder)
        Me.pMain.Controls.Add(Me.GrpCategory)
        Me.pMain.Controls.Add(Me.btnPrice)
        Me.pMain.Controls.Add(Me.btnCategoryPreview)
        Me.pMain.Controls.Add(Me.btnExit)
        Me.pMain.Controls.Add(Me.btnMenuNext)
        Me.pMain.Controls.Add(Me.btnCategoryNext)
        Me.pMain.Controls.Add(Me.btnEdit)
        Me.pMain.Controls.Add(Me.btnPay)
        Me.pMain.Controls.Add(Me.btnDisc)
        Me.pMain.Controls.Add(Me.Panel3)
        Me.pMain.Controls.Add(Me.Panel1)
        Me.pMain.Controls.Add(Me.btnMenuPreview)
        Me.pMain.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pMain.Location = New System.Drawing.Point(0, 6)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(1023, 736)
        Me.pMain.TabIndex = 187
        '
        'btnEmpPreview
        '
        Me.btnEmpPreview.BackColor = System.Drawing.SystemColors.Control
        Me.btnEmpPreview.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnEmpPreview.ButtonColor = System.Drawing.Color.White
        Me.btnEmpPreview.ButtonText = ""
        Me.btnEmpPreview.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmpPreview.ForeColor = System.Drawing.Color.Black
        Me.btnEmpPreview.Image = CType(resources.GetObject("btnEmpPreview.Image"), System.Drawing.Image)
        Me.btnEmpPreview.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEmpPreview.ImageSize = New System.Drawing.Size(50, 50)
        Me.btnEmpPreview.Location = New System.Drawing.Point(934, 621)
        Me.btnEmpPreview.Name = "btnEmpPreview"
        Me.btnEmpPreview.Size = New System.Drawing.Size(80, 80)
        Me.btnEmpPreview.TabIndex = 384
        Me.btnEmpPreview.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnEmpNext
        '
        Me.btnEmpNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnEmpNext.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnEmpNext.ButtonColor = System.Drawing.Color.White
        Me.btnEmpNext.ButtonText = ""
        Me.btnEmpNext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmpNext.ForeColor = System.Drawing.Color.Black
        Me.btnEmpNext.Image = CType(resources.GetObject("btnEmpNext.Image"), System.Drawing.Image)
        Me.btnEmpNext.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEmpNext.ImageSize = New System.Drawing.Size(50, 50)
        Me.btnEmpNext.Location = New System.Drawing.Point(933, 621)
        Me.btnEmpNext.Name = "btnEmpNext"
        Me.btnEmpNext.Size = New System.Drawing.Size(80, 80)
        Me.btnEmpNext.TabIndex = 383
        Me.btnEmpNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Violet
        Me.Panel2.Controls.Add(Me.grpEmployee)
        Me.Panel2.Location = New System.Drawing.Point(433, 532)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(496, 169)
        Me.Panel2.TabIndex = 379
        '
        'grpEmployee
        '
        Me.grpEmployee.BackColor = System.Drawing.Color.Violet
        Me.grpEmployee.Controls.Add(Me.btnEmp6)
        Me.grpEmployee.Controls.Add(Me.btnEmp5)
        Me.grpEmployee.Controls.Add(Me.btnEmp4)
        Me.grpEmployee.Controls.Add(Me.btnEmp3)
        Me.grpEmployee.Controls.Add(Me.btnEmp2)
        Me.grpEmployee.Controls.Add(Me.btnEmp1)
        Me.grpEmployee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEmployee.ForeColor = System.Drawing.SystemColors.Window
        Me.grpEmployee.Location = New System.Drawing.Point(5, 0)
        Me.grpEmployee.Name = "grpEmployee"
        Me.grpEmployee.Size = New System.Drawing.Size(488, 166)
        Me.grpEmployee.TabIndex = 224
        Me.grpEmployee.TabStop = False
        Me.grpEmployee.Text = "EMPLOYEE"
        '
        'btnEmp6
        '
        Me.btnEmp6.BackColor = System.Drawing.Color.White
        Me.btnEmp6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEmp6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmp6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnEmp6.Location = New System.Drawing.Point(245, 112)
        Me.btnEmp6.Name = "btnEmp6"
        Me.btnEmp6.Size = New System.Drawing.Size(239, 48)
        Me.btnEmp6.TabIndex = 46
        Me.btnEmp6.TabStop = False
        Me.btnEmp6.UseVisualStyleBackColor = False
        '
        'btnEmp5
        '
        Me.btnEmp5.BackColor = System.Drawing.Color.White
        Me.btnEmp5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEmp5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmp5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnEmp5.Location = New System.Drawing.Point(5, 112)
        Me.btnEmp5.Name = "btnEmp5"
        Me.btnEmp5.Size = New System.Drawing.Size(239, 48)
        Me.btnEmp5.TabIndex = 45
        Me.btnEmp5.TabStop = False
        Me.btnEmp5.UseVisualStyleBackColor = False
        '
        'btnEmp4
        '
        Me.btnEmp4.BackColor = System.Drawing.Color.White
        Me.btnEmp4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEmp4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmp4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnEmp4.Location = New System.Drawing.Point(245, 65)
        Me.btnEmp4.Name = "btnEmp4"
        Me.btnEmp4.Size = New System.Drawing.Size(239, 48)
        Me.btnEmp4.TabIndex = 44
        Me.btnEmp4.TabStop = False
        Me.btnEmp4.UseVisualStyleBackColor = False
        '
        'btnEmp3
        '
        Me.btnEmp3.BackColor = System.Drawing.Color.White
        Me.btnEmp3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEmp3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmp3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnEmp3.Location = New System.Drawing.Point(5, 63)
        Me.btnEmp3.Name = "btnEmp3"
        Me.btnEmp3.Size = New System.Drawing.Size(239, 48)
        Me.btnEmp3.TabIndex = 43
        Me.btnEmp3.TabStop = False
        Me.btnEmp3.UseVisualStyleBackColor = False
        '
        'btnEmp2
        '
        Me.btnEmp2.BackColor = System.Drawing.Color.White
        Me.btnEmp2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEmp2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmp2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnEmp2.Location = New System.Drawing.Point(246, 15)
        Me.btnEmp2.Name = "btnEmp2"
        Me.btnEmp2.Size = New System.Drawing.Size(239, 48)
        Me.btnEmp2.TabIndex = 42
        Me.btnEmp2.TabStop = False
        Me.btnEmp2.UseVisualStyleBackColor = False
        '
        'btnEmp1
        '
        Me.btnEmp1.BackColor = System.Drawing.Color.White
        Me.btnEmp1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEmp1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmp1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnEmp1.Location = New System.Drawing.Point(5, 15)
        Me.btnEmp1.Name = "btnEmp1"
        Me.btnEmp1.Size = New System.Drawing.Size(239, 48)
        Me.btnEmp1.TabIndex = 41
        Me.btnEmp1.TabStop = False
        Me.btnEmp1.UseVisualStyleBackColor = False
        '
        'multiLineLstOrder
        '
        Me.multiLineLstOrder.BackColor = System.Drawing.SystemColors.Info
        Me.multiLineLstOrder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.multiLineLstOrder.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.multiLineLstOrder.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.multiLineLstOrder.Location = New System.Drawing.Point(12, 222)
        Me.multiLineLstOrder.Name = "multiLineLstOrder"
        Me.multiLineLstOrder.Size = New System.Drawing.Size(328, 331)
        Me.multiLineLstOrder.TabIndex = 376
        '
        'frmNewOrder
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1022, 746)
        Me.ControlBox = False
        Me.Controls.Add(Me.pMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewOrder"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.grpMenu.ResumeLayout(False)
        Me.GrpCategory.ResumeLayout(False)
        Me.pMain.ResumeLayout(False)
        Me.pMain.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.grpEmployee.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
