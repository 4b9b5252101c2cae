<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents lblDOB As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents lblCreditCard As System.Windows.Forms.Label
    Friend WithEvents txtCreditCard As System.Windows.Forms.TextBox
    Friend WithEvents txtExp As System.Windows.Forms.TextBox
    Friend WithEvents txtDOB As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents btnEnter As VistaButtonTest.VistaButton
    Friend WithEvents btnFinish As VistaButtonTest.VistaButton
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Keyboardcontrol1 As KeyboardClassLibrary.Keyboardcontrol
    Friend WithEvents lblDiscount As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents txtReward As System.Windows.Forms.TextBox
    Friend WithEvents lblReward As System.Windows.Forms.Label
    Friend WithEvents lblExp As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents grpPicture As System.Windows.Forms.GroupBox
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnSelectPicture As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents lblReqFirstName As System.Windows.Forms.Label
    Friend WithEvents lblDiscInvalid As System.Windows.Forms.Label
    Friend WithEvents lblReqLastName As System.Windows.Forms.Label
    Friend WithEvents lblInvalidEmail As System.Windows.Forms.Label
    Friend WithEvents Pic As System.Windows.Forms.PictureBox
    Friend WithEvents btnFormula As VistaButtonTest.VistaButton
    Friend WithEvents btnHistory As VistaButtonTest.VistaButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomer))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnFormula = New VistaButtonTest.VistaButton()
        Me.btnHistory = New VistaButtonTest.VistaButton()
        Me.lblInvalidEmail = New System.Windows.Forms.Label()
        Me.lblDiscInvalid = New System.Windows.Forms.Label()
        Me.lblReqLastName = New System.Windows.Forms.Label()
        Me.lblReqFirstName = New System.Windows.Forms.Label()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.grpPicture = New System.Windows.Forms.GroupBox()
        Me.Pic = New System.Windows.Forms.PictureBox()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnSelectPicture = New System.Windows.Forms.Button()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.lblDiscount = New System.Windows.Forms.Label()
        Me.txtDiscount = New System.Windows.Forms.TextBox()
        Me.txtReward = New System.Windows.Forms.TextBox()
        Me.lblReward = New System.Windows.Forms.Label()
        Me.lblExp = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.btnFinish = New VistaButtonTest.VistaButton()
        Me.btnEnter = New VistaButtonTest.VistaButton()
        Me.txtDOB = New System.Windows.Forms.TextBox()
        Me.txtExp = New System.Windows.Forms.TextBox()
        Me.txtCreditCard = New System.Windows.Forms.TextBox()
        Me.lblCreditCard = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.lblZip = New System.Windows.Forms.Label()
        Me.lblFirstName = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.lblState = New System.Windows.Forms.Label()
        Me.lblDOB = New System.Windows.Forms.Label()
        Me.lblTel = New System.Windows.Forms.Label()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtZip = New System.Windows.Forms.TextBox()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.pMain = New System.Windows.Forms.Panel()
        Me.Keyboardcontrol1 = New KeyboardClassLibrary.Keyboardcontrol()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox1.SuspendLayout()
        Me.grpPicture.SuspendLayout()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnFormula)
        Me.GroupBox1.Controls.Add(Me.btnHistory)
        Me.GroupBox1.Controls.Add(Me.lblInvalidEmail)
        Me.GroupBox1.Controls.Add(Me.lblDiscInvalid)
        Me.GroupBox1.Controls.Add(Me.lblReqLastName)
        Me.GroupBox1.Controls.Add(Me.lblReqFirstName)
        Me.GroupBox1.Controls.Add(Me.lblLastName)
        Me.GroupBox1.Controls.Add(Me.txtLastName)
        Me.GroupBox1.Controls.Add(Me.grpPicture)
        Me.GroupBox1.Controls.Add(Me.lblEmail)
        Me.GroupBox1.Controls.Add(Me.txtEmail)
        Me.GroupBox1.Controls.Add(Me.lblDiscount)
        Me.GroupBox1.Controls.Add(Me.txtDiscount)
        Me.GroupBox1.Controls.Add(Me.txtReward)
        Me.GroupBox1.Controls.Add(Me.lblReward)
        Me.GroupBox1.Controls.Add(Me.lblExp)
        Me.GroupBox1.Controls.Add(Me.txtAddress)
        Me.GroupBox1.Controls.Add(Me.lblAddress)
        Me.GroupBox1.Controls.Add(Me.btnFinish)
        Me.GroupBox1.Controls.Add(Me.btnEnter)
        Me.GroupBox1.Controls.Add(Me.txtDOB)
        Me.GroupBox1.Controls.Add(Me.txtExp)
        Me.GroupBox1.Controls.Add(Me.txtCreditCard)
        Me.GroupBox1.Controls.Add(Me.lblCreditCard)
        Me.GroupBox1.Controls.Add(Me.txtNote)
        Me.GroupBox1.Controls.Add(Me.lblCity)
        Me.GroupBox1.Controls.Add(Me.lblZip)
        Me.GroupBox1.Controls.Add(Me.lblFirstName)
        Me.GroupBox1.Controls.Add(Me.lblNote)
        Me.GroupBox1.Controls.Add(Me.lblState)
        Me.GroupBox1.Controls.Add(Me.lblDOB)
        Me.GroupBox1.Controls.Add(Me.lblTel)
        Me.GroupBox1.Controls.Add(Me.txtTel)
        Me.GroupBox1.Controls.Add(Me.txtCity)
        Me.GroupBox1.Controls.Add(Me.txtState)
        Me.GroupBox1.Controls.Add(Me.txtZip)
        Me.GroupBox1.Controls.Add(Me.txtFirstName)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(15, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(969, 412)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnFormula
        '
        Me.btnFormula.BackColor = System.Drawing.SystemColors.Control
        Me.btnFormula.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnFormula.ButtonColor = System.Drawing.Color.White
        Me.btnFormula.ButtonText = "Formula"
        Me.btnFormula.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFormula.ForeColor = System.Drawing.Color.Black
        Me.btnFormula.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFormula.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnFormula.Location = New System.Drawing.Point(744, 45)
        Me.btnFormula.Name = "btnFormula"
        Me.btnFormula.Size = New System.Drawing.Size(96, 80)
        Me.btnFormula.TabIndex = 40
        Me.btnFormula.Visible = False
        '
        'btnHistory
        '
        Me.btnHistory.BackColor = System.Drawing.SystemColors.Control
        Me.btnHistory.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnHistory.ButtonColor = System.Drawing.Color.White
        Me.btnHistory.ButtonText = "History"
        Me.btnHistory.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHistory.ForeColor = System.Drawing.Color.Black
        Me.btnHistory.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHistory.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnHistory.Location = New System.Drawing.Point(858, 45)
        Me.btnHistory.Name = "btnHistory"
        Me.btnHistory.Size = New System.Drawing.Size(96, 80)
        Me.btnHistory.TabIndex = 39
        '
        'lblInvalidEmail
        '
        Me.lblInvalidEmail.AutoSize = True
        Me.lblInvalidEmail.ForeColor = System.Drawing.Color.Red
        Me.lblInvalidEmail.Location = New System.Drawing.Point(679, 66)
        Me.lblInvalidEmail.Name = "lblInvalidEmail"
        Me.lblInvalidEmail.Size = New System.Drawing.Size(50, 15)
        Me.lblInvalidEmail.TabIndex = 38
        Me.lblInvalidEmail.Text = "* Invalid"
        Me.lblInvalidEmail.Visible = False
        '
        'lblDiscInvalid
        '
        Me.lblDiscInvalid.AutoSize = True
        Me.lblDiscInvalid.ForeColor = System.Drawing.Color.Red
        Me.lblDiscInvalid.Location = New System.Drawing.Point(798, 185)
        Me.lblDiscInvalid.Name = "lblDiscInvalid"
        Me.lblDiscInvalid.Size = New System.Drawing.Size(50, 15)
        Me.lblDiscInvalid.TabIndex = 37
        Me.lblDiscInvalid.Text = "* Invalid"
        Me.lblDiscInvalid.Visible = False
        '
        'lblReqLastName
        '
        Me.lblReqLastName.AutoSize = True
        Me.lblReqLastName.ForeColor = System.Drawing.Color.Red
        Me.lblReqLastName.Location = New System.Drawing.Point(741, 22)
        Me.lblReqLastName.Name = "lblReqLastName"
        Me.lblReqLastName.Size = New System.Drawing.Size(63, 15)
        Me.lblReqLastName.TabIndex = 36
        Me.lblReqLastName.Text = "* Requred"
        Me.lblReqLastName.Visible = False
        '
        'lblReqFirstName
        '
        Me.lblReqFirstName.AutoSize = True
        Me.lblReqFirstName.ForeColor = System.Drawing.Color.Red
        Me.lblReqFirstName.Location = New System.Drawing.Point(302, 21)
        Me.lblReqFirstName.Name = "lblReqFirstName"
        Me.lblReqFirstName.Size = New System.Drawing.Size(63, 15)
        Me.lblReqFirstName.TabIndex = 34
        Me.lblReqFirstName.Text = "* Requred"
        Me.lblReqFirstName.Visible = False
        '
        'lblLastName
        '
        Me.lblLastName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastName.ForeColor = System.Drawing.Color.Teal
        Me.lblLastName.Location = New System.Drawing.Point(372, 19)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(81, 23)
        Me.lblLastName.TabIndex = 3
        Me.lblLastName.Text = "Last Name"
        Me.lblLastName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLastName
        '
        Me.txtLastName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLastName.Location = New System.Drawing.Point(470, 19)
        Me.txtLastName.MaxLength = 100
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(265, 22)
        Me.txtLastName.TabIndex = 4
        '
        'grpPicture
        '
        Me.grpPicture.Controls.Add(Me.Pic)
        Me.grpPicture.Controls.Add(Me.btnRemove)
        Me.grpPicture.Controls.Add(Me.btnSelectPicture)
        Me.grpPicture.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPicture.ForeColor = System.Drawing.Color.Teal
        Me.grpPicture.Location = New System.Drawing.Point(503, 212)
        Me.grpPicture.Name = "grpPicture"
        Me.grpPicture.Size = New System.Drawing.Size(321, 187)
        Me.grpPicture.TabIndex = 29
        Me.grpPicture.TabStop = False
        Me.grpPicture.Text = "Picture"
        '
        'Pic
        '
        Me.Pic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pic.BackColor = System.Drawing.SystemColors.Info
        Me.Pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic.ErrorImage = CType(resources.GetObject("Pic.ErrorImage"), System.Drawing.Image)
        Me.Pic.Image = CType(resources.GetObject("Pic.Image"), System.Drawing.Image)
        Me.Pic.InitialImage = CType(resources.GetObject("Pic.InitialImage"), System.Drawing.Image)
        Me.Pic.Location = New System.Drawing.Point(21, 22)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(145, 149)
        Me.Pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Pic.TabIndex = 32
        Me.Pic.TabStop = False
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnRemove.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnRemove.Location = New System.Drawing.Point(179, 102)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(123, 55)
        Me.btnRemove.TabIndex = 31
        Me.btnRemove.Text = "Del Picture"
        Me.btnRemove.UseVisualStyleBackColor = False
        '
        'btnSelectPicture
        '
        Me.btnSelectPicture.BackColor = System.Drawing.SystemColors.Control
        Me.btnSelectPicture.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectPicture.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnSelectPicture.Location = New System.Drawing.Point(179, 37)
        Me.btnSelectPicture.Name = "btnSelectPicture"
        Me.btnSelectPicture.Size = New System.Drawing.Size(123, 55)
        Me.btnSelectPicture.TabIndex = 30
        Me.btnSelectPicture.Text = "Add Picture"
        Me.btnSelectPicture.UseVisualStyleBackColor = False
        '
        'lblEmail
        '
        Me.lblEmail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.Color.Teal
        Me.lblEmail.Location = New System.Drawing.Point(381, 61)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(72, 24)
        Me.lblEmail.TabIndex = 7
        Me.lblEmail.Text = "E-mail"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmail.Location = New System.Drawing.Point(470, 63)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(203, 22)
        Me.txtEmail.TabIndex = 8
        '
        'lblDiscount
        '
        Me.lblDiscount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscount.ForeColor = System.Drawing.Color.Teal
        Me.lblDiscount.Location = New System.Drawing.Point(591, 182)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(87, 23)
        Me.lblDiscount.TabIndex = 23
        Me.lblDiscount.Text = "Discount %"
        Me.lblDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscount.Visible = False
        '
        'txtDiscount
        '
        Me.txtDiscount.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtDiscount.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiscount.Location = New System.Drawing.Point(695, 182)
        Me.txtDiscount.MaxLength = 20
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(97, 22)
        Me.txtDiscount.TabIndex = 24
        Me.txtDiscount.Visible = False
        '
        'txtReward
        '
        Me.txtReward.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtReward.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReward.Location = New System.Drawing.Point(120, 225)
        Me.txtReward.MaxLength = 100
        Me.txtReward.Name = "txtReward"
        Me.txtReward.Size = New System.Drawing.Size(341, 22)
        Me.txtReward.TabIndex = 26
        '
        'lblReward
        '
        Me.lblReward.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReward.ForeColor = System.Drawing.Color.Teal
        Me.lblReward.Location = New System.Drawing.Point(6, 224)
        Me.lblReward.Name = "lblReward"
        Me.lblReward.Size = New System.Drawing.Size(98, 23)
        Me.lblReward.TabIndex = 25
        Me.lblReward.Text = "Reward Card#"
        Me.lblReward.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblExp
        '
        Me.lblExp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExp.ForeColor = System.Drawing.Color.Teal
        Me.lblExp.Location = New System.Drawing.Point(366, 184)
        Me.lblExp.Name = "lblExp"
        Me.lblExp.Size = New System.Drawing.Size(87, 23)
        Me.lblExp.TabIndex = 21
        Me.lblExp.Text = "Expire Date"
        Me.lblExp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress
        '
        Me.txtAddress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(120, 102)
        Me.txtAddress.MaxLength = 100
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(220, 22)
        Me.txtAddress.TabIndex = 10
        '
        'lblAddress
        '
        Me.lblAddress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.ForeColor = System.Drawing.Color.Teal
        Me.lblAddress.Location = New System.Drawing.Point(16, 102)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(88, 23)
        Me.lblAddress.TabIndex = 9
        Me.lblAddress.Text = "Address"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnFinish
        '
        Me.btnFinish.BackColor = System.Drawing.SystemColors.Control
        Me.btnFinish.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnFinish.ButtonColor = System.Drawing.Color.White
        Me.btnFinish.ButtonText = "Exit"
        Me.btnFinish.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinish.ForeColor = System.Drawing.Color.Black
        Me.btnFinish.Image = CType(resources.GetObject("btnFinish.Image"), System.Drawing.Image)
        Me.btnFinish.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFinish.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnFinish.Location = New System.Drawing.Point(858, 234)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(96, 80)
        Me.btnFinish.TabIndex = 33
        Me.btnFinish.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnEnter
        '
        Me.btnEnter.BackColor = System.Drawing.SystemColors.Control
        Me.btnEnter.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnEnter.ButtonColor = System.Drawing.Color.White
        Me.btnEnter.ButtonText = "Save"
        Me.btnEnter.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter.ForeColor = System.Drawing.Color.Black
        Me.btnEnter.Image = CType(resources.GetObject("btnEnter.Image"), System.Drawing.Image)
        Me.btnEnter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEnter.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnEnter.Location = New System.Drawing.Point(858, 140)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(96, 80)
        Me.btnEnter.TabIndex = 32
        Me.btnEnter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDOB
        '
        Me.txtDOB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDOB.Location = New System.Drawing.Point(470, 102)
        Me.txtDOB.MaxLength = 30
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.Size = New System.Drawing.Size(97, 22)
        Me.txtDOB.TabIndex = 12
        '
        'txtExp
        '
        Me.txtExp.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtExp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExp.Location = New System.Drawing.Point(470, 184)
        Me.txtExp.MaxLength = 20
        Me.txtExp.Name = "txtExp"
        Me.txtExp.Size = New System.Drawing.Size(106, 22)
        Me.txtExp.TabIndex = 22
        '
        'txtCreditCard
        '
        Me.txtCreditCard.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtCreditCard.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCreditCard.Location = New System.Drawing.Point(120, 183)
        Me.txtCreditCard.MaxLength = 100
        Me.txtCreditCard.Name = "txtCreditCard"
        Me.txtCreditCard.Size = New System.Drawing.Size(220, 22)
        Me.txtCreditCard.TabIndex = 20
        '
        'lblCreditCard
        '
        Me.lblCreditCard.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditCard.ForeColor = System.Drawing.Color.Teal
        Me.lblCreditCard.Location = New System.Drawing.Point(9, 182)
        Me.lblCreditCard.Name = "lblCreditCard"
        Me.lblCreditCard.Size = New System.Drawing.Size(91, 23)
        Me.lblCreditCard.TabIndex = 19
        Me.lblCreditCard.Text = "Credit Card"
        Me.lblCreditCard.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNote
        '
        Me.txtNote.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtNote.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNote.Location = New System.Drawing.Point(120, 265)
        Me.txtNote.MaxLength = 400
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(341, 134)
        Me.txtNote.TabIndex = 28
        '
        'lblCity
        '
        Me.lblCity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.ForeColor = System.Drawing.Color.Teal
        Me.lblCity.Location = New System.Drawing.Point(40, 140)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(64, 23)
        Me.lblCity.TabIndex = 13
        Me.lblCity.Text = "City"
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblZip
        '
        Me.lblZip.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZip.ForeColor = System.Drawing.Color.Teal
        Me.lblZip.Location = New System.Drawing.Point(606, 142)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(72, 24)
        Me.lblZip.TabIndex = 17
        Me.lblZip.Text = "Zip"
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFirstName
        '
        Me.lblFirstName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirstName.ForeColor = System.Drawing.Color.Teal
        Me.lblFirstName.Location = New System.Drawing.Point(19, 19)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(81, 23)
        Me.lblFirstName.TabIndex = 1
        Me.lblFirstName.Text = "First Name"
        Me.lblFirstName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNote
        '
        Me.lblNote.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.ForeColor = System.Drawing.Color.Teal
        Me.lblNote.Location = New System.Drawing.Point(32, 265)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(72, 23)
        Me.lblNote.TabIndex = 27
        Me.lblNote.Text = "Notes"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblState
        '
        Me.lblState.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.ForeColor = System.Drawing.Color.Teal
        Me.lblState.Location = New System.Drawing.Point(381, 145)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(72, 23)
        Me.lblState.TabIndex = 15
        Me.lblState.Text = "State"
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDOB
        '
        Me.lblDOB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDOB.ForeColor = System.Drawing.Color.Teal
        Me.lblDOB.Location = New System.Drawing.Point(369, 101)
        Me.lblDOB.Name = "lblDOB"
        Me.lblDOB.Size = New System.Drawing.Size(87, 23)
        Me.lblDOB.TabIndex = 11
        Me.lblDOB.Text = "Date of Birth"
        Me.lblDOB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTel
        '
        Me.lblTel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTel.ForeColor = System.Drawing.Color.Teal
        Me.lblTel.Location = New System.Drawing.Point(31, 63)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(72, 23)
        Me.lblTel.TabIndex = 5
        Me.lblTel.Text = "Phone#"
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTel
        '
        Me.txtTel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTel.Location = New System.Drawing.Point(119, 63)
        Me.txtTel.MaxLength = 20
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(220, 22)
        Me.txtTel.TabIndex = 6
        '
        'txtCity
        '
        Me.txtCity.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCity.Location = New System.Drawing.Point(120, 144)
        Me.txtCity.MaxLength = 100
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(220, 22)
        Me.txtCity.TabIndex = 14
        '
        'txtState
        '
        Me.txtState.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtState.Location = New System.Drawing.Point(470, 145)
        Me.txtState.MaxLength = 10
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(106, 22)
        Me.txtState.TabIndex = 16
        '
        'txtZip
        '
        Me.txtZip.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtZip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZip.Location = New System.Drawing.Point(695, 144)
        Me.txtZip.MaxLength = 10
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(97, 22)
        Me.txtZip.TabIndex = 18
        '
        'txtFirstName
        '
        Me.txtFirstName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFirstName.Location = New System.Drawing.Point(117, 19)
        Me.txtFirstName.MaxLength = 100
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(178, 22)
        Me.txtFirstName.TabIndex = 2
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.SystemColors.Control
        Me.pMain.Controls.Add(Me.Keyboardcontrol1)
        Me.pMain.Controls.Add(Me.GroupBox1)
        Me.pMain.Location = New System.Drawing.Point(12, 12)
        Me.pMain.MaximumSize = New System.Drawing.Size(1024, 768)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(1000, 748)
        Me.pMain.TabIndex = 215
        '
        'Keyboardcontrol1
        '
        Me.Keyboardcontrol1.KeyboardType = KeyboardClassLibrary.BoW.White
        Me.Keyboardcontrol1.Location = New System.Drawing.Point(15, 445)
        Me.Keyboardcontrol1.Name = "Keyboardcontrol1"
        Me.Keyboardcontrol1.Size = New System.Drawing.Size(969, 272)
        Me.Keyboardcontrol1.TabIndex = 37
        '
        'frmCustomer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.pMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpPicture.ResumeLayout(False)
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
