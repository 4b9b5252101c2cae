Partial Public Class frmFormula
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFormula))
        Me.tabFormula = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.pHair = New System.Windows.Forms.Panel
        Me.txtCusID = New System.Windows.Forms.TextBox
        Me.btnNew = New System.Windows.Forms.Button
        Me.lblComs = New System.Windows.Forms.Label
        Me.txtComments = New System.Windows.Forms.TextBox
        Me.lblColor = New System.Windows.Forms.Label
        Me.txtColor = New System.Windows.Forms.TextBox
        Me.lblOzs = New System.Windows.Forms.Label
        Me.txtOZ = New System.Windows.Forms.TextBox
        Me.lblProduct = New System.Windows.Forms.Label
        Me.txtProduct = New System.Windows.Forms.TextBox
        Me.chkSupper = New System.Windows.Forms.CheckBox
        Me.chkRegular = New System.Windows.Forms.CheckBox
        Me.chkMild = New System.Windows.Forms.CheckBox
        Me.lblFormula = New System.Windows.Forms.Label
        Me.txtFormula = New System.Windows.Forms.TextBox
        Me.grpPerms = New System.Windows.Forms.GroupBox
        Me.chkAcid = New System.Windows.Forms.CheckBox
        Me.chkExothermic = New System.Windows.Forms.CheckBox
        Me.chkAlkaline = New System.Windows.Forms.CheckBox
        Me.grpColorTreatments = New System.Windows.Forms.GroupBox
        Me.chkHennaBase = New System.Windows.Forms.CheckBox
        Me.chkOther = New System.Windows.Forms.CheckBox
        Me.chkMetallicBase = New System.Windows.Forms.CheckBox
        Me.chkToned = New System.Windows.Forms.CheckBox
        Me.chkHightLights = New System.Windows.Forms.CheckBox
        Me.chkFrosted = New System.Windows.Forms.CheckBox
        Me.chkPermanent = New System.Windows.Forms.CheckBox
        Me.chkBleached = New System.Windows.Forms.CheckBox
        Me.chkSemiPermanent = New System.Windows.Forms.CheckBox
        Me.grpHairTexture = New System.Windows.Forms.GroupBox
        Me.chkFine = New System.Windows.Forms.CheckBox
        Me.chkCoarse = New System.Windows.Forms.CheckBox
        Me.chkMedium = New System.Windows.Forms.CheckBox
        Me.grpPorosity = New System.Windows.Forms.GroupBox
        Me.chkNormal = New System.Windows.Forms.CheckBox
        Me.chkExtraPorous = New System.Windows.Forms.CheckBox
        Me.chkPorous = New System.Windows.Forms.CheckBox
        Me.lblScalpCondRatingComment = New System.Windows.Forms.Label
        Me.txtScalpCondRatingComment = New System.Windows.Forms.TextBox
        Me.lblScalpCondRating = New System.Windows.Forms.Label
        Me.txtScalpCondRating = New System.Windows.Forms.TextBox
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.dgrComments = New System.Windows.Forms.DataGrid
        Me.lblHairCondRatingComment = New System.Windows.Forms.Label
        Me.txtHairCondRatingComment = New System.Windows.Forms.TextBox
        Me.lblHairCondRating = New System.Windows.Forms.Label
        Me.txtHairCondRating = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtCusID1 = New System.Windows.Forms.TextBox
        Me.grpMusdeTone = New System.Windows.Forms.GroupBox
        Me.rdGood = New System.Windows.Forms.RadioButton
        Me.rdFair = New System.Windows.Forms.RadioButton
        Me.rdFallen = New System.Windows.Forms.RadioButton
        Me.grpCondition = New System.Windows.Forms.GroupBox
        Me.rdHealthy = New System.Windows.Forms.RadioButton
        Me.rdUnHealthy = New System.Windows.Forms.RadioButton
        Me.cboFacialHair = New System.Windows.Forms.ComboBox
        Me.lblFacialHair = New System.Windows.Forms.Label
        Me.cboSkinType = New System.Windows.Forms.ComboBox
        Me.cboSkinColor = New System.Windows.Forms.ComboBox
        Me.btnNew1 = New System.Windows.Forms.Button
        Me.lblNotes = New System.Windows.Forms.Label
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.grpExistingCondition = New System.Windows.Forms.GroupBox
        Me.chkPostuleAcne = New System.Windows.Forms.CheckBox
        Me.chkBlackheads = New System.Windows.Forms.CheckBox
        Me.chkEnlargePores = New System.Windows.Forms.CheckBox
        Me.chkWhiteheads = New System.Windows.Forms.CheckBox
        Me.chkFlaking = New System.Windows.Forms.CheckBox
        Me.chkPeeling = New System.Windows.Forms.CheckBox
        Me.chkBlemshes = New System.Windows.Forms.CheckBox
        Me.lblSkinType = New System.Windows.Forms.Label
        Me.btnDelete1 = New System.Windows.Forms.Button
        Me.btnSave1 = New System.Windows.Forms.Button
        Me.btnExit1 = New System.Windows.Forms.Button
        Me.dgrFacial = New System.Windows.Forms.DataGrid
        Me.lblSkinColor = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txt4 = New System.Windows.Forms.TextBox
        Me.txt3 = New System.Windows.Forms.TextBox
        Me.txt2 = New System.Windows.Forms.TextBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.txt1 = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txt7 = New System.Windows.Forms.TextBox
        Me.txt6 = New System.Windows.Forms.TextBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.txt5 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.pMain = New System.Windows.Forms.Panel
        Me.tabFormula.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pHair.SuspendLayout()
        Me.grpPerms.SuspendLayout()
        Me.grpColorTreatments.SuspendLayout()
        Me.grpHairTexture.SuspendLayout()
        Me.grpPorosity.SuspendLayout()
        CType(Me.dgrComments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.grpMusdeTone.SuspendLayout()
        Me.grpCondition.SuspendLayout()
        Me.grpExistingCondition.SuspendLayout()
        CType(Me.dgrFacial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabFormula
        '
        Me.tabFormula.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabFormula.Controls.Add(Me.TabPage1)
        Me.tabFormula.Controls.Add(Me.TabPage3)
        Me.tabFormula.Controls.Add(Me.TabPage2)
        Me.tabFormula.Controls.Add(Me.TabPage4)
        Me.tabFormula.Location = New System.Drawing.Point(10, 15)
        Me.tabFormula.MaximumSize = New System.Drawing.Size(1024, 703)
        Me.tabFormula.Name = "tabFormula"
        Me.tabFormula.SelectedIndex = 0
        Me.tabFormula.Size = New System.Drawing.Size(980, 703)
        Me.tabFormula.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabFormula.TabIndex = 35
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.pHair)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(972, 677)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Hair Formula"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'pHair
        '
        Me.pHair.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pHair.BackColor = System.Drawing.SystemColors.Control
        Me.pHair.Controls.Add(Me.txtCusID)
        Me.pHair.Controls.Add(Me.btnNew)
        Me.pHair.Controls.Add(Me.lblComs)
        Me.pHair.Controls.Add(Me.txtComments)
        Me.pHair.Controls.Add(Me.lblColor)
        Me.pHair.Controls.Add(Me.txtColor)
        Me.pHair.Controls.Add(Me.lblOzs)
        Me.pHair.Controls.Add(Me.txtOZ)
        Me.pHair.Controls.Add(Me.lblProduct)
        Me.pHair.Controls.Add(Me.txtProduct)
        Me.pHair.Controls.Add(Me.chkSupper)
        Me.pHair.Controls.Add(Me.chkRegular)
        Me.pHair.Controls.Add(Me.chkMild)
        Me.pHair.Controls.Add(Me.lblFormula)
        Me.pHair.Controls.Add(Me.txtFormula)
        Me.pHair.Controls.Add(Me.grpPerms)
        Me.pHair.Controls.Add(Me.grpColorTreatments)
        Me.pHair.Controls.Add(Me.grpHairTexture)
        Me.pHair.Controls.Add(Me.grpPorosity)
        Me.pHair.Controls.Add(Me.lblScalpCondRatingComment)
        Me.pHair.Controls.Add(Me.txtScalpCondRatingComment)
        Me.pHair.Controls.Add(Me.lblScalpCondRating)
        Me.pHair.Controls.Add(Me.txtScalpCondRating)
        Me.pHair.Controls.Add(Me.btnDelete)
        Me.pHair.Controls.Add(Me.btnSave)
        Me.pHair.Controls.Add(Me.btnExit)
        Me.pHair.Controls.Add(Me.dgrComments)
        Me.pHair.Controls.Add(Me.lblHairCondRatingComment)
        Me.pHair.Controls.Add(Me.txtHairCondRatingComment)
        Me.pHair.Controls.Add(Me.lblHairCondRating)
        Me.pHair.Controls.Add(Me.txtHairCondRating)
        Me.pHair.Location = New System.Drawing.Point(6, 16)
        Me.pHair.MaximumSize = New System.Drawing.Size(1004, 648)
        Me.pHair.Name = "pHair"
        Me.pHair.Size = New System.Drawing.Size(960, 648)
        Me.pHair.TabIndex = 397
        '
        'txtCusID
        '
        Me.txtCusID.Location = New System.Drawing.Point(25, 4)
        Me.txtCusID.Name = "txtCusID"
        Me.txtCusID.Size = New System.Drawing.Size(100, 20)
        Me.txtCusID.TabIndex = 398
        Me.txtCusID.Visible = False
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(371, 610)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(56, 24)
        Me.btnNew.TabIndex = 45
        Me.btnNew.Text = "New"
        '
        'lblComs
        '
        Me.lblComs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComs.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblComs.Location = New System.Drawing.Point(22, 331)
        Me.lblComs.Name = "lblComs"
        Me.lblComs.Size = New System.Drawing.Size(57, 16)
        Me.lblComs.TabIndex = 42
        Me.lblComs.Text = "Comments"
        Me.lblComs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComments
        '
        Me.txtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComments.Location = New System.Drawing.Point(103, 327)
        Me.txtComments.MaxLength = 255
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(838, 76)
        Me.txtComments.TabIndex = 43
        '
        'lblColor
        '
        Me.lblColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColor.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblColor.Location = New System.Drawing.Point(730, 294)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(57, 16)
        Me.lblColor.TabIndex = 40
        Me.lblColor.Text = "Color"
        Me.lblColor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtColor
        '
        Me.txtColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtColor.Location = New System.Drawing.Point(793, 293)
        Me.txtColor.MaxLength = 28
        Me.txtColor.Name = "txtColor"
        Me.txtColor.Size = New System.Drawing.Size(148, 20)
        Me.txtColor.TabIndex = 41
        '
        'lblOzs
        '
        Me.lblOzs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOzs.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblOzs.Location = New System.Drawing.Point(488, 293)
        Me.lblOzs.Name = "lblOzs"
        Me.lblOzs.Size = New System.Drawing.Size(57, 16)
        Me.lblOzs.TabIndex = 38
        Me.lblOzs.Text = "OZ's"
        Me.lblOzs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOZ
        '
        Me.txtOZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOZ.Location = New System.Drawing.Point(551, 292)
        Me.txtOZ.MaxLength = 28
        Me.txtOZ.Name = "txtOZ"
        Me.txtOZ.Size = New System.Drawing.Size(159, 20)
        Me.txtOZ.TabIndex = 39
        '
        'lblProduct
        '
        Me.lblProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblProduct.Location = New System.Drawing.Point(22, 299)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(57, 16)
        Me.lblProduct.TabIndex = 36
        Me.lblProduct.Text = "Product"
        Me.lblProduct.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProduct
        '
        Me.txtProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProduct.Location = New System.Drawing.Point(103, 295)
        Me.txtProduct.MaxLength = 28
        Me.txtProduct.Name = "txtProduct"
        Me.txtProduct.Size = New System.Drawing.Size(372, 20)
        Me.txtProduct.TabIndex = 37
        '
        'chkSupper
        '
        Me.chkSupper.AutoSize = True
        Me.chkSupper.Location = New System.Drawing.Point(524, 262)
        Me.chkSupper.Name = "chkSupper"
        Me.chkSupper.Size = New System.Drawing.Size(60, 17)
        Me.chkSupper.TabIndex = 33
        Me.chkSupper.Text = "Supper"
        Me.chkSupper.UseVisualStyleBackColor = True
        '
        'chkRegular
        '
        Me.chkRegular.AutoSize = True
        Me.chkRegular.Location = New System.Drawing.Point(834, 262)
        Me.chkRegular.Name = "chkRegular"
        Me.chkRegular.Size = New System.Drawing.Size(63, 17)
        Me.chkRegular.TabIndex = 35
        Me.chkRegular.Text = "Regular"
        Me.chkRegular.UseVisualStyleBackColor = True
        '
        'chkMild
        '
        Me.chkMild.AutoSize = True
        Me.chkMild.Location = New System.Drawing.Point(665, 262)
        Me.chkMild.Name = "chkMild"
        Me.chkMild.Size = New System.Drawing.Size(45, 17)
        Me.chkMild.TabIndex = 34
        Me.chkMild.Text = "Mild"
        Me.chkMild.UseVisualStyleBackColor = True
        '
        'lblFormula
        '
        Me.lblFormula.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormula.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblFormula.Location = New System.Drawing.Point(22, 269)
        Me.lblFormula.Name = "lblFormula"
        Me.lblFormula.Size = New System.Drawing.Size(57, 16)
        Me.lblFormula.TabIndex = 31
        Me.lblFormula.Text = "Formula"
        Me.lblFormula.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFormula
        '
        Me.txtFormula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormula.Location = New System.Drawing.Point(103, 265)
        Me.txtFormula.MaxLength = 28
        Me.txtFormula.Name = "txtFormula"
        Me.txtFormula.Size = New System.Drawing.Size(372, 20)
        Me.txtFormula.TabIndex = 32
        '
        'grpPerms
        '
        Me.grpPerms.Controls.Add(Me.chkAcid)
        Me.grpPerms.Controls.Add(Me.chkExothermic)
        Me.grpPerms.Controls.Add(Me.chkAlkaline)
        Me.grpPerms.Location = New System.Drawing.Point(25, 202)
        Me.grpPerms.Name = "grpPerms"
        Me.grpPerms.Size = New System.Drawing.Size(450, 50)
        Me.grpPerms.TabIndex = 17
        Me.grpPerms.TabStop = False
        Me.grpPerms.Text = "Perms"
        '
        'chkAcid
        '
        Me.chkAcid.AutoSize = True
        Me.chkAcid.Location = New System.Drawing.Point(78, 19)
        Me.chkAcid.Name = "chkAcid"
        Me.chkAcid.Size = New System.Drawing.Size(47, 17)
        Me.chkAcid.TabIndex = 18
        Me.chkAcid.Text = "Acid"
        Me.chkAcid.UseVisualStyleBackColor = True
        '
        'chkExothermic
        '
        Me.chkExothermic.AutoSize = True
        Me.chkExothermic.Location = New System.Drawing.Point(284, 19)
        Me.chkExothermic.Name = "chkExothermic"
        Me.chkExothermic.Size = New System.Drawing.Size(78, 17)
        Me.chkExothermic.TabIndex = 20
        Me.chkExothermic.Text = "Exothermic"
        Me.chkExothermic.UseVisualStyleBackColor = True
        '
        'chkAlkaline
        '
        Me.chkAlkaline.AutoSize = True
        Me.chkAlkaline.Location = New System.Drawing.Point(175, 19)
        Me.chkAlkaline.Name = "chkAlkaline"
        Me.chkAlkaline.Size = New System.Drawing.Size(63, 17)
        Me.chkAlkaline.TabIndex = 19
        Me.chkAlkaline.Text = "Alkaline"
        Me.chkAlkaline.UseVisualStyleBackColor = True
        '
        'grpColorTreatments
        '
        Me.grpColorTreatments.Controls.Add(Me.chkHennaBase)
        Me.grpColorTreatments.Controls.Add(Me.chkOther)
        Me.grpColorTreatments.Controls.Add(Me.chkMetallicBase)
        Me.grpColorTreatments.Controls.Add(Me.chkToned)
        Me.grpColorTreatments.Controls.Add(Me.chkHightLights)
        Me.grpColorTreatments.Controls.Add(Me.chkFrosted)
        Me.grpColorTreatments.Controls.Add(Me.chkPermanent)
        Me.grpColorTreatments.Controls.Add(Me.chkBleached)
        Me.grpColorTreatments.Controls.Add(Me.chkSemiPermanent)
        Me.grpColorTreatments.Location = New System.Drawing.Point(491, 90)
        Me.grpColorTreatments.Name = "grpColorTreatments"
        Me.grpColorTreatments.Size = New System.Drawing.Size(450, 162)
        Me.grpColorTreatments.TabIndex = 21
        Me.grpColorTreatments.TabStop = False
        Me.grpColorTreatments.Text = "Color Treatments"
        '
        'chkHennaBase
        '
        Me.chkHennaBase.AutoSize = True
        Me.chkHennaBase.Location = New System.Drawing.Point(33, 121)
        Me.chkHennaBase.Name = "chkHennaBase"
        Me.chkHennaBase.Size = New System.Drawing.Size(85, 17)
        Me.chkHennaBase.TabIndex = 28
        Me.chkHennaBase.Text = "Henna Base"
        Me.chkHennaBase.UseVisualStyleBackColor = True
        '
        'chkOther
        '
        Me.chkOther.AutoSize = True
        Me.chkOther.Location = New System.Drawing.Point(343, 121)
        Me.chkOther.Name = "chkOther"
        Me.chkOther.Size = New System.Drawing.Size(52, 17)
        Me.chkOther.TabIndex = 30
        Me.chkOther.Text = "Other"
        Me.chkOther.UseVisualStyleBackColor = True
        '
        'chkMetallicBase
        '
        Me.chkMetallicBase.AutoSize = True
        Me.chkMetallicBase.Location = New System.Drawing.Point(174, 121)
        Me.chkMetallicBase.Name = "chkMetallicBase"
        Me.chkMetallicBase.Size = New System.Drawing.Size(89, 17)
        Me.chkMetallicBase.TabIndex = 29
        Me.chkMetallicBase.Text = "Metallic Base"
        Me.chkMetallicBase.UseVisualStyleBackColor = True
        '
        'chkToned
        '
        Me.chkToned.AutoSize = True
        Me.chkToned.Location = New System.Drawing.Point(33, 75)
        Me.chkToned.Name = "chkToned"
        Me.chkToned.Size = New System.Drawing.Size(57, 17)
        Me.chkToned.TabIndex = 25
        Me.chkToned.Text = "Toned"
        Me.chkToned.UseVisualStyleBackColor = True
        '
        'chkHightLights
        '
        Me.chkHightLights.AutoSize = True
        Me.chkHightLights.Location = New System.Drawing.Point(343, 75)
        Me.chkHightLights.Name = "chkHightLights"
        Me.chkHightLights.Size = New System.Drawing.Size(72, 17)
        Me.chkHightLights.TabIndex = 27
        Me.chkHightLights.Text = "Highlights"
        Me.chkHightLights.UseVisualStyleBackColor = True
        '
        'chkFrosted
        '
        Me.chkFrosted.AutoSize = True
        Me.chkFrosted.Location = New System.Drawing.Point(174, 75)
        Me.chkFrosted.Name = "chkFrosted"
        Me.chkFrosted.Size = New System.Drawing.Size(61, 17)
        Me.chkFrosted.TabIndex = 26
        Me.chkFrosted.Text = "Frosted"
        Me.chkFrosted.UseVisualStyleBackColor = True
        '
        'chkPermanent
        '
        Me.chkPermanent.AutoSize = True
        Me.chkPermanent.Location = New System.Drawing.Point(33, 30)
        Me.chkPermanent.Name = "chkPermanent"
        Me.chkPermanent.Size = New System.Drawing.Size(77, 17)
        Me.chkPermanent.TabIndex = 22
        Me.chkPermanent.Text = "Permanent"
        Me.chkPermanent.UseVisualStyleBackColor = True
        '
        'chkBleached
        '
        Me.chkBleached.AutoSize = True
        Me.chkBleached.Location = New System.Drawing.Point(343, 30)
        Me.chkBleached.Name = "chkBleached"
        Me.chkBleached.Size = New System.Drawing.Size(71, 17)
        Me.chkBleached.TabIndex = 24
        Me.chkBleached.Text = "Bleached"
        Me.chkBleached.UseVisualStyleBackColor = True
        '
        'chkSemiPermanent
        '
        Me.chkSemiPermanent.AutoSize = True
        Me.chkSemiPermanent.Location = New System.Drawing.Point(174, 30)
        Me.chkSemiPermanent.Name = "chkSemiPermanent"
        Me.chkSemiPermanent.Size = New System.Drawing.Size(103, 17)
        Me.chkSemiPermanent.TabIndex = 23
        Me.chkSemiPermanent.Text = "Semi-Permanent"
        Me.chkSemiPermanent.UseVisualStyleBackColor = True
        '
        'grpHairTexture
        '
        Me.grpHairTexture.Controls.Add(Me.chkFine)
        Me.grpHairTexture.Controls.Add(Me.chkCoarse)
        Me.grpHairTexture.Controls.Add(Me.chkMedium)
        Me.grpHairTexture.Location = New System.Drawing.Point(25, 146)
        Me.grpHairTexture.Name = "grpHairTexture"
        Me.grpHairTexture.Size = New System.Drawing.Size(450, 50)
        Me.grpHairTexture.TabIndex = 13
        Me.grpHairTexture.TabStop = False
        Me.grpHairTexture.Text = "Hair Texture"
        '
        'chkFine
        '
        Me.chkFine.AutoSize = True
        Me.chkFine.Location = New System.Drawing.Point(78, 19)
        Me.chkFine.Name = "chkFine"
        Me.chkFine.Size = New System.Drawing.Size(46, 17)
        Me.chkFine.TabIndex = 14
        Me.chkFine.Text = "Fine"
        Me.chkFine.UseVisualStyleBackColor = True
        '
        'chkCoarse
        '
        Me.chkCoarse.AutoSize = True
        Me.chkCoarse.Location = New System.Drawing.Point(284, 19)
        Me.chkCoarse.Name = "chkCoarse"
        Me.chkCoarse.Size = New System.Drawing.Size(59, 17)
        Me.chkCoarse.TabIndex = 16
        Me.chkCoarse.Text = "Coarse"
        Me.chkCoarse.UseVisualStyleBackColor = True
        '
        'chkMedium
        '
        Me.chkMedium.AutoSize = True
        Me.chkMedium.Location = New System.Drawing.Point(175, 19)
        Me.chkMedium.Name = "chkMedium"
        Me.chkMedium.Size = New System.Drawing.Size(63, 17)
        Me.chkMedium.TabIndex = 15
        Me.chkMedium.Text = "Medium"
        Me.chkMedium.UseVisualStyleBackColor = True
        '
        'grpPorosity
        '
        Me.grpPorosity.Controls.Add(Me.chkNormal)
        Me.grpPorosity.Controls.Add(Me.chkExtraPorous)
        Me.grpPorosity.Controls.Add(Me.chkPorous)
        Me.grpPorosity.Location = New System.Drawing.Point(25, 90)
        Me.grpPorosity.Name = "grpPorosity"
        Me.grpPorosity.Size = New System.Drawing.Size(450, 47)
        Me.grpPorosity.TabIndex = 9
        Me.grpPorosity.TabStop = False
        Me.grpPorosity.Text = "Porosity"
        '
        'chkNormal
        '
        Me.chkNormal.AutoSize = True
        Me.chkNormal.Location = New System.Drawing.Point(78, 19)
        Me.chkNormal.Name = "chkNormal"
        Me.chkNormal.Size = New System.Drawing.Size(59, 17)
        Me.chkNormal.TabIndex = 10
        Me.chkNormal.Text = "Normal"
        Me.chkNormal.UseVisualStyleBackColor = True
        '
        'chkExtraPorous
        '
        Me.chkExtraPorous.AutoSize = True
        Me.chkExtraPorous.Location = New System.Drawing.Point(284, 19)
        Me.chkExtraPorous.Name = "chkExtraPorous"
        Me.chkExtraPorous.Size = New System.Drawing.Size(86, 17)
        Me.chkExtraPorous.TabIndex = 12
        Me.chkExtraPorous.Text = "Extra Porous"
        Me.chkExtraPorous.UseVisualStyleBackColor = True
        '
        'chkPorous
        '
        Me.chkPorous.AutoSize = True
        Me.chkPorous.Location = New System.Drawing.Point(175, 19)
        Me.chkPorous.Name = "chkPorous"
        Me.chkPorous.Size = New System.Drawing.Size(59, 17)
        Me.chkPorous.TabIndex = 11
        Me.chkPorous.Text = "Porous"
        Me.chkPorous.UseVisualStyleBackColor = True
        '
        'lblScalpCondRatingComment
        '
        Me.lblScalpCondRatingComment.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScalpCondRatingComment.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblScalpCondRatingComment.Location = New System.Drawing.Point(323, 56)
        Me.lblScalpCondRatingComment.Name = "lblScalpCondRatingComment"
        Me.lblScalpCondRatingComment.Size = New System.Drawing.Size(90, 16)
        Me.lblScalpCondRatingComment.TabIndex = 7
        Me.lblScalpCondRatingComment.Text = "Comments"
        Me.lblScalpCondRatingComment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtScalpCondRatingComment
        '
        Me.txtScalpCondRatingComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScalpCondRatingComment.Location = New System.Drawing.Point(419, 55)
        Me.txtScalpCondRatingComment.MaxLength = 28
        Me.txtScalpCondRatingComment.Name = "txtScalpCondRatingComment"
        Me.txtScalpCondRatingComment.Size = New System.Drawing.Size(522, 20)
        Me.txtScalpCondRatingComment.TabIndex = 8
        '
        'lblScalpCondRating
        '
        Me.lblScalpCondRating.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScalpCondRating.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblScalpCondRating.Location = New System.Drawing.Point(4, 56)
        Me.lblScalpCondRating.Name = "lblScalpCondRating"
        Me.lblScalpCondRating.Size = New System.Drawing.Size(163, 16)
        Me.lblScalpCondRating.TabIndex = 5
        Me.lblScalpCondRating.Text = "Scalp Condition Rating(1-10)"
        Me.lblScalpCondRating.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtScalpCondRating
        '
        Me.txtScalpCondRating.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScalpCondRating.Location = New System.Drawing.Point(173, 55)
        Me.txtScalpCondRating.MaxLength = 28
        Me.txtScalpCondRating.Name = "txtScalpCondRating"
        Me.txtScalpCondRating.Size = New System.Drawing.Size(129, 20)
        Me.txtScalpCondRating.TabIndex = 6
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(517, 610)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(56, 24)
        Me.btnDelete.TabIndex = 47
        Me.btnDelete.Text = "Delete"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(444, 610)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(56, 24)
        Me.btnSave.TabIndex = 46
        Me.btnSave.Text = "Save"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(589, 610)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(56, 24)
        Me.btnExit.TabIndex = 48
        Me.btnExit.Text = "Exit"
        '
        'dgrComments
        '
        Me.dgrComments.AllowDrop = True
        Me.dgrComments.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.dgrComments.BackColor = System.Drawing.Color.Gainsboro
        Me.dgrComments.BackgroundColor = System.Drawing.Color.DarkGray
        Me.dgrComments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgrComments.CaptionBackColor = System.Drawing.Color.Olive
        Me.dgrComments.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrComments.CaptionForeColor = System.Drawing.SystemColors.Window
        Me.dgrComments.DataMember = ""
        Me.dgrComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrComments.ForeColor = System.Drawing.Color.Black
        Me.dgrComments.GridLineColor = System.Drawing.Color.Silver
        Me.dgrComments.HeaderBackColor = System.Drawing.Color.Black
        Me.dgrComments.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrComments.HeaderForeColor = System.Drawing.Color.White
        Me.dgrComments.LinkColor = System.Drawing.Color.DarkSlateBlue
        Me.dgrComments.Location = New System.Drawing.Point(25, 409)
        Me.dgrComments.Name = "dgrComments"
        Me.dgrComments.ParentRowsBackColor = System.Drawing.Color.LightGray
        Me.dgrComments.ParentRowsForeColor = System.Drawing.Color.Black
        Me.dgrComments.ReadOnly = True
        Me.dgrComments.SelectionBackColor = System.Drawing.Color.Firebrick
        Me.dgrComments.SelectionForeColor = System.Drawing.Color.White
        Me.dgrComments.Size = New System.Drawing.Size(916, 185)
        Me.dgrComments.TabIndex = 44
        '
        'lblHairCondRatingComment
        '
        Me.lblHairCondRatingComment.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHairCondRatingComment.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblHairCondRatingComment.Location = New System.Drawing.Point(323, 27)
        Me.lblHairCondRatingComment.Name = "lblHairCondRatingComment"
        Me.lblHairCondRatingComment.Size = New System.Drawing.Size(90, 16)
        Me.lblHairCondRatingComment.TabIndex = 3
        Me.lblHairCondRatingComment.Text = "Comments"
        Me.lblHairCondRatingComment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHairCondRatingComment
        '
        Me.txtHairCondRatingComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHairCondRatingComment.Location = New System.Drawing.Point(419, 26)
        Me.txtHairCondRatingComment.MaxLength = 28
        Me.txtHairCondRatingComment.Name = "txtHairCondRatingComment"
        Me.txtHairCondRatingComment.Size = New System.Drawing.Size(522, 20)
        Me.txtHairCondRatingComment.TabIndex = 4
        '
        'lblHairCondRating
        '
        Me.lblHairCondRating.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHairCondRating.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblHairCondRating.Location = New System.Drawing.Point(4, 27)
        Me.lblHairCondRating.Name = "lblHairCondRating"
        Me.lblHairCondRating.Size = New System.Drawing.Size(163, 16)
        Me.lblHairCondRating.TabIndex = 1
        Me.lblHairCondRating.Text = "Hair Condition Rating(1-10)"
        Me.lblHairCondRating.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHairCondRating
        '
        Me.txtHairCondRating.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHairCondRating.Location = New System.Drawing.Point(173, 26)
        Me.txtHairCondRating.MaxLength = 28
        Me.txtHairCondRating.Name = "txtHairCondRating"
        Me.txtHairCondRating.Size = New System.Drawing.Size(129, 20)
        Me.txtHairCondRating.TabIndex = 2
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(972, 677)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Facial Formula"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.txtCusID1)
        Me.Panel2.Controls.Add(Me.grpMusdeTone)
        Me.Panel2.Controls.Add(Me.grpCondition)
        Me.Panel2.Controls.Add(Me.cboFacialHair)
        Me.Panel2.Controls.Add(Me.lblFacialHair)
        Me.Panel2.Controls.Add(Me.cboSkinType)
        Me.Panel2.Controls.Add(Me.cboSkinColor)
        Me.Panel2.Controls.Add(Me.btnNew1)
        Me.Panel2.Controls.Add(Me.lblNotes)
        Me.Panel2.Controls.Add(Me.txtNotes)
        Me.Panel2.Controls.Add(Me.grpExistingCondition)
        Me.Panel2.Controls.Add(Me.lblSkinType)
        Me.Panel2.Controls.Add(Me.btnDelete1)
        Me.Panel2.Controls.Add(Me.btnSave1)
        Me.Panel2.Controls.Add(Me.btnExit1)
        Me.Panel2.Controls.Add(Me.dgrFacial)
        Me.Panel2.Controls.Add(Me.lblSkinColor)
        Me.Panel2.Location = New System.Drawing.Point(14, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(943, 650)
        Me.Panel2.TabIndex = 398
        '
        'txtCusID1
        '
        Me.txtCusID1.Location = New System.Drawing.Point(6, 17)
        Me.txtCusID1.Name = "txtCusID1"
        Me.txtCusID1.Size = New System.Drawing.Size(100, 20)
        Me.txtCusID1.TabIndex = 399
        Me.txtCusID1.Visible = False
        '
        'grpMusdeTone
        '
        Me.grpMusdeTone.Controls.Add(Me.rdGood)
        Me.grpMusdeTone.Controls.Add(Me.rdFair)
        Me.grpMusdeTone.Controls.Add(Me.rdFallen)
        Me.grpMusdeTone.Location = New System.Drawing.Point(475, 201)
        Me.grpMusdeTone.Name = "grpMusdeTone"
        Me.grpMusdeTone.Size = New System.Drawing.Size(318, 51)
        Me.grpMusdeTone.TabIndex = 18
        Me.grpMusdeTone.TabStop = False
        Me.grpMusdeTone.Text = "MusdeTone"
        '
        'rdGood
        '
        Me.rdGood.AutoSize = True
        Me.rdGood.Location = New System.Drawing.Point(48, 24)
        Me.rdGood.Name = "rdGood"
        Me.rdGood.Size = New System.Drawing.Size(51, 17)
        Me.rdGood.TabIndex = 19
        Me.rdGood.TabStop = True
        Me.rdGood.Text = "Good"
        Me.rdGood.UseVisualStyleBackColor = True
        '
        'rdFair
        '
        Me.rdFair.AutoSize = True
        Me.rdFair.Location = New System.Drawing.Point(132, 24)
        Me.rdFair.Name = "rdFair"
        Me.rdFair.Size = New System.Drawing.Size(42, 17)
        Me.rdFair.TabIndex = 20
        Me.rdFair.TabStop = True
        Me.rdFair.Text = "Fair"
        Me.rdFair.UseVisualStyleBackColor = True
        '
        'rdFallen
        '
        Me.rdFallen.AutoSize = True
        Me.rdFallen.Location = New System.Drawing.Point(205, 24)
        Me.rdFallen.Name = "rdFallen"
        Me.rdFallen.Size = New System.Drawing.Size(53, 17)
        Me.rdFallen.TabIndex = 21
        Me.rdFallen.TabStop = True
        Me.rdFallen.Text = "Fallen"
        Me.rdFallen.UseVisualStyleBackColor = True
        '
        'grpCondition
        '
        Me.grpCondition.Controls.Add(Me.rdHealthy)
        Me.grpCondition.Controls.Add(Me.rdUnHealthy)
        Me.grpCondition.Location = New System.Drawing.Point(475, 21)
        Me.grpCondition.Name = "grpCondition"
        Me.grpCondition.Size = New System.Drawing.Size(318, 50)
        Me.grpCondition.TabIndex = 5
        Me.grpCondition.TabStop = False
        Me.grpCondition.Text = "Condition"
        '
        'rdHealthy
        '
        Me.rdHealthy.AutoSize = True
        Me.rdHealthy.Location = New System.Drawing.Point(52, 25)
        Me.rdHealthy.Name = "rdHealthy"
        Me.rdHealthy.Size = New System.Drawing.Size(61, 17)
        Me.rdHealthy.TabIndex = 6
        Me.rdHealthy.TabStop = True
        Me.rdHealthy.Text = "Healthy"
        Me.rdHealthy.UseVisualStyleBackColor = True
        '
        'rdUnHealthy
        '
        Me.rdUnHealthy.AutoSize = True
        Me.rdUnHealthy.Location = New System.Drawing.Point(204, 25)
        Me.rdUnHealthy.Name = "rdUnHealthy"
        Me.rdUnHealthy.Size = New System.Drawing.Size(73, 17)
        Me.rdUnHealthy.TabIndex = 7
        Me.rdUnHealthy.TabStop = True
        Me.rdUnHealthy.Text = "Unhealthy"
        Me.rdUnHealthy.UseVisualStyleBackColor = True
        '
        'cboFacialHair
        '
        Me.cboFacialHair.AutoCompleteCustomSource.AddRange(New String() {"Select", "Normal", "Hyper", "Other"})
        Me.cboFacialHair.FormattingEnabled = True
        Me.cboFacialHair.Items.AddRange(New Object() {"", "Normal", "Hyper", "Other"})
        Me.cboFacialHair.Location = New System.Drawing.Point(183, 203)
        Me.cboFacialHair.Name = "cboFacialHair"
        Me.cboFacialHair.Size = New System.Drawing.Size(266, 21)
        Me.cboFacialHair.TabIndex = 17
        '
        'lblFacialHair
        '
        Me.lblFacialHair.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFacialHair.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblFacialHair.Location = New System.Drawing.Point(15, 204)
        Me.lblFacialHair.Name = "lblFacialHair"
        Me.lblFacialHair.Size = New System.Drawing.Size(163, 16)
        Me.lblFacialHair.TabIndex = 16
        Me.lblFacialHair.Text = "Facial Hair"
        Me.lblFacialHair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboSkinType
        '
        Me.cboSkinType.AutoCompleteCustomSource.AddRange(New String() {"Select", "Normal/Comb", "Sensitive", "Dry", "Mature", "Couperose", "Oily", "Acne"})
        Me.cboSkinType.FormattingEnabled = True
        Me.cboSkinType.Items.AddRange(New Object() {"", "Normal/Comb", "Sensitive", "Dry", "Mature", "Couperose", "Oily", "Acne"})
        Me.cboSkinType.Location = New System.Drawing.Point(183, 50)
        Me.cboSkinType.Name = "cboSkinType"
        Me.cboSkinType.Size = New System.Drawing.Size(266, 21)
        Me.cboSkinType.TabIndex = 4
        '
        'cboSkinColor
        '
        Me.cboSkinColor.AutoCompleteCustomSource.AddRange(New String() {"Select", "Fair", "Very Fair", "Light", "Yellow", "Olive", "Dark", "Red"})
        Me.cboSkinColor.FormattingEnabled = True
        Me.cboSkinColor.Items.AddRange(New Object() {"", "Fair", "Very Fair", "Light", "Yellow", "Olive", "Dark", "Red"})
        Me.cboSkinColor.Location = New System.Drawing.Point(183, 21)
        Me.cboSkinColor.Name = "cboSkinColor"
        Me.cboSkinColor.Size = New System.Drawing.Size(266, 21)
        Me.cboSkinColor.TabIndex = 2
        '
        'btnNew1
        '
        Me.btnNew1.Location = New System.Drawing.Point(334, 611)
        Me.btnNew1.Name = "btnNew1"
        Me.btnNew1.Size = New System.Drawing.Size(56, 24)
        Me.btnNew1.TabIndex = 25
        Me.btnNew1.Text = "New"
        '
        'lblNotes
        '
        Me.lblNotes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotes.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblNotes.Location = New System.Drawing.Point(120, 263)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(57, 16)
        Me.lblNotes.TabIndex = 22
        Me.lblNotes.Text = "Notes"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotes
        '
        Me.txtNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(183, 263)
        Me.txtNotes.MaxLength = 255
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(610, 96)
        Me.txtNotes.TabIndex = 23
        '
        'grpExistingCondition
        '
        Me.grpExistingCondition.Controls.Add(Me.chkPostuleAcne)
        Me.grpExistingCondition.Controls.Add(Me.chkBlackheads)
        Me.grpExistingCondition.Controls.Add(Me.chkEnlargePores)
        Me.grpExistingCondition.Controls.Add(Me.chkWhiteheads)
        Me.grpExistingCondition.Controls.Add(Me.chkFlaking)
        Me.grpExistingCondition.Controls.Add(Me.chkPeeling)
        Me.grpExistingCondition.Controls.Add(Me.chkBlemshes)
        Me.grpExistingCondition.Location = New System.Drawing.Point(184, 77)
        Me.grpExistingCondition.Name = "grpExistingCondition"
        Me.grpExistingCondition.Size = New System.Drawing.Size(609, 112)
        Me.grpExistingCondition.TabIndex = 8
        Me.grpExistingCondition.TabStop = False
        Me.grpExistingCondition.Text = "Existing Conditions"
        '
        'chkPostuleAcne
        '
        Me.chkPostuleAcne.AutoSize = True
        Me.chkPostuleAcne.Location = New System.Drawing.Point(495, 75)
        Me.chkPostuleAcne.Name = "chkPostuleAcne"
        Me.chkPostuleAcne.Size = New System.Drawing.Size(89, 17)
        Me.chkPostuleAcne.TabIndex = 15
        Me.chkPostuleAcne.Text = "Postule Acne"
        Me.chkPostuleAcne.UseVisualStyleBackColor = True
        '
        'chkBlackheads
        '
        Me.chkBlackheads.AutoSize = True
        Me.chkBlackheads.Location = New System.Drawing.Point(33, 75)
        Me.chkBlackheads.Name = "chkBlackheads"
        Me.chkBlackheads.Size = New System.Drawing.Size(82, 17)
        Me.chkBlackheads.TabIndex = 12
        Me.chkBlackheads.Text = "Blackheads"
        Me.chkBlackheads.UseVisualStyleBackColor = True
        '
        'chkEnlargePores
        '
        Me.chkEnlargePores.AutoSize = True
        Me.chkEnlargePores.Location = New System.Drawing.Point(343, 75)
        Me.chkEnlargePores.Name = "chkEnlargePores"
        Me.chkEnlargePores.Size = New System.Drawing.Size(98, 17)
        Me.chkEnlargePores.TabIndex = 14
        Me.chkEnlargePores.Text = "Enlarged Pores"
        Me.chkEnlargePores.UseVisualStyleBackColor = True
        '
        'chkWhiteheads
        '
        Me.chkWhiteheads.AutoSize = True
        Me.chkWhiteheads.Location = New System.Drawing.Point(174, 75)
        Me.chkWhiteheads.Name = "chkWhiteheads"
        Me.chkWhiteheads.Size = New System.Drawing.Size(83, 17)
        Me.chkWhiteheads.TabIndex = 13
        Me.chkWhiteheads.Text = "Whiteheads"
        Me.chkWhiteheads.UseVisualStyleBackColor = True
        '
        'chkFlaking
        '
        Me.chkFlaking.AutoSize = True
        Me.chkFlaking.Location = New System.Drawing.Point(33, 30)
        Me.chkFlaking.Name = "chkFlaking"
        Me.chkFlaking.Size = New System.Drawing.Size(60, 17)
        Me.chkFlaking.TabIndex = 9
        Me.chkFlaking.Text = "Flaking"
        Me.chkFlaking.UseVisualStyleBackColor = True
        '
        'chkPeeling
        '
        Me.chkPeeling.AutoSize = True
        Me.chkPeeling.Location = New System.Drawing.Point(343, 30)
        Me.chkPeeling.Name = "chkPeeling"
        Me.chkPeeling.Size = New System.Drawing.Size(61, 17)
        Me.chkPeeling.TabIndex = 11
        Me.chkPeeling.Text = "Peeling"
        Me.chkPeeling.UseVisualStyleBackColor = True
        '
        'chkBlemshes
        '
        Me.chkBlemshes.AutoSize = True
        Me.chkBlemshes.Location = New System.Drawing.Point(174, 30)
        Me.chkBlemshes.Name = "chkBlemshes"
        Me.chkBlemshes.Size = New System.Drawing.Size(73, 17)
        Me.chkBlemshes.TabIndex = 10
        Me.chkBlemshes.Text = "Blemishes"
        Me.chkBlemshes.UseVisualStyleBackColor = True
        '
        'lblSkinType
        '
        Me.lblSkinType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkinType.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblSkinType.Location = New System.Drawing.Point(116, 50)
        Me.lblSkinType.Name = "lblSkinType"
        Me.lblSkinType.Size = New System.Drawing.Size(61, 16)
        Me.lblSkinType.TabIndex = 3
        Me.lblSkinType.Text = "Skin Type"
        Me.lblSkinType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDelete1
        '
        Me.btnDelete1.Location = New System.Drawing.Point(481, 611)
        Me.btnDelete1.Name = "btnDelete1"
        Me.btnDelete1.Size = New System.Drawing.Size(56, 24)
        Me.btnDelete1.TabIndex = 27
        Me.btnDelete1.Text = "Delete"
        '
        'btnSave1
        '
        Me.btnSave1.Location = New System.Drawing.Point(408, 611)
        Me.btnSave1.Name = "btnSave1"
        Me.btnSave1.Size = New System.Drawing.Size(56, 24)
        Me.btnSave1.TabIndex = 26
        Me.btnSave1.Text = "Save"
        '
        'btnExit1
        '
        Me.btnExit1.Location = New System.Drawing.Point(554, 611)
        Me.btnExit1.Name = "btnExit1"
        Me.btnExit1.Size = New System.Drawing.Size(56, 24)
        Me.btnExit1.TabIndex = 28
        Me.btnExit1.Text = "Exit"
        '
        'dgrFacial
        '
        Me.dgrFacial.AllowDrop = True
        Me.dgrFacial.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.dgrFacial.BackColor = System.Drawing.Color.Gainsboro
        Me.dgrFacial.BackgroundColor = System.Drawing.Color.DarkGray
        Me.dgrFacial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgrFacial.CaptionBackColor = System.Drawing.Color.Olive
        Me.dgrFacial.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrFacial.CaptionForeColor = System.Drawing.SystemColors.Window
        Me.dgrFacial.DataMember = ""
        Me.dgrFacial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrFacial.ForeColor = System.Drawing.Color.Black
        Me.dgrFacial.GridLineColor = System.Drawing.Color.Silver
        Me.dgrFacial.HeaderBackColor = System.Drawing.Color.Black
        Me.dgrFacial.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrFacial.HeaderForeColor = System.Drawing.Color.White
        Me.dgrFacial.LinkColor = System.Drawing.Color.DarkSlateBlue
        Me.dgrFacial.Location = New System.Drawing.Point(36, 370)
        Me.dgrFacial.Name = "dgrFacial"
        Me.dgrFacial.ParentRowsBackColor = System.Drawing.Color.LightGray
        Me.dgrFacial.ParentRowsForeColor = System.Drawing.Color.Black
        Me.dgrFacial.ReadOnly = True
        Me.dgrFacial.SelectionBackColor = System.Drawing.Color.Firebrick
        Me.dgrFacial.SelectionForeColor = System.Drawing.Color.White
        Me.dgrFacial.Size = New System.Drawing.Size(862, 223)
        Me.dgrFacial.TabIndex = 24
        '
        'lblSkinColor
        '
        Me.lblSkinColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkinColor.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblSkinColor.Location = New System.Drawing.Point(102, 21)
        Me.lblSkinColor.Name = "lblSkinColor"
        Me.lblSkinColor.Size = New System.Drawing.Size(75, 16)
        Me.lblSkinColor.TabIndex = 1
        Me.lblSkinColor.Text = "Skin Color"
        Me.lblSkinColor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(972, 677)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Facial Shapes(1)"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.Controls.Add(Me.txt4)
        Me.Panel3.Controls.Add(Me.txt3)
        Me.Panel3.Controls.Add(Me.txt2)
        Me.Panel3.Controls.Add(Me.PictureBox4)
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Controls.Add(Me.txt1)
        Me.Panel3.Location = New System.Drawing.Point(6, 14)
        Me.Panel3.MaximumSize = New System.Drawing.Size(1004, 648)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(960, 648)
        Me.Panel3.TabIndex = 398
        '
        'txt4
        '
        Me.txt4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt4.Location = New System.Drawing.Point(129, 494)
        Me.txt4.MaxLength = 255
        Me.txt4.Multiline = True
        Me.txt4.Name = "txt4"
        Me.txt4.Size = New System.Drawing.Size(816, 119)
        Me.txt4.TabIndex = 50
        '
        'txt3
        '
        Me.txt3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3.Location = New System.Drawing.Point(129, 336)
        Me.txt3.MaxLength = 255
        Me.txt3.Multiline = True
        Me.txt3.Name = "txt3"
        Me.txt3.Size = New System.Drawing.Size(816, 119)
        Me.txt3.TabIndex = 49
        '
        'txt2
        '
        Me.txt2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2.Location = New System.Drawing.Point(129, 179)
        Me.txt2.MaxLength = 255
        Me.txt2.Multiline = True
        Me.txt2.Name = "txt2"
        Me.txt2.Size = New System.Drawing.Size(816, 119)
        Me.txt2.TabIndex = 48
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(15, 493)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(108, 119)
        Me.PictureBox4.TabIndex = 47
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(15, 333)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(108, 119)
        Me.PictureBox3.TabIndex = 46
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(15, 179)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(108, 119)
        Me.PictureBox2.TabIndex = 45
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(15, 26)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(108, 119)
        Me.PictureBox1.TabIndex = 44
        Me.PictureBox1.TabStop = False
        '
        'txt1
        '
        Me.txt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt1.Location = New System.Drawing.Point(129, 26)
        Me.txt1.MaxLength = 255
        Me.txt1.Multiline = True
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(816, 119)
        Me.txt1.TabIndex = 43
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(972, 677)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Facial Shapes(2)"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.txt7)
        Me.Panel4.Controls.Add(Me.txt6)
        Me.Panel4.Controls.Add(Me.PictureBox6)
        Me.Panel4.Controls.Add(Me.PictureBox7)
        Me.Panel4.Controls.Add(Me.PictureBox8)
        Me.Panel4.Controls.Add(Me.txt5)
        Me.Panel4.Location = New System.Drawing.Point(6, 14)
        Me.Panel4.MaximumSize = New System.Drawing.Size(1004, 648)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(960, 648)
        Me.Panel4.TabIndex = 399
        '
        'txt7
        '
        Me.txt7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt7.Location = New System.Drawing.Point(126, 345)
        Me.txt7.MaxLength = 255
        Me.txt7.Multiline = True
        Me.txt7.Name = "txt7"
        Me.txt7.Size = New System.Drawing.Size(816, 119)
        Me.txt7.TabIndex = 49
        '
        'txt6
        '
        Me.txt6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt6.Location = New System.Drawing.Point(126, 188)
        Me.txt6.MaxLength = 255
        Me.txt6.Multiline = True
        Me.txt6.Name = "txt6"
        Me.txt6.Size = New System.Drawing.Size(816, 119)
        Me.txt6.TabIndex = 48
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(12, 342)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(108, 119)
        Me.PictureBox6.TabIndex = 46
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(12, 188)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(108, 119)
        Me.PictureBox7.TabIndex = 45
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(12, 35)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(108, 119)
        Me.PictureBox8.TabIndex = 44
        Me.PictureBox8.TabStop = False
        '
        'txt5
        '
        Me.txt5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt5.Location = New System.Drawing.Point(126, 35)
        Me.txt5.MaxLength = 255
        Me.txt5.Multiline = True
        Me.txt5.Name = "txt5"
        Me.txt5.Size = New System.Drawing.Size(816, 119)
        Me.txt5.TabIndex = 43
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TextBox5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TextBox6)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.CheckBox2)
        Me.Panel1.Controls.Add(Me.CheckBox3)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TextBox7)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.TextBox8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.TextBox9)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.DataGrid1)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.TextBox10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.TextBox11)
        Me.Panel1.Location = New System.Drawing.Point(25, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 648)
        Me.Panel1.TabIndex = 397
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(386, 611)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 24)
        Me.Button1.TabIndex = 45
        Me.Button1.Text = "New"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(49, 326)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 16)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Comments"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(130, 322)
        Me.TextBox3.MaxLength = 255
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(838, 76)
        Me.TextBox3.TabIndex = 43
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label2.Location = New System.Drawing.Point(738, 288)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 16)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Color"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(801, 287)
        Me.TextBox4.MaxLength = 28
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(167, 20)
        Me.TextBox4.TabIndex = 41
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(515, 288)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 16)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "OZ's"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(578, 287)
        Me.TextBox5.MaxLength = 28
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(159, 20)
        Me.TextBox5.TabIndex = 39
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label4.Location = New System.Drawing.Point(49, 294)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 16)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Product"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(130, 290)
        Me.TextBox6.MaxLength = 28
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(372, 20)
        Me.TextBox6.TabIndex = 37
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(551, 262)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(60, 17)
        Me.CheckBox1.TabIndex = 33
        Me.CheckBox1.Text = "Supper"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(861, 265)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox2.TabIndex = 35
        Me.CheckBox2.Text = "Regular"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(692, 263)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(45, 17)
        Me.CheckBox3.TabIndex = 34
        Me.CheckBox3.Text = "Mild"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label5.Location = New System.Drawing.Point(49, 264)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 16)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Formula"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(130, 260)
        Me.TextBox7.MaxLength = 28
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(372, 20)
        Me.TextBox7.TabIndex = 32
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Location = New System.Drawing.Point(52, 197)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(450, 50)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Perms"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(78, 19)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(47, 17)
        Me.CheckBox4.TabIndex = 18
        Me.CheckBox4.Text = "Acid"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(284, 19)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(78, 17)
        Me.CheckBox5.TabIndex = 20
        Me.CheckBox5.Text = "Exothermic"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(175, 19)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox6.TabIndex = 19
        Me.CheckBox6.Text = "Alkaline"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox7)
        Me.GroupBox2.Controls.Add(Me.CheckBox8)
        Me.GroupBox2.Controls.Add(Me.CheckBox9)
        Me.GroupBox2.Controls.Add(Me.CheckBox10)
        Me.GroupBox2.Controls.Add(Me.CheckBox11)
        Me.GroupBox2.Controls.Add(Me.CheckBox12)
        Me.GroupBox2.Controls.Add(Me.CheckBox13)
        Me.GroupBox2.Controls.Add(Me.CheckBox14)
        Me.GroupBox2.Controls.Add(Me.CheckBox15)
        Me.GroupBox2.Location = New System.Drawing.Point(518, 85)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(450, 162)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Color Treatments"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(33, 121)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(85, 17)
        Me.CheckBox7.TabIndex = 28
        Me.CheckBox7.Text = "Henna Base"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(343, 121)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(52, 17)
        Me.CheckBox8.TabIndex = 30
        Me.CheckBox8.Text = "Other"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(174, 121)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(89, 17)
        Me.CheckBox9.TabIndex = 29
        Me.CheckBox9.Text = "Metallic Base"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(33, 75)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(57, 17)
        Me.CheckBox10.TabIndex = 25
        Me.CheckBox10.Text = "Toned"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(343, 75)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(72, 17)
        Me.CheckBox11.TabIndex = 27
        Me.CheckBox11.Text = "Highlights"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(174, 75)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(61, 17)
        Me.CheckBox12.TabIndex = 26
        Me.CheckBox12.Text = "Frosted"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(33, 30)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(77, 17)
        Me.CheckBox13.TabIndex = 22
        Me.CheckBox13.Text = "Permanent"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(343, 30)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(71, 17)
        Me.CheckBox14.TabIndex = 24
        Me.CheckBox14.Text = "Bleached"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(174, 30)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(103, 17)
        Me.CheckBox15.TabIndex = 23
        Me.CheckBox15.Text = "Semi-Permanent"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox16)
        Me.GroupBox3.Controls.Add(Me.CheckBox17)
        Me.GroupBox3.Controls.Add(Me.CheckBox18)
        Me.GroupBox3.Location = New System.Drawing.Point(52, 141)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(450, 50)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Hair Texture"
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(78, 19)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(46, 17)
        Me.CheckBox16.TabIndex = 14
        Me.CheckBox16.Text = "Fine"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(284, 19)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox17.TabIndex = 16
        Me.CheckBox17.Text = "Coarse"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(175, 19)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox18.TabIndex = 15
        Me.CheckBox18.Text = "Medium"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox19)
        Me.GroupBox4.Controls.Add(Me.CheckBox20)
        Me.GroupBox4.Controls.Add(Me.CheckBox21)
        Me.GroupBox4.Location = New System.Drawing.Point(52, 85)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(450, 47)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Porosity"
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(78, 19)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox19.TabIndex = 10
        Me.CheckBox19.Text = "Normal"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(284, 19)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(86, 17)
        Me.CheckBox20.TabIndex = 12
        Me.CheckBox20.Text = "Extra Porous"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(175, 19)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox21.TabIndex = 11
        Me.CheckBox21.Text = "Porous"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label6.Location = New System.Drawing.Point(350, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Comments"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(446, 50)
        Me.TextBox8.MaxLength = 28
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(522, 20)
        Me.TextBox8.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label7.Location = New System.Drawing.Point(31, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(163, 16)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Scalp Condition Rating(1-10)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(200, 50)
        Me.TextBox9.MaxLength = 28
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(129, 20)
        Me.TextBox9.TabIndex = 6
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(536, 611)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(48, 24)
        Me.Button2.TabIndex = 47
        Me.Button2.Text = "Delete"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(463, 611)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(48, 24)
        Me.Button3.TabIndex = 46
        Me.Button3.Text = "Save"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(609, 611)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(56, 24)
        Me.Button4.TabIndex = 48
        Me.Button4.Text = "Exit"
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowDrop = True
        Me.DataGrid1.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.DataGrid1.BackColor = System.Drawing.Color.Gainsboro
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.DarkGray
        Me.DataGrid1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataGrid1.CaptionBackColor = System.Drawing.Color.Olive
        Me.DataGrid1.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid1.CaptionForeColor = System.Drawing.SystemColors.Window
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.DataGrid1.ForeColor = System.Drawing.Color.Black
        Me.DataGrid1.GridLineColor = System.Drawing.Color.Silver
        Me.DataGrid1.HeaderBackColor = System.Drawing.Color.Black
        Me.DataGrid1.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.DataGrid1.HeaderForeColor = System.Drawing.Color.White
        Me.DataGrid1.LinkColor = System.Drawing.Color.DarkSlateBlue
        Me.DataGrid1.Location = New System.Drawing.Point(52, 404)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ParentRowsBackColor = System.Drawing.Color.LightGray
        Me.DataGrid1.ParentRowsForeColor = System.Drawing.Color.Black
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.SelectionBackColor = System.Drawing.Color.Firebrick
        Me.DataGrid1.SelectionForeColor = System.Drawing.Color.White
        Me.DataGrid1.Size = New System.Drawing.Size(916, 192)
        Me.DataGrid1.TabIndex = 44
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label8.Location = New System.Drawing.Point(350, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Comments"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(446, 21)
        Me.TextBox10.MaxLength = 28
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(522, 20)
        Me.TextBox10.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label9.Location = New System.Drawing.Point(31, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(163, 16)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Hair Condition Rating(1-10)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(200, 21)
        Me.TextBox11.MaxLength = 28
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(129, 20)
        Me.TextBox11.TabIndex = 2
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.SystemColors.Window
        Me.pMain.Controls.Add(Me.tabFormula)
        Me.pMain.Location = New System.Drawing.Point(12, 12)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(1000, 744)
        Me.pMain.TabIndex = 36
        '
        'frmFormula
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.pMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmFormula"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tabFormula.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.pHair.ResumeLayout(False)
        Me.pHair.PerformLayout()
        Me.grpPerms.ResumeLayout(False)
        Me.grpPerms.PerformLayout()
        Me.grpColorTreatments.ResumeLayout(False)
        Me.grpColorTreatments.PerformLayout()
        Me.grpHairTexture.ResumeLayout(False)
        Me.grpHairTexture.PerformLayout()
        Me.grpPorosity.ResumeLayout(False)
        Me.grpPorosity.PerformLayout()
        CType(Me.dgrComments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.grpMusdeTone.ResumeLayout(False)
        Me.grpMusdeTone.PerformLayout()
        Me.grpCondition.ResumeLayout(False)
        Me.grpCondition.PerformLayout()
        Me.grpExistingCondition.ResumeLayout(False)
        Me.grpExistingCondition.PerformLayout()
        CType(Me.dgrFacial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents pHair As System.Windows.Forms.Panel
    Friend WithEvents txtCusID As System.Windows.Forms.TextBox
    Friend WithEvents chkExtraPorous As System.Windows.Forms.CheckBox
    Friend WithEvents chkPorous As System.Windows.Forms.CheckBox
    Friend WithEvents lblScalpCondRatingComment As System.Windows.Forms.Label
    Friend WithEvents txtScalpCondRatingComment As System.Windows.Forms.TextBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents dgrComments As System.Windows.Forms.DataGrid
    Friend WithEvents lblHairCondRatingComment As System.Windows.Forms.Label
    Friend WithEvents txtHairCondRatingComment As System.Windows.Forms.TextBox
    Friend WithEvents lblHairCondRating As System.Windows.Forms.Label
    Friend WithEvents txtHairCondRating As System.Windows.Forms.TextBox
    Friend WithEvents txtCusID1 As System.Windows.Forms.TextBox
    Friend WithEvents grpMusdeTone As System.Windows.Forms.GroupBox
    Friend WithEvents rdGood As System.Windows.Forms.RadioButton
    Friend WithEvents rdFair As System.Windows.Forms.RadioButton
    Friend WithEvents rdFallen As System.Windows.Forms.RadioButton
    Friend WithEvents grpCondition As System.Windows.Forms.GroupBox
    Friend WithEvents rdHealthy As System.Windows.Forms.RadioButton
    Friend WithEvents rdUnHealthy As System.Windows.Forms.RadioButton
    Friend WithEvents cboFacialHair As System.Windows.Forms.ComboBox
    Friend WithEvents lblFacialHair As System.Windows.Forms.Label
    Friend WithEvents cboSkinType As System.Windows.Forms.ComboBox
    Friend WithEvents cboSkinColor As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txt4 As System.Windows.Forms.TextBox
    Friend WithEvents txt3 As System.Windows.Forms.TextBox
    Friend WithEvents txt2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txt7 As System.Windows.Forms.TextBox
    Friend WithEvents txt6 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents txt5 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents pMain As System.Windows.Forms.Panel
End Class
