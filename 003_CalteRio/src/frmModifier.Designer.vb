Partial Class frmModifier
    Inherits System.Windows.Forms.Form

    ' Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tvwInfo As System.Windows.Forms.TreeView
    Friend WithEvents txtECategory As System.Windows.Forms.TextBox
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    '--- Right panel to add or modify records
    Friend WithEvents tabEdit As System.Windows.Forms.TabControl
    '--- Tab control 
    Friend WithEvents tabCategory As System.Windows.Forms.TabPage
    Friend WithEvents tabMenu As System.Windows.Forms.TabPage
    '-- Category
    Friend WithEvents btnCategorySave As System.Windows.Forms.Button
    Friend WithEvents btnCategoryCancel As System.Windows.Forms.Button
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents grpPrinter As System.Windows.Forms.GroupBox
    Friend WithEvents chkWine As System.Windows.Forms.CheckBox
    Friend WithEvents chkSushi As System.Windows.Forms.CheckBox
    Friend WithEvents chkPackage As System.Windows.Forms.CheckBox
    Friend WithEvents chkChef As System.Windows.Forms.CheckBox
    Friend WithEvents chkFryer As System.Windows.Forms.CheckBox
    Friend WithEvents chkReceipt As System.Windows.Forms.CheckBox
    '-- Menu
    Friend WithEvents btnMenuSave As System.Windows.Forms.Button
    Friend WithEvents btnMenuCancel As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents tabModifier As System.Windows.Forms.TabPage
    Friend WithEvents chkMWine As System.Windows.Forms.CheckBox
    Friend WithEvents chkMSushi As System.Windows.Forms.CheckBox
    Friend WithEvents chkMPackage As System.Windows.Forms.CheckBox
    Friend WithEvents chkMChef As System.Windows.Forms.CheckBox
    Friend WithEvents chkMFryer As System.Windows.Forms.CheckBox
    Friend WithEvents chkMReceipt As System.Windows.Forms.CheckBox
    Friend WithEvents btnMCancel As System.Windows.Forms.Button
    Friend WithEvents pModifyer As System.Windows.Forms.Panel
    Friend WithEvents chkSmall As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegular As System.Windows.Forms.CheckBox
    Friend WithEvents chkLarge As System.Windows.Forms.CheckBox
    Friend WithEvents chkMTax As System.Windows.Forms.CheckBox
    Friend WithEvents grpMPrinter As System.Windows.Forms.GroupBox
    Friend WithEvents grpMPrice As System.Windows.Forms.GroupBox
    Friend WithEvents txtCategoryEnglish As System.Windows.Forms.TextBox
    Friend WithEvents txtCategoryChinese As System.Windows.Forms.TextBox
    Friend WithEvents txtModifierEnglish As System.Windows.Forms.TextBox
    Friend WithEvents txtModifierChinese As System.Windows.Forms.TextBox
    Friend WithEvents txtMInPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtMOutPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtSInPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtRInPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtLInPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtSOutPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtROutPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtLOutPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtMenuEnglish As System.Windows.Forms.TextBox
    Friend WithEvents txtMenuChinese As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblCategory As System.Windows.Forms.Label
    Friend WithEvents lblCate As System.Windows.Forms.Label
    Friend WithEvents lblSCate As System.Windows.Forms.Label
    Friend WithEvents lblMEnglish As System.Windows.Forms.Label
    Friend WithEvents lblMSName As System.Windows.Forms.Label
    Friend WithEvents lblMTakeOut As System.Windows.Forms.Label
    Friend WithEvents lblMEatIn As System.Windows.Forms.Label
    Friend WithEvents lblTakeOut As System.Windows.Forms.Label
    Friend WithEvents lblEatIn As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents ChkTax As System.Windows.Forms.CheckBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblEnglish As System.Windows.Forms.Label
    Friend WithEvents lblSName As System.Windows.Forms.Label
    Friend WithEvents chkMPRT9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMPRT7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMPRT8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMPRT10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPRT10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPRT9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPRT7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPRT8 As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmModifier))
        Me.tvwInfo = New System.Windows.Forms.TreeView
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.lblCategory = New System.Windows.Forms.Label
        Me.txtECategory = New System.Windows.Forms.TextBox
        Me.btnFilter = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.tabEdit = New System.Windows.Forms.TabControl
        Me.tabCategory = New System.Windows.Forms.TabPage
        Me.txtCategoryChinese = New System.Windows.Forms.TextBox
        Me.txtCategoryEnglish = New System.Windows.Forms.TextBox
        Me.lblCate = New System.Windows.Forms.Label
        Me.lblSCate = New System.Windows.Forms.Label
        Me.btnCategorySave = New System.Windows.Forms.Button
        Me.btnCategoryCancel = New System.Windows.Forms.Button
        Me.tabModifier = New System.Windows.Forms.TabPage
        Me.txtModifierChinese = New System.Windows.Forms.TextBox
        Me.txtModifierEnglish = New System.Windows.Forms.TextBox
        Me.chkMTax = New System.Windows.Forms.CheckBox
        Me.grpMPrinter = New System.Windows.Forms.GroupBox
        Me.chkMPRT10 = New System.Windows.Forms.CheckBox
        Me.chkMPRT9 = New System.Windows.Forms.CheckBox
        Me.chkMPRT7 = New System.Windows.Forms.CheckBox
        Me.chkMPRT8 = New System.Windows.Forms.CheckBox
        Me.chkMWine = New System.Windows.Forms.CheckBox
        Me.chkMPackage = New System.Windows.Forms.CheckBox
        Me.chkMChef = New System.Windows.Forms.CheckBox
        Me.chkMFryer = New System.Windows.Forms.CheckBox
        Me.chkMReceipt = New System.Windows.Forms.CheckBox
        Me.chkMSushi = New System.Windows.Forms.CheckBox
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnMCancel = New System.Windows.Forms.Button
        Me.lblMEnglish = New System.Windows.Forms.Label
        Me.lblMSName = New System.Windows.Forms.Label
        Me.grpMPrice = New System.Windows.Forms.GroupBox
        Me.txtMOutPrice = New System.Windows.Forms.TextBox
        Me.txtMInPrice = New System.Windows.Forms.TextBox
        Me.lblMTakeOut = New System.Windows.Forms.Label
        Me.lblMEatIn = New System.Windows.Forms.Label
        Me.tabMenu = New System.Windows.Forms.TabPage
        Me.txtMenuChinese = New System.Windows.Forms.TextBox
        Me.txtMenuEnglish = New System.Windows.Forms.TextBox
        Me.txtLOutPrice = New System.Windows.Forms.TextBox
        Me.txtROutPrice = New System.Windows.Forms.TextBox
        Me.txtSOutPrice = New System.Windows.Forms.TextBox
        Me.txtLInPrice = New System.Windows.Forms.TextBox
        Me.txtRInPrice = New System.Windows.Forms.TextBox
        Me.txtSInPrice = New System.Windows.Forms.TextBox
        Me.chkLarge = New System.Windows.Forms.CheckBox
        Me.chkRegular = New System.Windows.Forms.CheckBox
        Me.chkSmall = New System.Windows.Forms.CheckBox
        Me.lblTakeOut = New System.Windows.Forms.Label
        Me.lblEatIn = New System.Windows.Forms.Label
        Me.lblSize = New System.Windows.Forms.Label
        Me.btnMenuSave = New System.Windows.Forms.Button
        Me.btnMenuCancel = New System.Windows.Forms.Button
        Me.grpPrinter = New System.Windows.Forms.GroupBox
        Me.chkPRT10 = New System.Windows.Forms.CheckBox
        Me.chkPRT9 = New System.Windows.Forms.CheckBox
        Me.chkPRT7 = New System.Windows.Forms.CheckBox
        Me.chkPRT8 = New System.Windows.Forms.CheckBox
        Me.chkWine = New System.Windows.Forms.CheckBox
        Me.chkSushi = New System.Windows.Forms.CheckBox
        Me.chkPackage = New System.Windows.Forms.CheckBox
        Me.chkChef = New System.Windows.Forms.CheckBox
        Me.chkFryer = New System.Windows.Forms.CheckBox
        Me.chkReceipt = New System.Windows.Forms.CheckBox
        Me.ChkTax = New System.Windows.Forms.CheckBox
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.lblCode = New System.Windows.Forms.Label
        Me.lblEnglish = New System.Windows.Forms.Label
        Me.lblSName = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.pModifyer = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.tabEdit.SuspendLayout()
        Me.tabCategory.SuspendLayout()
        Me.tabModifier.SuspendLayout()
        Me.grpMPrinter.SuspendLayout()
        Me.grpMPrice.SuspendLayout()
        Me.tabMenu.SuspendLayout()
        Me.grpPrinter.SuspendLayout()
        Me.pModifyer.SuspendLayout()
        Me.SuspendLayout()
        '
        'tvwInfo
        '
        Me.tvwInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvwInfo.ContextMenu = Me.ContextMenu1
        Me.tvwInfo.ImageIndex = -1
        Me.tvwInfo.Location = New System.Drawing.Point(32, 88)
        Me.tvwInfo.Name = "tvwInfo"
        Me.tvwInfo.SelectedImageIndex = -1
        Me.tvwInfo.Size = New System.Drawing.Size(344, 464)
        Me.tvwInfo.TabIndex = 3
        '
        'lblCategory
        '
        Me.lblCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategory.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCategory.Location = New System.Drawing.Point(40, 48)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(152, 16)
        Me.lblCategory.TabIndex = 0
        Me.lblCategory.Text = "Category English Name"
        Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtECategory
        '
        Me.txtECategory.Location = New System.Drawing.Point(200, 48)
        Me.txtECategory.Name = "txtECategory"
        Me.txtECategory.Size = New System.Drawing.Size(176, 20)
        Me.txtECategory.TabIndex = 1
        Me.txtECategory.Text = ""
        '
        'btnFilter
        '
        Me.btnFilter.Location = New System.Drawing.Point(384, 48)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(72, 23)
        Me.btnFilter.TabIndex = 2
        Me.btnFilter.Text = "Apply Filter"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.tabEdit)
        Me.GroupBox1.Location = New System.Drawing.Point(384, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 472)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'tabEdit
        '
        Me.tabEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tabEdit.Controls.Add(Me.tabCategory)
        Me.tabEdit.Controls.Add(Me.tabModifier)
        Me.tabEdit.Controls.Add(Me.tabMenu)
        Me.tabEdit.Location = New System.Drawing.Point(8, 16)
        Me.tabEdit.Name = "tabEdit"
        Me.tabEdit.SelectedIndex = 0
        Me.tabEdit.Size = New System.Drawing.Size(438, 448)
        Me.tabEdit.TabIndex = 5
        '
        'tabCategory
        '
        Me.tabCategory.Controls.Add(Me.txtCategoryChinese)
        Me.tabCategory.Controls.Add(Me.txtCategoryEnglish)
        Me.tabCategory.Controls.Add(Me.lblCate)
        Me.tabCategory.Controls.Add(Me.lblSCate)
        Me.tabCategory.Controls.Add(Me.btnCategorySave)
        Me.tabCategory.Controls.Add(Me.btnCategoryCancel)
        Me.tabCategory.Location = New System.Drawing.Point(4, 22)
        Me.tabCategory.Name = "tabCategory"
        Me.tabCategory.Size = New System.Drawing.Size(430, 422)
        Me.tabCategory.TabIndex = 0
        Me.tabCategory.Text = "Category"
        Me.tabCategory.ToolTipText = "Edit Category"
        '
        'txtCategoryChinese
        '
        Me.txtCategoryChinese.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCategoryChinese.Location = New System.Drawing.Point(152, 152)
        Me.txtCategoryChinese.Name = "txtCategoryChinese"
        Me.txtCategoryChinese.Size = New System.Drawing.Size(224, 20)
        Me.txtCategoryChinese.TabIndex = 46
        Me.txtCategoryChinese.Text = ""
        '
        'txtCategoryEnglish
        '
        Me.txtCategoryEnglish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCategoryEnglish.Location = New System.Drawing.Point(152, 80)
        Me.txtCategoryEnglish.Name = "txtCategoryEnglish"
        Me.txtCategoryEnglish.Size = New System.Drawing.Size(224, 20)
        Me.txtCategoryEnglish.TabIndex = 45
        Me.txtCategoryEnglish.Text = ""
        '
        'lblCate
        '
        Me.lblCate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCate.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCate.Location = New System.Drawing.Point(48, 80)
        Me.lblCate.Name = "lblCate"
        Me.lblCate.Size = New System.Drawing.Size(96, 16)
        Me.lblCate.TabIndex = 44
        Me.lblCate.Text = "English "
        Me.lblCate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSCate
        '
        Me.lblSCate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSCate.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblSCate.Location = New System.Drawing.Point(40, 152)
        Me.lblSCate.Name = "lblSCate"
        Me.lblSCate.Size = New System.Drawing.Size(104, 16)
        Me.lblSCate.TabIndex = 43
        Me.lblSCate.Text = "Second Language"
        Me.lblSCate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCategorySave
        '
        Me.btnCategorySave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCategorySave.Location = New System.Drawing.Point(152, 312)
        Me.btnCategorySave.Name = "btnCategorySave"
        Me.btnCategorySave.Size = New System.Drawing.Size(56, 24)
        Me.btnCategorySave.TabIndex = 15
        Me.btnCategorySave.Text = "Update"
        '
        'btnCategoryCancel
        '
        Me.btnCategoryCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCategoryCancel.Location = New System.Drawing.Point(224, 312)
        Me.btnCategoryCancel.Name = "btnCategoryCancel"
        Me.btnCategoryCancel.Size = New System.Drawing.Size(56, 24)
        Me.btnCategoryCancel.TabIndex = 16
        Me.btnCategoryCancel.Text = "Cancel"
        '
        'tabModifier
        '
        Me.tabModifier.Controls.Add(Me.txtModifierChinese)
        Me.tabModifier.Controls.Add(Me.txtModifierEnglish)
        Me.tabModifier.Controls.Add(Me.chkMTax)
        Me.tabModifier.Controls.Add(Me.grpMPrinter)
        Me.tabModifier.Controls.Add(Me.btnUpdate)
        Me.tabModifier.Controls.Add(Me.btnAdd)
        Me.tabModifier.Controls.Add(Me.btnMCancel)
        Me.tabModifier.Controls.Add(Me.lblMEnglish)
        Me.tabModifier.Controls.Add(Me.lblMSName)
        Me.tabModifier.Controls.Add(Me.grpMPrice)
        Me.tabModifier.Location = New System.Drawing.Point(4, 22)
        Me.tabModifier.Name = "tabModifier"
        Me.tabModifier.Size = New System.Drawing.Size(430, 422)
        Me.tabModifier.TabIndex = 1
        Me.tabModifier.Text = "Category/Menu Modifier"
        Me.tabModifier.ToolTipText = "Edit Category Modifier"
        Me.tabModifier.Visible = False
        '
        'txtModifierChinese
        '
        Me.txtModifierChinese.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModifierChinese.Location = New System.Drawing.Point(128, 72)
        Me.txtModifierChinese.MaxLength = 24
        Me.txtModifierChinese.Name = "txtModifierChinese"
        Me.txtModifierChinese.Size = New System.Drawing.Size(264, 20)
        Me.txtModifierChinese.TabIndex = 129
        Me.txtModifierChinese.Text = ""
        '
        'txtModifierEnglish
        '
        Me.txtModifierEnglish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModifierEnglish.Location = New System.Drawing.Point(128, 40)
        Me.txtModifierEnglish.MaxLength = 24
        Me.txtModifierEnglish.Name = "txtModifierEnglish"
        Me.txtModifierEnglish.Size = New System.Drawing.Size(264, 20)
        Me.txtModifierEnglish.TabIndex = 128
        Me.txtModifierEnglish.Text = ""
        '
        'chkMTax
        '
        Me.chkMTax.Checked = True
        Me.chkMTax.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMTax.ForeColor = System.Drawing.SystemColors.Desktop
        Me.chkMTax.Location = New System.Drawing.Point(128, 136)
        Me.chkMTax.Name = "chkMTax"
        Me.chkMTax.Size = New System.Drawing.Size(48, 16)
        Me.chkMTax.TabIndex = 127
        Me.chkMTax.Text = "Tax"
        '
        'grpMPrinter
        '
        Me.grpMPrinter.Controls.Add(Me.chkMPRT10)
        Me.grpMPrinter.Controls.Add(Me.chkMPRT9)
        Me.grpMPrinter.Controls.Add(Me.chkMPRT7)
        Me.grpMPrinter.Controls.Add(Me.chkMPRT8)
        Me.grpMPrinter.Controls.Add(Me.chkMWine)
        Me.grpMPrinter.Controls.Add(Me.chkMPackage)
        Me.grpMPrinter.Controls.Add(Me.chkMChef)
        Me.grpMPrinter.Controls.Add(Me.chkMFryer)
        Me.grpMPrinter.Controls.Add(Me.chkMReceipt)
        Me.grpMPrinter.Controls.Add(Me.chkMSushi)
        Me.grpMPrinter.ForeColor = System.Drawing.SystemColors.Desktop
        Me.grpMPrinter.Location = New System.Drawing.Point(32, 272)
        Me.grpMPrinter.Name = "grpMPrinter"
        Me.grpMPrinter.Size = New System.Drawing.Size(360, 88)
        Me.grpMPrinter.TabIndex = 126
        Me.grpMPrinter.TabStop = False
        Me.grpMPrinter.Text = "Select Printer"
        Me.grpMPrinter.Visible = False
        '
        'chkMPRT10
        '
        Me.chkMPRT10.Location = New System.Drawing.Point(272, 88)
        Me.chkMPRT10.Name = "chkMPRT10"
        Me.chkMPRT10.Size = New System.Drawing.Size(64, 24)
        Me.chkMPRT10.TabIndex = 14
        Me.chkMPRT10.Text = "PRT10"
        '
        'chkMPRT9
        '
        Me.chkMPRT9.Location = New System.Drawing.Point(192, 88)
        Me.chkMPRT9.Name = "chkMPRT9"
        Me.chkMPRT9.Size = New System.Drawing.Size(64, 24)
        Me.chkMPRT9.TabIndex = 13
        Me.chkMPRT9.Text = "PRT9"
        '
        'chkMPRT7
        '
        Me.chkMPRT7.Location = New System.Drawing.Point(32, 88)
        Me.chkMPRT7.Name = "chkMPRT7"
        Me.chkMPRT7.Size = New System.Drawing.Size(64, 24)
        Me.chkMPRT7.TabIndex = 12
        Me.chkMPRT7.Text = "PRT7"
        '
        'chkMPRT8
        '
        Me.chkMPRT8.Location = New System.Drawing.Point(112, 88)
        Me.chkMPRT8.Name = "chkMPRT8"
        Me.chkMPRT8.Size = New System.Drawing.Size(64, 24)
        Me.chkMPRT8.TabIndex = 11
        Me.chkMPRT8.Text = "PRT8"
        '
        'chkMWine
        '
        Me.chkMWine.Location = New System.Drawing.Point(272, 24)
        Me.chkMWine.Name = "chkMWine"
        Me.chkMWine.Size = New System.Drawing.Size(62, 24)
        Me.chkMWine.TabIndex = 10
        Me.chkMWine.Text = "Wine"
        '
        'chkMPackage
        '
        Me.chkMPackage.Location = New System.Drawing.Point(272, 56)
        Me.chkMPackage.Name = "chkMPackage"
        Me.chkMPackage.Size = New System.Drawing.Size(80, 24)
        Me.chkMPackage.TabIndex = 8
        Me.chkMPackage.Text = "Package"
        Me.chkMPackage.Visible = False
        '
        'chkMChef
        '
        Me.chkMChef.Location = New System.Drawing.Point(112, 24)
        Me.chkMChef.Name = "chkMChef"
        Me.chkMChef.Size = New System.Drawing.Size(62, 24)
        Me.chkMChef.TabIndex = 7
        Me.chkMChef.Text = "Chef"
        '
        'chkMFryer
        '
        Me.chkMFryer.Location = New System.Drawing.Point(32, 24)
        Me.chkMFryer.Name = "chkMFryer"
        Me.chkMFryer.Size = New System.Drawing.Size(62, 24)
        Me.chkMFryer.TabIndex = 6
        Me.chkMFryer.Text = "Fryer"
        '
        'chkMReceipt
        '
        Me.chkMReceipt.Location = New System.Drawing.Point(192, 56)
        Me.chkMReceipt.Name = "chkMReceipt"
        Me.chkMReceipt.Size = New System.Drawing.Size(72, 24)
        Me.chkMReceipt.TabIndex = 5
        Me.chkMReceipt.Text = "Receipt"
        Me.chkMReceipt.Visible = False
        '
        'chkMSushi
        '
        Me.chkMSushi.Location = New System.Drawing.Point(192, 24)
        Me.chkMSushi.Name = "chkMSushi"
        Me.chkMSushi.Size = New System.Drawing.Size(62, 24)
        Me.chkMSushi.TabIndex = 9
        Me.chkMSushi.Text = "Sushi"
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUpdate.Location = New System.Drawing.Point(184, 376)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(64, 24)
        Me.btnUpdate.TabIndex = 12
        Me.btnUpdate.Text = "Save"
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.Location = New System.Drawing.Point(104, 376)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(64, 24)
        Me.btnAdd.TabIndex = 11
        Me.btnAdd.Text = "Add New"
        '
        'btnMCancel
        '
        Me.btnMCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMCancel.Location = New System.Drawing.Point(264, 376)
        Me.btnMCancel.Name = "btnMCancel"
        Me.btnMCancel.Size = New System.Drawing.Size(64, 24)
        Me.btnMCancel.TabIndex = 13
        Me.btnMCancel.Text = "Cancel"
        '
        'lblMEnglish
        '
        Me.lblMEnglish.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMEnglish.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblMEnglish.Location = New System.Drawing.Point(24, 40)
        Me.lblMEnglish.Name = "lblMEnglish"
        Me.lblMEnglish.Size = New System.Drawing.Size(96, 16)
        Me.lblMEnglish.TabIndex = 48
        Me.lblMEnglish.Text = "English "
        Me.lblMEnglish.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMSName
        '
        Me.lblMSName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSName.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblMSName.Location = New System.Drawing.Point(24, 72)
        Me.lblMSName.Name = "lblMSName"
        Me.lblMSName.Size = New System.Drawing.Size(96, 16)
        Me.lblMSName.TabIndex = 45
        Me.lblMSName.Text = "Second Language"
        Me.lblMSName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpMPrice
        '
        Me.grpMPrice.Controls.Add(Me.txtMOutPrice)
        Me.grpMPrice.Controls.Add(Me.txtMInPrice)
        Me.grpMPrice.Controls.Add(Me.lblMTakeOut)
        Me.grpMPrice.Controls.Add(Me.lblMEatIn)
        Me.grpMPrice.ForeColor = System.Drawing.SystemColors.Desktop
        Me.grpMPrice.Location = New System.Drawing.Point(32, 160)
        Me.grpMPrice.Name = "grpMPrice"
        Me.grpMPrice.Size = New System.Drawing.Size(360, 88)
        Me.grpMPrice.TabIndex = 32
        Me.grpMPrice.TabStop = False
        Me.grpMPrice.Text = "Price"
        '
        'txtMOutPrice
        '
        Me.txtMOutPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMOutPrice.Location = New System.Drawing.Point(128, 56)
        Me.txtMOutPrice.Name = "txtMOutPrice"
        Me.txtMOutPrice.Size = New System.Drawing.Size(96, 20)
        Me.txtMOutPrice.TabIndex = 18
        Me.txtMOutPrice.Text = ""
        '
        'txtMInPrice
        '
        Me.txtMInPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMInPrice.Location = New System.Drawing.Point(128, 24)
        Me.txtMInPrice.Name = "txtMInPrice"
        Me.txtMInPrice.Size = New System.Drawing.Size(96, 20)
        Me.txtMInPrice.TabIndex = 17
        Me.txtMInPrice.Text = ""
        '
        'lblMTakeOut
        '
        Me.lblMTakeOut.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMTakeOut.Location = New System.Drawing.Point(56, 56)
        Me.lblMTakeOut.Name = "lblMTakeOut"
        Me.lblMTakeOut.Size = New System.Drawing.Size(64, 16)
        Me.lblMTakeOut.TabIndex = 9
        Me.lblMTakeOut.Text = "Take Out  "
        Me.lblMTakeOut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMEatIn
        '
        Me.lblMEatIn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMEatIn.Location = New System.Drawing.Point(56, 24)
        Me.lblMEatIn.Name = "lblMEatIn"
        Me.lblMEatIn.Size = New System.Drawing.Size(64, 16)
        Me.lblMEatIn.TabIndex = 10
        Me.lblMEatIn.Text = "Eat In "
        Me.lblMEatIn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabMenu
        '
        Me.tabMenu.Controls.Add(Me.txtMenuChinese)
        Me.tabMenu.Controls.Add(Me.txtMenuEnglish)
        Me.tabMenu.Controls.Add(Me.txtLOutPrice)
        Me.tabMenu.Controls.Add(Me.txtROutPrice)
        Me.tabMenu.Controls.Add(Me.txtSOutPrice)
        Me.tabMenu.Controls.Add(Me.txtLInPrice)
        Me.tabMenu.Controls.Add(Me.txtRInPrice)
        Me.tabMenu.Controls.Add(Me.txtSInPrice)
        Me.tabMenu.Controls.Add(Me.chkLarge)
        Me.tabMenu.Controls.Add(Me.chkRegular)
        Me.tabMenu.Controls.Add(Me.chkSmall)
        Me.tabMenu.Controls.Add(Me.lblTakeOut)
        Me.tabMenu.Controls.Add(Me.lblEatIn)
        Me.tabMenu.Controls.Add(Me.lblSize)
        Me.tabMenu.Controls.Add(Me.btnMenuSave)
        Me.tabMenu.Controls.Add(Me.btnMenuCancel)
        Me.tabMenu.Controls.Add(Me.grpPrinter)
        Me.tabMenu.Controls.Add(Me.ChkTax)
        Me.tabMenu.Controls.Add(Me.txtCode)
        Me.tabMenu.Controls.Add(Me.lblCode)
        Me.tabMenu.Controls.Add(Me.lblEnglish)
        Me.tabMenu.Controls.Add(Me.lblSName)
        Me.tabMenu.Location = New System.Drawing.Point(4, 22)
        Me.tabMenu.Name = "tabMenu"
        Me.tabMenu.Size = New System.Drawing.Size(430, 422)
        Me.tabMenu.TabIndex = 2
        Me.tabMenu.Text = "Menu"
        Me.tabMenu.ToolTipText = "Edit Menu"
        Me.tabMenu.Visible = False
        '
        'txtMenuChinese
        '
        Me.txtMenuChinese.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMenuChinese.Location = New System.Drawing.Point(136, 88)
        Me.txtMenuChinese.Name = "txtMenuChinese"
        Me.txtMenuChinese.Size = New System.Drawing.Size(232, 20)
        Me.txtMenuChinese.TabIndex = 143
        Me.txtMenuChinese.Text = ""
        '
        'txtMenuEnglish
        '
        Me.txtMenuEnglish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMenuEnglish.Location = New System.Drawing.Point(136, 56)
        Me.txtMenuEnglish.Name = "txtMenuEnglish"
        Me.txtMenuEnglish.Size = New System.Drawing.Size(232, 20)
        Me.txtMenuEnglish.TabIndex = 142
        Me.txtMenuEnglish.Text = ""
        '
        'txtLOutPrice
        '
        Me.txtLOutPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLOutPrice.Location = New System.Drawing.Point(296, 208)
        Me.txtLOutPrice.Name = "txtLOutPrice"
        Me.txtLOutPrice.Size = New System.Drawing.Size(72, 20)
        Me.txtLOutPrice.TabIndex = 141
        Me.txtLOutPrice.Text = ""
        '
        'txtROutPrice
        '
        Me.txtROutPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtROutPrice.Location = New System.Drawing.Point(296, 184)
        Me.txtROutPrice.Name = "txtROutPrice"
        Me.txtROutPrice.Size = New System.Drawing.Size(72, 20)
        Me.txtROutPrice.TabIndex = 140
        Me.txtROutPrice.Text = ""
        '
        'txtSOutPrice
        '
        Me.txtSOutPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSOutPrice.Location = New System.Drawing.Point(296, 160)
        Me.txtSOutPrice.Name = "txtSOutPrice"
        Me.txtSOutPrice.Size = New System.Drawing.Size(72, 20)
        Me.txtSOutPrice.TabIndex = 139
        Me.txtSOutPrice.Text = ""
        '
        'txtLInPrice
        '
        Me.txtLInPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLInPrice.Location = New System.Drawing.Point(168, 208)
        Me.txtLInPrice.Name = "txtLInPrice"
        Me.txtLInPrice.Size = New System.Drawing.Size(72, 20)
        Me.txtLInPrice.TabIndex = 138
        Me.txtLInPrice.Text = ""
        '
        'txtRInPrice
        '
        Me.txtRInPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRInPrice.Location = New System.Drawing.Point(168, 184)
        Me.txtRInPrice.Name = "txtRInPrice"
        Me.txtRInPrice.Size = New System.Drawing.Size(72, 20)
        Me.txtRInPrice.TabIndex = 137
        Me.txtRInPrice.Text = ""
        '
        'txtSInPrice
        '
        Me.txtSInPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSInPrice.Location = New System.Drawing.Point(168, 160)
        Me.txtSInPrice.Name = "txtSInPrice"
        Me.txtSInPrice.Size = New System.Drawing.Size(72, 20)
        Me.txtSInPrice.TabIndex = 136
        Me.txtSInPrice.Text = ""
        '
        'chkLarge
        '
        Me.chkLarge.ForeColor = System.Drawing.SystemColors.Desktop
        Me.chkLarge.Location = New System.Drawing.Point(56, 208)
        Me.chkLarge.Name = "chkLarge"
        Me.chkLarge.Size = New System.Drawing.Size(56, 16)
        Me.chkLarge.TabIndex = 11
        Me.chkLarge.Text = "Large"
        '
        'chkRegular
        '
        Me.chkRegular.ForeColor = System.Drawing.SystemColors.Desktop
        Me.chkRegular.Location = New System.Drawing.Point(56, 184)
        Me.chkRegular.Name = "chkRegular"
        Me.chkRegular.Size = New System.Drawing.Size(72, 16)
        Me.chkRegular.TabIndex = 10
        Me.chkRegular.Text = "Reqular"
        '
        'chkSmall
        '
        Me.chkSmall.ForeColor = System.Drawing.SystemColors.Desktop
        Me.chkSmall.Location = New System.Drawing.Point(56, 160)
        Me.chkSmall.Name = "chkSmall"
        Me.chkSmall.Size = New System.Drawing.Size(64, 16)
        Me.chkSmall.TabIndex = 9
        Me.chkSmall.Text = "Small"
        '
        'lblTakeOut
        '
        Me.lblTakeOut.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTakeOut.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTakeOut.Location = New System.Drawing.Point(296, 136)
        Me.lblTakeOut.Name = "lblTakeOut"
        Me.lblTakeOut.Size = New System.Drawing.Size(80, 16)
        Me.lblTakeOut.TabIndex = 126
        Me.lblTakeOut.Text = "Take Out Price"
        '
        'lblEatIn
        '
        Me.lblEatIn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEatIn.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblEatIn.Location = New System.Drawing.Point(168, 136)
        Me.lblEatIn.Name = "lblEatIn"
        Me.lblEatIn.Size = New System.Drawing.Size(64, 16)
        Me.lblEatIn.TabIndex = 12
        Me.lblEatIn.Text = "Eat In Price"
        '
        'lblSize
        '
        Me.lblSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSize.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblSize.Location = New System.Drawing.Point(56, 136)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(32, 16)
        Me.lblSize.TabIndex = 8
        Me.lblSize.Text = "Size"
        '
        'btnMenuSave
        '
        Me.btnMenuSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMenuSave.Location = New System.Drawing.Point(152, 384)
        Me.btnMenuSave.Name = "btnMenuSave"
        Me.btnMenuSave.Size = New System.Drawing.Size(56, 24)
        Me.btnMenuSave.TabIndex = 121
        Me.btnMenuSave.Text = "Update"
        '
        'btnMenuCancel
        '
        Me.btnMenuCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMenuCancel.Location = New System.Drawing.Point(240, 384)
        Me.btnMenuCancel.Name = "btnMenuCancel"
        Me.btnMenuCancel.Size = New System.Drawing.Size(56, 24)
        Me.btnMenuCancel.TabIndex = 122
        Me.btnMenuCancel.Text = "Cancel"
        '
        'grpPrinter
        '
        Me.grpPrinter.Controls.Add(Me.chkPRT10)
        Me.grpPrinter.Controls.Add(Me.chkPRT9)
        Me.grpPrinter.Controls.Add(Me.chkPRT7)
        Me.grpPrinter.Controls.Add(Me.chkPRT8)
        Me.grpPrinter.Controls.Add(Me.chkWine)
        Me.grpPrinter.Controls.Add(Me.chkSushi)
        Me.grpPrinter.Controls.Add(Me.chkPackage)
        Me.grpPrinter.Controls.Add(Me.chkChef)
        Me.grpPrinter.Controls.Add(Me.chkFryer)
        Me.grpPrinter.Controls.Add(Me.chkReceipt)
        Me.grpPrinter.ForeColor = System.Drawing.SystemColors.Desktop
        Me.grpPrinter.Location = New System.Drawing.Point(32, 240)
        Me.grpPrinter.Name = "grpPrinter"
        Me.grpPrinter.Size = New System.Drawing.Size(368, 128)
        Me.grpPrinter.TabIndex = 120
        Me.grpPrinter.TabStop = False
        Me.grpPrinter.Text = "Select Printer"
        '
        'chkPRT10
        '
        Me.chkPRT10.Location = New System.Drawing.Point(280, 88)
        Me.chkPRT10.Name = "chkPRT10"
        Me.chkPRT10.Size = New System.Drawing.Size(64, 24)
        Me.chkPRT10.TabIndex = 18
        Me.chkPRT10.Text = "PRT10"
        '
        'chkPRT9
        '
        Me.chkPRT9.Location = New System.Drawing.Point(200, 88)
        Me.chkPRT9.Name = "chkPRT9"
        Me.chkPRT9.Size = New System.Drawing.Size(64, 24)
        Me.chkPRT9.TabIndex = 17
        Me.chkPRT9.Text = "PRT9"
        '
        'chkPRT7
        '
        Me.chkPRT7.Location = New System.Drawing.Point(24, 88)
        Me.chkPRT7.Name = "chkPRT7"
        Me.chkPRT7.Size = New System.Drawing.Size(72, 24)
        Me.chkPRT7.TabIndex = 16
        Me.chkPRT7.Text = "PRT7"
        '
        'chkPRT8
        '
        Me.chkPRT8.Location = New System.Drawing.Point(112, 88)
        Me.chkPRT8.Name = "chkPRT8"
        Me.chkPRT8.Size = New System.Drawing.Size(72, 24)
        Me.chkPRT8.TabIndex = 15
        Me.chkPRT8.Text = "PRT8"
        '
        'chkWine
        '
        Me.chkWine.Location = New System.Drawing.Point(112, 24)
        Me.chkWine.Name = "chkWine"
        Me.chkWine.Size = New System.Drawing.Size(80, 24)
        Me.chkWine.TabIndex = 5
        Me.chkWine.Text = "Wine"
        '
        'chkSushi
        '
        Me.chkSushi.Location = New System.Drawing.Point(280, 24)
        Me.chkSushi.Name = "chkSushi"
        Me.chkSushi.Size = New System.Drawing.Size(64, 24)
        Me.chkSushi.TabIndex = 4
        Me.chkSushi.Text = "Sushi"
        '
        'chkPackage
        '
        Me.chkPackage.Location = New System.Drawing.Point(288, 56)
        Me.chkPackage.Name = "chkPackage"
        Me.chkPackage.Size = New System.Drawing.Size(72, 24)
        Me.chkPackage.TabIndex = 3
        Me.chkPackage.Text = "Package"
        Me.chkPackage.Visible = False
        '
        'chkChef
        '
        Me.chkChef.Location = New System.Drawing.Point(24, 24)
        Me.chkChef.Name = "chkChef"
        Me.chkChef.Size = New System.Drawing.Size(72, 24)
        Me.chkChef.TabIndex = 2
        Me.chkChef.Text = "Chef"
        '
        'chkFryer
        '
        Me.chkFryer.Location = New System.Drawing.Point(200, 24)
        Me.chkFryer.Name = "chkFryer"
        Me.chkFryer.Size = New System.Drawing.Size(72, 24)
        Me.chkFryer.TabIndex = 1
        Me.chkFryer.Text = "Fryer"
        '
        'chkReceipt
        '
        Me.chkReceipt.Location = New System.Drawing.Point(208, 56)
        Me.chkReceipt.Name = "chkReceipt"
        Me.chkReceipt.Size = New System.Drawing.Size(64, 24)
        Me.chkReceipt.TabIndex = 0
        Me.chkReceipt.Text = "Receipt"
        Me.chkReceipt.Visible = False
        '
        'ChkTax
        '
        Me.ChkTax.ForeColor = System.Drawing.SystemColors.Desktop
        Me.ChkTax.Location = New System.Drawing.Point(320, 24)
        Me.ChkTax.Name = "ChkTax"
        Me.ChkTax.Size = New System.Drawing.Size(48, 16)
        Me.ChkTax.TabIndex = 3
        Me.ChkTax.Text = "Tax"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(136, 24)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(48, 20)
        Me.txtCode.TabIndex = 2
        Me.txtCode.Text = ""
        '
        'lblCode
        '
        Me.lblCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCode.Location = New System.Drawing.Point(40, 24)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(88, 16)
        Me.lblCode.TabIndex = 1
        Me.lblCode.Text = "Code"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEnglish
        '
        Me.lblEnglish.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnglish.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblEnglish.Location = New System.Drawing.Point(48, 56)
        Me.lblEnglish.Name = "lblEnglish"
        Me.lblEnglish.Size = New System.Drawing.Size(80, 16)
        Me.lblEnglish.TabIndex = 4
        Me.lblEnglish.Text = "English "
        Me.lblEnglish.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSName
        '
        Me.lblSName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSName.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblSName.Location = New System.Drawing.Point(24, 88)
        Me.lblSName.Name = "lblSName"
        Me.lblSName.Size = New System.Drawing.Size(104, 16)
        Me.lblSName.TabIndex = 6
        Me.lblSName.Text = "Second Language"
        Me.lblSName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(472, 48)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(72, 23)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Exit"
        '
        'pModifyer
        '
        Me.pModifyer.Controls.Add(Me.lblTitle)
        Me.pModifyer.Controls.Add(Me.lblCategory)
        Me.pModifyer.Controls.Add(Me.txtECategory)
        Me.pModifyer.Controls.Add(Me.tvwInfo)
        Me.pModifyer.Controls.Add(Me.btnFilter)
        Me.pModifyer.Controls.Add(Me.btnClose)
        Me.pModifyer.Controls.Add(Me.GroupBox1)
        Me.pModifyer.Location = New System.Drawing.Point(16, 16)
        Me.pModifyer.Name = "pModifyer"
        Me.pModifyer.Size = New System.Drawing.Size(872, 592)
        Me.pModifyer.TabIndex = 6
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTitle.Location = New System.Drawing.Point(352, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(144, 24)
        Me.lblTitle.TabIndex = 73
        Me.lblTitle.Text = "Combo Setting"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmModifier
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(904, 622)
        Me.Controls.Add(Me.pModifyer)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmModifier"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.tabEdit.ResumeLayout(False)
        Me.tabCategory.ResumeLayout(False)
        Me.tabModifier.ResumeLayout(False)
        Me.grpMPrinter.ResumeLayout(False)
        Me.grpMPrice.ResumeLayout(False)
        Me.tabMenu.ResumeLayout(False)
        Me.grpPrinter.ResumeLayout(False)
        Me.pModifyer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
