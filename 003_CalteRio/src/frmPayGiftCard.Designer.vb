<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPayGiftCard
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPayGiftCard))
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtMSR = New System.Windows.Forms.TextBox
        Me.lblMSR = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnQu = New System.Windows.Forms.Button
        Me.btnCC = New System.Windows.Forms.Button
        Me.btnSL = New System.Windows.Forms.Button
        Me.btnPc = New System.Windows.Forms.Button
        Me.btnUpperCase = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnDall = New System.Windows.Forms.Button
        Me.btnCom = New System.Windows.Forms.Button
        Me.btnSpace = New System.Windows.Forms.Button
        Me.Btn75 = New System.Windows.Forms.Button
        Me.Btn74 = New System.Windows.Forms.Button
        Me.Btn80 = New System.Windows.Forms.Button
        Me.Btn79 = New System.Windows.Forms.Button
        Me.Btn73 = New System.Windows.Forms.Button
        Me.Btn85 = New System.Windows.Forms.Button
        Me.Btn78 = New System.Windows.Forms.Button
        Me.Btn72 = New System.Windows.Forms.Button
        Me.btn89 = New System.Windows.Forms.Button
        Me.Btn66 = New System.Windows.Forms.Button
        Me.Btn86 = New System.Windows.Forms.Button
        Me.Btn71 = New System.Windows.Forms.Button
        Me.Btn70 = New System.Windows.Forms.Button
        Me.Btn84 = New System.Windows.Forms.Button
        Me.Btn82 = New System.Windows.Forms.Button
        Me.Btn67 = New System.Windows.Forms.Button
        Me.Btn88 = New System.Windows.Forms.Button
        Me.Btn90 = New System.Windows.Forms.Button
        Me.Btn68 = New System.Windows.Forms.Button
        Me.Btn83 = New System.Windows.Forms.Button
        Me.Btn65 = New System.Windows.Forms.Button
        Me.Btn69 = New System.Windows.Forms.Button
        Me.Btn87 = New System.Windows.Forms.Button
        Me.Btn81 = New System.Windows.Forms.Button
        Me.Btn1 = New System.Windows.Forms.Button
        Me.Btn2 = New System.Windows.Forms.Button
        Me.Btn3 = New System.Windows.Forms.Button
        Me.Btn4 = New System.Windows.Forms.Button
        Me.Btn5 = New System.Windows.Forms.Button
        Me.Btn6 = New System.Windows.Forms.Button
        Me.Btn7 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btn9 = New System.Windows.Forms.Button
        Me.Btn0 = New System.Windows.Forms.Button
        Me.Btn76 = New System.Windows.Forms.Button
        Me.Btn77 = New System.Windows.Forms.Button
        Me.btnLeft = New System.Windows.Forms.Button
        Me.btnRight = New System.Windows.Forms.Button
        Me.btnEnter = New System.Windows.Forms.Button
        Me.btnDone = New System.Windows.Forms.Button
        Me.pMain = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblBalance = New System.Windows.Forms.Label
        Me.txtBalance = New System.Windows.Forms.TextBox
        Me.lblPayAmt = New System.Windows.Forms.Label
        Me.txtPayAmt = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox3.SuspendLayout()
        Me.pMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(920, 304)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 72)
        Me.btnCancel.TabIndex = 26
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'txtMSR
        '
        Me.txtMSR.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMSR.Location = New System.Drawing.Point(400, 128)
        Me.txtMSR.Name = "txtMSR"
        Me.txtMSR.Size = New System.Drawing.Size(232, 29)
        Me.txtMSR.TabIndex = 20
        '
        'lblMSR
        '
        Me.lblMSR.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSR.ForeColor = System.Drawing.Color.Teal
        Me.lblMSR.Location = New System.Drawing.Point(224, 128)
        Me.lblMSR.Name = "lblMSR"
        Me.lblMSR.Size = New System.Drawing.Size(168, 23)
        Me.lblMSR.TabIndex = 0
        Me.lblMSR.Text = "MSR"
        Me.lblMSR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnQu)
        Me.GroupBox3.Controls.Add(Me.btnCC)
        Me.GroupBox3.Controls.Add(Me.btnSL)
        Me.GroupBox3.Controls.Add(Me.btnPc)
        Me.GroupBox3.Controls.Add(Me.btnUpperCase)
        Me.GroupBox3.Controls.Add(Me.btnBack)
        Me.GroupBox3.Controls.Add(Me.btnClear)
        Me.GroupBox3.Controls.Add(Me.btnDelete)
        Me.GroupBox3.Controls.Add(Me.btnDall)
        Me.GroupBox3.Controls.Add(Me.btnCom)
        Me.GroupBox3.Controls.Add(Me.btnSpace)
        Me.GroupBox3.Controls.Add(Me.Btn75)
        Me.GroupBox3.Controls.Add(Me.Btn74)
        Me.GroupBox3.Controls.Add(Me.Btn80)
        Me.GroupBox3.Controls.Add(Me.Btn79)
        Me.GroupBox3.Controls.Add(Me.Btn73)
        Me.GroupBox3.Controls.Add(Me.Btn85)
        Me.GroupBox3.Controls.Add(Me.Btn78)
        Me.GroupBox3.Controls.Add(Me.Btn72)
        Me.GroupBox3.Controls.Add(Me.btn89)
        Me.GroupBox3.Controls.Add(Me.Btn66)
        Me.GroupBox3.Controls.Add(Me.Btn86)
        Me.GroupBox3.Controls.Add(Me.Btn71)
        Me.GroupBox3.Controls.Add(Me.Btn70)
        Me.GroupBox3.Controls.Add(Me.Btn84)
        Me.GroupBox3.Controls.Add(Me.Btn82)
        Me.GroupBox3.Controls.Add(Me.Btn67)
        Me.GroupBox3.Controls.Add(Me.Btn88)
        Me.GroupBox3.Controls.Add(Me.Btn90)
        Me.GroupBox3.Controls.Add(Me.Btn68)
        Me.GroupBox3.Controls.Add(Me.Btn83)
        Me.GroupBox3.Controls.Add(Me.Btn65)
        Me.GroupBox3.Controls.Add(Me.Btn69)
        Me.GroupBox3.Controls.Add(Me.Btn87)
        Me.GroupBox3.Controls.Add(Me.Btn81)
        Me.GroupBox3.Controls.Add(Me.Btn1)
        Me.GroupBox3.Controls.Add(Me.Btn2)
        Me.GroupBox3.Controls.Add(Me.Btn3)
        Me.GroupBox3.Controls.Add(Me.Btn4)
        Me.GroupBox3.Controls.Add(Me.Btn5)
        Me.GroupBox3.Controls.Add(Me.Btn6)
        Me.GroupBox3.Controls.Add(Me.Btn7)
        Me.GroupBox3.Controls.Add(Me.btn8)
        Me.GroupBox3.Controls.Add(Me.btn9)
        Me.GroupBox3.Controls.Add(Me.Btn0)
        Me.GroupBox3.Controls.Add(Me.Btn76)
        Me.GroupBox3.Controls.Add(Me.Btn77)
        Me.GroupBox3.Controls.Add(Me.btnLeft)
        Me.GroupBox3.Controls.Add(Me.btnRight)
        Me.GroupBox3.Location = New System.Drawing.Point(24, 416)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(968, 296)
        Me.GroupBox3.TabIndex = 215
        Me.GroupBox3.TabStop = False
        '
        'btnQu
        '
        Me.btnQu.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnQu.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQu.ForeColor = System.Drawing.Color.Black
        Me.btnQu.Location = New System.Drawing.Point(528, 216)
        Me.btnQu.Name = "btnQu"
        Me.btnQu.Size = New System.Drawing.Size(60, 60)
        Me.btnQu.TabIndex = 271
        Me.btnQu.Text = "?"
        Me.btnQu.UseVisualStyleBackColor = False
        '
        'btnCC
        '
        Me.btnCC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCC.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCC.ForeColor = System.Drawing.Color.Black
        Me.btnCC.Location = New System.Drawing.Point(528, 152)
        Me.btnCC.Name = "btnCC"
        Me.btnCC.Size = New System.Drawing.Size(60, 60)
        Me.btnCC.TabIndex = 270
        Me.btnCC.Text = ";"
        Me.btnCC.UseVisualStyleBackColor = False
        '
        'btnSL
        '
        Me.btnSL.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSL.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSL.ForeColor = System.Drawing.Color.Black
        Me.btnSL.Location = New System.Drawing.Point(656, 216)
        Me.btnSL.Name = "btnSL"
        Me.btnSL.Size = New System.Drawing.Size(96, 60)
        Me.btnSL.TabIndex = 264
        Me.btnSL.Text = "-"
        Me.btnSL.UseVisualStyleBackColor = False
        '
        'btnPc
        '
        Me.btnPc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPc.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPc.ForeColor = System.Drawing.Color.Black
        Me.btnPc.Location = New System.Drawing.Point(592, 88)
        Me.btnPc.Name = "btnPc"
        Me.btnPc.Size = New System.Drawing.Size(60, 60)
        Me.btnPc.TabIndex = 261
        Me.btnPc.Text = ":"
        Me.btnPc.UseVisualStyleBackColor = False
        '
        'btnUpperCase
        '
        Me.btnUpperCase.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnUpperCase.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpperCase.ForeColor = System.Drawing.Color.Black
        Me.btnUpperCase.Location = New System.Drawing.Point(16, 216)
        Me.btnUpperCase.Name = "btnUpperCase"
        Me.btnUpperCase.Size = New System.Drawing.Size(124, 60)
        Me.btnUpperCase.TabIndex = 258
        Me.btnUpperCase.Text = "Upper Case"
        Me.btnUpperCase.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnBack.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.Black
        Me.btnBack.Location = New System.Drawing.Point(656, 88)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 60)
        Me.btnBack.TabIndex = 257
        Me.btnBack.Text = "Back"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClear.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.Black
        Me.btnClear.Location = New System.Drawing.Point(656, 24)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(96, 60)
        Me.btnClear.TabIndex = 256
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDelete.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Location = New System.Drawing.Point(656, 152)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(96, 60)
        Me.btnDelete.TabIndex = 255
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'btnDall
        '
        Me.btnDall.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDall.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDall.ForeColor = System.Drawing.Color.Black
        Me.btnDall.Location = New System.Drawing.Point(592, 152)
        Me.btnDall.Name = "btnDall"
        Me.btnDall.Size = New System.Drawing.Size(60, 60)
        Me.btnDall.TabIndex = 254
        Me.btnDall.Text = "."
        Me.btnDall.UseVisualStyleBackColor = False
        '
        'btnCom
        '
        Me.btnCom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCom.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCom.ForeColor = System.Drawing.Color.Black
        Me.btnCom.Location = New System.Drawing.Point(464, 152)
        Me.btnCom.Name = "btnCom"
        Me.btnCom.Size = New System.Drawing.Size(60, 60)
        Me.btnCom.TabIndex = 253
        Me.btnCom.Text = ","
        Me.btnCom.UseVisualStyleBackColor = False
        '
        'btnSpace
        '
        Me.btnSpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSpace.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpace.ForeColor = System.Drawing.Color.Black
        Me.btnSpace.Location = New System.Drawing.Point(144, 216)
        Me.btnSpace.Name = "btnSpace"
        Me.btnSpace.Size = New System.Drawing.Size(316, 60)
        Me.btnSpace.TabIndex = 251
        Me.btnSpace.Text = "Space"
        Me.btnSpace.UseVisualStyleBackColor = False
        '
        'Btn75
        '
        Me.Btn75.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn75.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn75.ForeColor = System.Drawing.Color.Black
        Me.Btn75.Location = New System.Drawing.Point(464, 88)
        Me.Btn75.Name = "Btn75"
        Me.Btn75.Size = New System.Drawing.Size(60, 60)
        Me.Btn75.TabIndex = 248
        Me.Btn75.Text = "K"
        Me.Btn75.UseVisualStyleBackColor = False
        '
        'Btn74
        '
        Me.Btn74.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn74.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn74.ForeColor = System.Drawing.Color.Black
        Me.Btn74.Location = New System.Drawing.Point(400, 88)
        Me.Btn74.Name = "Btn74"
        Me.Btn74.Size = New System.Drawing.Size(60, 60)
        Me.Btn74.TabIndex = 247
        Me.Btn74.Text = "J"
        Me.Btn74.UseVisualStyleBackColor = False
        '
        'Btn80
        '
        Me.Btn80.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn80.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn80.ForeColor = System.Drawing.Color.Black
        Me.Btn80.Location = New System.Drawing.Point(592, 24)
        Me.Btn80.Name = "Btn80"
        Me.Btn80.Size = New System.Drawing.Size(60, 60)
        Me.Btn80.TabIndex = 246
        Me.Btn80.Text = "P"
        Me.Btn80.UseVisualStyleBackColor = False
        '
        'Btn79
        '
        Me.Btn79.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn79.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn79.ForeColor = System.Drawing.Color.Black
        Me.Btn79.Location = New System.Drawing.Point(528, 24)
        Me.Btn79.Name = "Btn79"
        Me.Btn79.Size = New System.Drawing.Size(60, 60)
        Me.Btn79.TabIndex = 245
        Me.Btn79.Text = "O"
        Me.Btn79.UseVisualStyleBackColor = False
        '
        'Btn73
        '
        Me.Btn73.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn73.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn73.ForeColor = System.Drawing.Color.Black
        Me.Btn73.Location = New System.Drawing.Point(464, 24)
        Me.Btn73.Name = "Btn73"
        Me.Btn73.Size = New System.Drawing.Size(60, 60)
        Me.Btn73.TabIndex = 244
        Me.Btn73.Text = "I"
        Me.Btn73.UseVisualStyleBackColor = False
        '
        'Btn85
        '
        Me.Btn85.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn85.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn85.ForeColor = System.Drawing.Color.Black
        Me.Btn85.Location = New System.Drawing.Point(400, 24)
        Me.Btn85.Name = "Btn85"
        Me.Btn85.Size = New System.Drawing.Size(60, 60)
        Me.Btn85.TabIndex = 243
        Me.Btn85.Text = "U"
        Me.Btn85.UseVisualStyleBackColor = False
        '
        'Btn78
        '
        Me.Btn78.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn78.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn78.ForeColor = System.Drawing.Color.Black
        Me.Btn78.Location = New System.Drawing.Point(336, 152)
        Me.Btn78.Name = "Btn78"
        Me.Btn78.Size = New System.Drawing.Size(60, 60)
        Me.Btn78.TabIndex = 242
        Me.Btn78.Text = "N"
        Me.Btn78.UseVisualStyleBackColor = False
        '
        'Btn72
        '
        Me.Btn72.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn72.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn72.ForeColor = System.Drawing.Color.Black
        Me.Btn72.Location = New System.Drawing.Point(336, 88)
        Me.Btn72.Name = "Btn72"
        Me.Btn72.Size = New System.Drawing.Size(60, 60)
        Me.Btn72.TabIndex = 241
        Me.Btn72.Text = "H"
        Me.Btn72.UseVisualStyleBackColor = False
        '
        'btn89
        '
        Me.btn89.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn89.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn89.ForeColor = System.Drawing.Color.Black
        Me.btn89.Location = New System.Drawing.Point(336, 24)
        Me.btn89.Name = "btn89"
        Me.btn89.Size = New System.Drawing.Size(60, 60)
        Me.btn89.TabIndex = 240
        Me.btn89.Text = "Y"
        Me.btn89.UseVisualStyleBackColor = False
        '
        'Btn66
        '
        Me.Btn66.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn66.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn66.ForeColor = System.Drawing.Color.Black
        Me.Btn66.Location = New System.Drawing.Point(272, 152)
        Me.Btn66.Name = "Btn66"
        Me.Btn66.Size = New System.Drawing.Size(60, 60)
        Me.Btn66.TabIndex = 239
        Me.Btn66.Text = "B"
        Me.Btn66.UseVisualStyleBackColor = False
        '
        'Btn86
        '
        Me.Btn86.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn86.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn86.ForeColor = System.Drawing.Color.Black
        Me.Btn86.Location = New System.Drawing.Point(208, 152)
        Me.Btn86.Name = "Btn86"
        Me.Btn86.Size = New System.Drawing.Size(60, 60)
        Me.Btn86.TabIndex = 238
        Me.Btn86.Text = "V"
        Me.Btn86.UseVisualStyleBackColor = False
        '
        'Btn71
        '
        Me.Btn71.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn71.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn71.ForeColor = System.Drawing.Color.Black
        Me.Btn71.Location = New System.Drawing.Point(272, 88)
        Me.Btn71.Name = "Btn71"
        Me.Btn71.Size = New System.Drawing.Size(60, 60)
        Me.Btn71.TabIndex = 237
        Me.Btn71.Text = "G"
        Me.Btn71.UseVisualStyleBackColor = False
        '
        'Btn70
        '
        Me.Btn70.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn70.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn70.ForeColor = System.Drawing.Color.Black
        Me.Btn70.Location = New System.Drawing.Point(208, 88)
        Me.Btn70.Name = "Btn70"
        Me.Btn70.Size = New System.Drawing.Size(60, 60)
        Me.Btn70.TabIndex = 236
        Me.Btn70.Text = "F"
        Me.Btn70.UseVisualStyleBackColor = False
        '
        'Btn84
        '
        Me.Btn84.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn84.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn84.ForeColor = System.Drawing.Color.Black
        Me.Btn84.Location = New System.Drawing.Point(272, 24)
        Me.Btn84.Name = "Btn84"
        Me.Btn84.Size = New System.Drawing.Size(60, 60)
        Me.Btn84.TabIndex = 235
        Me.Btn84.Text = "T"
        Me.Btn84.UseVisualStyleBackColor = False
        '
        'Btn82
        '
        Me.Btn82.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn82.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn82.ForeColor = System.Drawing.Color.Black
        Me.Btn82.Location = New System.Drawing.Point(208, 24)
        Me.Btn82.Name = "Btn82"
        Me.Btn82.Size = New System.Drawing.Size(60, 60)
        Me.Btn82.TabIndex = 234
        Me.Btn82.Text = "R"
        Me.Btn82.UseVisualStyleBackColor = False
        '
        'Btn67
        '
        Me.Btn67.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn67.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn67.ForeColor = System.Drawing.Color.Black
        Me.Btn67.Location = New System.Drawing.Point(144, 152)
        Me.Btn67.Name = "Btn67"
        Me.Btn67.Size = New System.Drawing.Size(60, 60)
        Me.Btn67.TabIndex = 233
        Me.Btn67.Text = "C"
        Me.Btn67.UseVisualStyleBackColor = False
        '
        'Btn88
        '
        Me.Btn88.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn88.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn88.ForeColor = System.Drawing.Color.Black
        Me.Btn88.Location = New System.Drawing.Point(80, 152)
        Me.Btn88.Name = "Btn88"
        Me.Btn88.Size = New System.Drawing.Size(60, 60)
        Me.Btn88.TabIndex = 232
        Me.Btn88.Text = "X"
        Me.Btn88.UseVisualStyleBackColor = False
        '
        'Btn90
        '
        Me.Btn90.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn90.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn90.ForeColor = System.Drawing.Color.Black
        Me.Btn90.Location = New System.Drawing.Point(16, 152)
        Me.Btn90.Name = "Btn90"
        Me.Btn90.Size = New System.Drawing.Size(60, 60)
        Me.Btn90.TabIndex = 231
        Me.Btn90.Text = "Z"
        Me.Btn90.UseVisualStyleBackColor = False
        '
        'Btn68
        '
        Me.Btn68.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn68.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn68.ForeColor = System.Drawing.Color.Black
        Me.Btn68.Location = New System.Drawing.Point(144, 88)
        Me.Btn68.Name = "Btn68"
        Me.Btn68.Size = New System.Drawing.Size(60, 60)
        Me.Btn68.TabIndex = 230
        Me.Btn68.Text = "D"
        Me.Btn68.UseVisualStyleBackColor = False
        '
        'Btn83
        '
        Me.Btn83.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn83.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn83.ForeColor = System.Drawing.Color.Black
        Me.Btn83.Location = New System.Drawing.Point(80, 88)
        Me.Btn83.Name = "Btn83"
        Me.Btn83.Size = New System.Drawing.Size(60, 60)
        Me.Btn83.TabIndex = 229
        Me.Btn83.Text = "S"
        Me.Btn83.UseVisualStyleBackColor = False
        '
        'Btn65
        '
        Me.Btn65.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn65.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn65.ForeColor = System.Drawing.Color.Black
        Me.Btn65.Location = New System.Drawing.Point(16, 88)
        Me.Btn65.Name = "Btn65"
        Me.Btn65.Size = New System.Drawing.Size(60, 60)
        Me.Btn65.TabIndex = 228
        Me.Btn65.Text = "A"
        Me.Btn65.UseVisualStyleBackColor = False
        '
        'Btn69
        '
        Me.Btn69.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn69.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn69.ForeColor = System.Drawing.Color.Black
        Me.Btn69.Location = New System.Drawing.Point(144, 24)
        Me.Btn69.Name = "Btn69"
        Me.Btn69.Size = New System.Drawing.Size(60, 60)
        Me.Btn69.TabIndex = 227
        Me.Btn69.Text = "E"
        Me.Btn69.UseVisualStyleBackColor = False
        '
        'Btn87
        '
        Me.Btn87.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn87.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn87.ForeColor = System.Drawing.Color.Black
        Me.Btn87.Location = New System.Drawing.Point(80, 24)
        Me.Btn87.Name = "Btn87"
        Me.Btn87.Size = New System.Drawing.Size(60, 60)
        Me.Btn87.TabIndex = 226
        Me.Btn87.Text = "W"
        Me.Btn87.UseVisualStyleBackColor = False
        '
        'Btn81
        '
        Me.Btn81.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn81.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn81.ForeColor = System.Drawing.Color.Black
        Me.Btn81.Location = New System.Drawing.Point(16, 24)
        Me.Btn81.Name = "Btn81"
        Me.Btn81.Size = New System.Drawing.Size(60, 60)
        Me.Btn81.TabIndex = 225
        Me.Btn81.Text = "Q"
        Me.Btn81.UseVisualStyleBackColor = False
        '
        'Btn1
        '
        Me.Btn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn1.ForeColor = System.Drawing.Color.Black
        Me.Btn1.Location = New System.Drawing.Point(760, 152)
        Me.Btn1.Name = "Btn1"
        Me.Btn1.Size = New System.Drawing.Size(60, 60)
        Me.Btn1.TabIndex = 223
        Me.Btn1.Text = "1"
        Me.Btn1.UseVisualStyleBackColor = False
        '
        'Btn2
        '
        Me.Btn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2.ForeColor = System.Drawing.Color.Black
        Me.Btn2.Location = New System.Drawing.Point(824, 152)
        Me.Btn2.Name = "Btn2"
        Me.Btn2.Size = New System.Drawing.Size(60, 60)
        Me.Btn2.TabIndex = 222
        Me.Btn2.Text = "2"
        Me.Btn2.UseVisualStyleBackColor = False
        '
        'Btn3
        '
        Me.Btn3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn3.ForeColor = System.Drawing.Color.Black
        Me.Btn3.Location = New System.Drawing.Point(888, 152)
        Me.Btn3.Name = "Btn3"
        Me.Btn3.Size = New System.Drawing.Size(60, 60)
        Me.Btn3.TabIndex = 221
        Me.Btn3.Text = "3"
        Me.Btn3.UseVisualStyleBackColor = False
        '
        'Btn4
        '
        Me.Btn4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn4.ForeColor = System.Drawing.Color.Black
        Me.Btn4.Location = New System.Drawing.Point(760, 88)
        Me.Btn4.Name = "Btn4"
        Me.Btn4.Size = New System.Drawing.Size(60, 60)
        Me.Btn4.TabIndex = 220
        Me.Btn4.Text = "4"
        Me.Btn4.UseVisualStyleBackColor = False
        '
        'Btn5
        '
        Me.Btn5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn5.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn5.ForeColor = System.Drawing.Color.Black
        Me.Btn5.Location = New System.Drawing.Point(824, 88)
        Me.Btn5.Name = "Btn5"
        Me.Btn5.Size = New System.Drawing.Size(60, 60)
        Me.Btn5.TabIndex = 219
        Me.Btn5.Text = "5"
        Me.Btn5.UseVisualStyleBackColor = False
        '
        'Btn6
        '
        Me.Btn6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn6.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn6.ForeColor = System.Drawing.Color.Black
        Me.Btn6.Location = New System.Drawing.Point(888, 88)
        Me.Btn6.Name = "Btn6"
        Me.Btn6.Size = New System.Drawing.Size(60, 60)
        Me.Btn6.TabIndex = 218
        Me.Btn6.Text = "6"
        Me.Btn6.UseVisualStyleBackColor = False
        '
        'Btn7
        '
        Me.Btn7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn7.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn7.ForeColor = System.Drawing.Color.Black
        Me.Btn7.Location = New System.Drawing.Point(760, 24)
        Me.Btn7.Name = "Btn7"
        Me.Btn7.Size = New System.Drawing.Size(60, 60)
        Me.Btn7.TabIndex = 217
        Me.Btn7.Text = "7"
        Me.Btn7.UseVisualStyleBackColor = False
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn8.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.ForeColor = System.Drawing.Color.Black
        Me.btn8.Location = New System.Drawing.Point(824, 24)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(60, 60)
        Me.btn8.TabIndex = 216
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = False
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn9.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.ForeColor = System.Drawing.Color.Black
        Me.btn9.Location = New System.Drawing.Point(888, 24)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(60, 60)
        Me.btn9.TabIndex = 215
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = False
        '
        'Btn0
        '
        Me.Btn0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn0.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn0.ForeColor = System.Drawing.Color.Black
        Me.Btn0.Location = New System.Drawing.Point(760, 216)
        Me.Btn0.Name = "Btn0"
        Me.Btn0.Size = New System.Drawing.Size(188, 60)
        Me.Btn0.TabIndex = 224
        Me.Btn0.Text = "0"
        Me.Btn0.UseVisualStyleBackColor = False
        '
        'Btn76
        '
        Me.Btn76.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn76.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn76.ForeColor = System.Drawing.Color.Black
        Me.Btn76.Location = New System.Drawing.Point(528, 88)
        Me.Btn76.Name = "Btn76"
        Me.Btn76.Size = New System.Drawing.Size(60, 60)
        Me.Btn76.TabIndex = 249
        Me.Btn76.Text = "L"
        Me.Btn76.UseVisualStyleBackColor = False
        '
        'Btn77
        '
        Me.Btn77.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn77.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn77.ForeColor = System.Drawing.Color.Black
        Me.Btn77.Location = New System.Drawing.Point(400, 152)
        Me.Btn77.Name = "Btn77"
        Me.Btn77.Size = New System.Drawing.Size(60, 60)
        Me.Btn77.TabIndex = 250
        Me.Btn77.Text = "M"
        Me.Btn77.UseVisualStyleBackColor = False
        '
        'btnLeft
        '
        Me.btnLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnLeft.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLeft.ForeColor = System.Drawing.Color.Black
        Me.btnLeft.Image = CType(resources.GetObject("btnLeft.Image"), System.Drawing.Image)
        Me.btnLeft.Location = New System.Drawing.Point(464, 216)
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Size = New System.Drawing.Size(60, 60)
        Me.btnLeft.TabIndex = 262
        Me.btnLeft.UseVisualStyleBackColor = False
        '
        'btnRight
        '
        Me.btnRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnRight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRight.ForeColor = System.Drawing.Color.Black
        Me.btnRight.Image = CType(resources.GetObject("btnRight.Image"), System.Drawing.Image)
        Me.btnRight.Location = New System.Drawing.Point(592, 216)
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(60, 60)
        Me.btnRight.TabIndex = 263
        Me.btnRight.UseVisualStyleBackColor = False
        '
        'btnEnter
        '
        Me.btnEnter.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnEnter.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter.ForeColor = System.Drawing.Color.Black
        Me.btnEnter.Location = New System.Drawing.Point(656, 120)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(112, 40)
        Me.btnEnter.TabIndex = 252
        Me.btnEnter.Text = "Enter"
        Me.btnEnter.UseVisualStyleBackColor = False
        '
        'btnDone
        '
        Me.btnDone.BackColor = System.Drawing.SystemColors.Control
        Me.btnDone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDone.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDone.Image = CType(resources.GetObject("btnDone.Image"), System.Drawing.Image)
        Me.btnDone.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDone.Location = New System.Drawing.Point(920, 72)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(72, 72)
        Me.btnDone.TabIndex = 27
        Me.btnDone.Text = "Done"
        Me.btnDone.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDone.UseVisualStyleBackColor = False
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.SystemColors.Control
        Me.pMain.Controls.Add(Me.Panel1)
        Me.pMain.Controls.Add(Me.Label2)
        Me.pMain.Controls.Add(Me.Label1)
        Me.pMain.Controls.Add(Me.btnDone)
        Me.pMain.Controls.Add(Me.btnCancel)
        Me.pMain.Controls.Add(Me.txtMSR)
        Me.pMain.Controls.Add(Me.lblMSR)
        Me.pMain.Controls.Add(Me.GroupBox3)
        Me.pMain.Controls.Add(Me.btnEnter)
        Me.pMain.Location = New System.Drawing.Point(0, 0)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(1016, 744)
        Me.pMain.TabIndex = 232
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblBalance)
        Me.Panel1.Controls.Add(Me.txtBalance)
        Me.Panel1.Controls.Add(Me.lblPayAmt)
        Me.Panel1.Controls.Add(Me.txtPayAmt)
        Me.Panel1.Location = New System.Drawing.Point(192, 160)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(608, 192)
        Me.Panel1.TabIndex = 253
        '
        'lblBalance
        '
        Me.lblBalance.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.ForeColor = System.Drawing.Color.Teal
        Me.lblBalance.Location = New System.Drawing.Point(32, 24)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(168, 24)
        Me.lblBalance.TabIndex = 243
        Me.lblBalance.Text = "Balance"
        Me.lblBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBalance
        '
        Me.txtBalance.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBalance.Location = New System.Drawing.Point(208, 24)
        Me.txtBalance.MaxLength = 3
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.ReadOnly = True
        Me.txtBalance.Size = New System.Drawing.Size(232, 29)
        Me.txtBalance.TabIndex = 242
        Me.txtBalance.Text = "0.00"
        '
        'lblPayAmt
        '
        Me.lblPayAmt.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayAmt.ForeColor = System.Drawing.Color.Teal
        Me.lblPayAmt.Location = New System.Drawing.Point(32, 120)
        Me.lblPayAmt.Name = "lblPayAmt"
        Me.lblPayAmt.Size = New System.Drawing.Size(168, 23)
        Me.lblPayAmt.TabIndex = 239
        Me.lblPayAmt.Text = "Pay Amount"
        Me.lblPayAmt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayAmt
        '
        Me.txtPayAmt.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayAmt.Location = New System.Drawing.Point(208, 120)
        Me.txtPayAmt.MaxLength = 32767
        Me.txtPayAmt.Name = "txtPayAmt"
        Me.txtPayAmt.Size = New System.Drawing.Size(232, 29)
        Me.txtPayAmt.TabIndex = 238
        Me.txtPayAmt.Text = "0.00"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Teal
        Me.Label2.ForeColor = System.Drawing.Color.Teal
        Me.Label2.Location = New System.Drawing.Point(24, 368)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(872, 8)
        Me.Label2.TabIndex = 242
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Teal
        Me.Label1.ForeColor = System.Drawing.Color.Teal
        Me.Label1.Location = New System.Drawing.Point(24, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(872, 8)
        Me.Label1.TabIndex = 241
        '
        'frmPayGiftCard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.GrayText
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ControlBox = False
        Me.Controls.Add(Me.pMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPayGiftCard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox3.ResumeLayout(False)
        Me.pMain.ResumeLayout(False)
        Me.pMain.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSL As System.Windows.Forms.Button
    Friend WithEvents btnRight As System.Windows.Forms.Button
    Friend WithEvents btnLeft As System.Windows.Forms.Button
    Friend WithEvents btnPc As System.Windows.Forms.Button
    Friend WithEvents btnUpperCase As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnDall As System.Windows.Forms.Button
    Friend WithEvents btnCom As System.Windows.Forms.Button
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents btnSpace As System.Windows.Forms.Button
    Friend WithEvents Btn75 As System.Windows.Forms.Button
    Friend WithEvents Btn74 As System.Windows.Forms.Button
    Friend WithEvents Btn80 As System.Windows.Forms.Button
    Friend WithEvents Btn79 As System.Windows.Forms.Button
    Friend WithEvents Btn73 As System.Windows.Forms.Button
    Friend WithEvents Btn85 As System.Windows.Forms.Button
    Friend WithEvents Btn78 As System.Windows.Forms.Button
    Friend WithEvents Btn72 As System.Windows.Forms.Button
    Friend WithEvents btn89 As System.Windows.Forms.Button
    Friend WithEvents Btn66 As System.Windows.Forms.Button
    Friend WithEvents Btn86 As System.Windows.Forms.Button
    Friend WithEvents Btn71 As System.Windows.Forms.Button
    Friend WithEvents Btn70 As System.Windows.Forms.Button
    Friend WithEvents Btn84 As System.Windows.Forms.Button
    Friend WithEvents Btn82 As System.Windows.Forms.Button
    Friend WithEvents Btn67 As System.Windows.Forms.Button
    Friend WithEvents Btn88 As System.Windows.Forms.Button
    Friend WithEvents Btn90 As System.Windows.Forms.Button
    Friend WithEvents Btn68 As System.Windows.Forms.Button
    Friend WithEvents Btn83 As System.Windows.Forms.Button
    Friend WithEvents Btn65 As System.Windows.Forms.Button
    Friend WithEvents Btn69 As System.Windows.Forms.Button
    Friend WithEvents Btn87 As System.Windows.Forms.Button
    Friend WithEvents Btn81 As System.Windows.Forms.Button
    Friend WithEvents Btn1 As System.Windows.Forms.Button
    Friend WithEvents Btn2 As System.Windows.Forms.Button
    Friend WithEvents Btn3 As System.Windows.Forms.Button
    Friend WithEvents Btn4 As System.Windows.Forms.Button
    Friend WithEvents Btn5 As System.Windows.Forms.Button
    Friend WithEvents Btn6 As System.Windows.Forms.Button
    Friend WithEvents Btn7 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents Btn0 As System.Windows.Forms.Button
    Friend WithEvents Btn76 As System.Windows.Forms.Button
    Friend WithEvents Btn77 As System.Windows.Forms.Button
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblMSR As System.Windows.Forms.Label
    Friend WithEvents txtMSR As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnDone As System.Windows.Forms.Button
    Friend WithEvents lblPayAmt As System.Windows.Forms.Label
    Friend WithEvents txtPayAmt As System.Windows.Forms.TextBox
    Friend WithEvents btnCC As System.Windows.Forms.Button
    Friend WithEvents btnQu As System.Windows.Forms.Button
End Class
