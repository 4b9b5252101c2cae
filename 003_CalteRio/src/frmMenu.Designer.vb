Partial Public Class frmMenu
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
	Friend WithEvents lblBackBar As System.Windows.Forms.Label
	Friend WithEvents lblServiceTime As System.Windows.Forms.Label
	Friend WithEvents txtServiceTime As System.Windows.Forms.TextBox
	Friend WithEvents txtBackBar As System.Windows.Forms.TextBox
	Friend WithEvents btnCategory As System.Windows.Forms.Button
       Friend WithEvents txtPrice As System.Windows.Forms.TextBox

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

       Friend WithEvents dgrMenu As System.Windows.Forms.DataGrid
       Friend WithEvents dgrCategory As System.Windows.Forms.DataGrid
       Friend WithEvents btnExit As System.Windows.Forms.Button
       Friend WithEvents ChkTax As System.Windows.Forms.CheckBox
	Friend WithEvents chkPackage As System.Windows.Forms.CheckBox
	Friend WithEvents chkReceipt As System.Windows.Forms.CheckBox
	Friend WithEvents grpMenuDetail As System.Windows.Forms.GroupBox
	Friend WithEvents lblCode As System.Windows.Forms.Label
	Friend WithEvents lblEnglish As System.Windows.Forms.Label
	Friend WithEvents lblChinese As System.Windows.Forms.Label
	Friend WithEvents lblEatIn As System.Windows.Forms.Label
	Friend WithEvents btnSort As System.Windows.Forms.Button
	Friend WithEvents btnSave As System.Windows.Forms.Button
	Friend WithEvents LPReceipt As System.Windows.Forms.Button
	Friend WithEvents LPPackage As System.Windows.Forms.Button
	Friend WithEvents txtCode As System.Windows.Forms.TextBox
	Friend WithEvents txtEnglish As System.Windows.Forms.TextBox
	Friend WithEvents txtChinese As System.Windows.Forms.TextBox
	Friend WithEvents pMain As System.Windows.Forms.Panel
	Friend WithEvents lblColor As System.Windows.Forms.Label
	Friend WithEvents cboColor As mkc_ColorCombobox
	Friend WithEvents btnNew As System.Windows.Forms.Button
	Friend WithEvents btnDelete As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
           Me.btnSort = New System.Windows.Forms.Button
           Me.btnSave = New System.Windows.Forms.Button
           Me.btnExit = New System.Windows.Forms.Button
           Me.grpMenuDetail = New System.Windows.Forms.GroupBox
           Me.txtBackBar = New System.Windows.Forms.TextBox
           Me.txtPrice = New System.Windows.Forms.TextBox
           Me.txtServiceTime = New System.Windows.Forms.TextBox
           Me.lblServiceTime = New System.Windows.Forms.Label
           Me.lblBackBar = New System.Windows.Forms.Label
           Me.lblColor = New System.Windows.Forms.Label
           Me.txtChinese = New System.Windows.Forms.TextBox
           Me.txtEnglish = New System.Windows.Forms.TextBox
           Me.txtCode = New System.Windows.Forms.TextBox
           Me.ChkTax = New System.Windows.Forms.CheckBox
           Me.lblCode = New System.Windows.Forms.Label
           Me.lblChinese = New System.Windows.Forms.Label
           Me.lblEnglish = New System.Windows.Forms.Label
           Me.lblEatIn = New System.Windows.Forms.Label
           Me.chkPackage = New System.Windows.Forms.CheckBox
           Me.chkReceipt = New System.Windows.Forms.CheckBox
           Me.dgrMenu = New System.Windows.Forms.DataGrid
           Me.dgrCategory = New System.Windows.Forms.DataGrid
           Me.LPReceipt = New System.Windows.Forms.Button
           Me.LPPackage = New System.Windows.Forms.Button
           Me.pMain = New System.Windows.Forms.Panel
           Me.btnCategory = New System.Windows.Forms.Button
           Me.btnDelete = New System.Windows.Forms.Button
           Me.btnNew = New System.Windows.Forms.Button
           Me.cboColor = New mkc_ColorCombobox
           Me.grpMenuDetail.SuspendLayout()
           CType(Me.dgrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.dgrCategory, System.ComponentModel.ISupportInitialize).BeginInit()
           Me.pMain.SuspendLayout()
           Me.SuspendLayout()
           '
           'btnSort
           '
           Me.btnSort.Location = New System.Drawing.Point(756, 688)
           Me.btnSort.Name = "btnSort"
           Me.btnSort.Size = New System.Drawing.Size(56, 24)
           Me.btnSort.TabIndex = 22
           Me.btnSort.Text = "Sort"
           Me.btnSort.Visible = False
           '
           'btnSave
           '
           Me.btnSave.Enabled = False
           Me.btnSave.Location = New System.Drawing.Point(622, 688)
           Me.btnSave.Name = "btnSave"
           Me.btnSave.Size = New System.Drawing.Size(56, 24)
           Me.btnSave.TabIndex = 20
           Me.btnSave.Text = "Save"
           '
           'btnExit
           '
           Me.btnExit.Location = New System.Drawing.Point(684, 688)
           Me.btnExit.Name = "btnExit"
           Me.btnExit.Size = New System.Drawing.Size(56, 24)
           Me.btnExit.TabIndex = 21
           Me.btnExit.Text = "Exit"
           '
           'grpMenuDetail
           '
           Me.grpMenuDetail.BackColor = System.Drawing.SystemColors.Control
           Me.grpMenuDetail.Controls.Add(Me.txtBackBar)
           Me.grpMenuDetail.Controls.Add(Me.txtPrice)
           Me.grpMenuDetail.Controls.Add(Me.txtServiceTime)
           Me.grpMenuDetail.Controls.Add(Me.lblServiceTime)
           Me.grpMenuDetail.Controls.Add(Me.lblBackBar)
           Me.grpMenuDetail.Controls.Add(Me.lblColor)
           Me.grpMenuDetail.Controls.Add(Me.cboColor)
           Me.grpMenuDetail.Controls.Add(Me.txtChinese)
           Me.grpMenuDetail.Controls.Add(Me.txtEnglish)
           Me.grpMenuDetail.Controls.Add(Me.txtCode)
           Me.grpMenuDetail.Controls.Add(Me.ChkTax)
           Me.grpMenuDetail.Controls.Add(Me.lblCode)
           Me.grpMenuDetail.Controls.Add(Me.lblChinese)
           Me.grpMenuDetail.Controls.Add(Me.lblEnglish)
           Me.grpMenuDetail.Controls.Add(Me.lblEatIn)
           Me.grpMenuDetail.Enabled = False
           Me.grpMenuDetail.ForeColor = System.Drawing.SystemColors.Desktop
           Me.grpMenuDetail.Location = New System.Drawing.Point(233, 32)
           Me.grpMenuDetail.Name = "grpMenuDetail"
           Me.grpMenuDetail.Size = New System.Drawing.Size(708, 144)
           Me.grpMenuDetail.TabIndex = 2
           Me.grpMenuDetail.TabStop = False
           '
           'txtBackBar
           '
           Me.txtBackBar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           Me.txtBackBar.Location = New System.Drawing.Point(562, 94)
           Me.txtBackBar.MaxLength = 20
           Me.txtBackBar.Name = "txtBackBar"
           Me.txtBackBar.Size = New System.Drawing.Size(123, 20)
           Me.txtBackBar.TabIndex = 12
           '
           'txtPrice
           '
           Me.txtPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           Me.txtPrice.Location = New System.Drawing.Point(117, 93)
           Me.txtPrice.MaxLength = 20
           Me.txtPrice.Name = "txtPrice"
           Me.txtPrice.Size = New System.Drawing.Size(137, 20)
           Me.txtPrice.TabIndex = 14
           '
           'txtServiceTime
           '
           Me.txtServiceTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           Me.txtServiceTime.Location = New System.Drawing.Point(562, 67)
           Me.txtServiceTime.MaxLength = 20
           Me.txtServiceTime.Name = "txtServiceTime"
           Me.txtServiceTime.Size = New System.Drawing.Size(121, 20)
           Me.txtServiceTime.TabIndex = 8
           '
           'lblServiceTime
           '
           Me.lblServiceTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           Me.lblServiceTime.ForeColor = System.Drawing.SystemColors.Desktop
           Me.lblServiceTime.Location = New System.Drawing.Point(414, 67)
           Me.lblServiceTime.Name = "lblServiceTime"
           Me.lblServiceTime.Size = New System.Drawing.Size(140, 16)
           Me.lblServiceTime.TabIndex = 7
           Me.lblServiceTime.Text = "Service Time(In Minutes)"
           Me.lblServiceTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
           '
           'lblBackBar
           '
           Me.lblBackBar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           Me.lblBackBar.ForeColor = System.Drawing.SystemColors.Desktop
           Me.lblBackBar.Location = New System.Drawing.Point(492, 94)
           Me.lblBackBar.Name = "lblBackBar"
           Me.lblBackBar.Size = New System.Drawing.Size(64, 16)
           Me.lblBackBar.TabIndex = 11
           Me.lblBackBar.Text = "Back Bar"
           Me.lblBackBar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
           '
           'lblColor
           '
           Me.lblColor.Location = New System.Drawing.Point(432, 38)
           Me.lblColor.Name = "lblColor"
           Me.lblColor.Size = New System.Drawing.Size(120, 23)
           Me.lblColor.TabIndex = 80
           Me.lblColor.Text = "Set Button Color"
           Me.lblColor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
           '
           'txtChinese
           '
           Me.txtChinese.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           Me.txtChinese.Location = New System.Drawing.Point(117, 146)
           Me.txtChinese.MaxLength = 80
           Me.txtChinese.Name = "txtChinese"
           Me.txtChinese.Size = New System.Drawing.Size(348, 20)
           Me.txtChinese.TabIndex = 10
           Me.txtChinese.Visible = False
           '
           'txtEnglish
           '
           Me.txtEnglish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           Me.txtEnglish.Location = New System.Drawing.Point(117, 66)
           Me.txtEnglish.MaxLength = 80
           Me.txtEnglish.Name = "txtEnglish"
           Me.txtEnglish.Size = New System.Drawing.Size(291, 20)
           Me.txtEnglish.TabIndex = 6
           '
           'txtCode
           '
           Me.txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           Me.txtCode.Location = New System.Drawing.Point(117, 39)
           Me.txtCode.MaxLength = 20
           Me.txtCode.Name = "txtCode"
           Me.txtCode.Size = New System.Drawing.Size(137, 20)
           Me.txtCode.TabIndex = 2
           '
           'ChkTax
           '
           Me.ChkTax.Checked = True
           Me.ChkTax.CheckState = System.Windows.Forms.CheckState.Checked
           Me.ChkTax.ForeColor = System.Drawing.SystemColors.Desktop
           Me.ChkTax.Location = New System.Drawing.Point(360, 97)
           Me.ChkTax.Name = "ChkTax"
           Me.ChkTax.Size = New System.Drawing.Size(48, 16)
           Me.ChkTax.TabIndex = 15
           Me.ChkTax.Text = "Tax"
           '
           'lblCode
           '
           Me.lblCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           Me.lblCode.ForeColor = System.Drawing.SystemColors.Desktop
           Me.lblCode.Location = New System.Drawing.Point(30, 39)
           Me.lblCode.Name = "lblCode"
           Me.lblCode.Size = New System.Drawing.Size(79, 16)
           Me.lblCode.TabIndex = 1
           Me.lblCode.Text = "Service Code"
           Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
           '
           'lblChinese
           '
           Me.lblChinese.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           Me.lblChinese.ForeColor = System.Drawing.SystemColors.Desktop
           Me.lblChinese.Location = New System.Drawing.Point(13, 146)
           Me.lblChinese.Name = "lblChinese"
           Me.lblChinese.Size = New System.Drawing.Size(96, 16)
           Me.lblChinese.TabIndex = 9
           Me.lblChinese.Text = "Second Language"
           Me.lblChinese.TextAlign = System.Drawing.ContentAlignment.MiddleRight
           Me.lblChinese.Visible = False
           '
           'lblEnglish
           '
           Me.lblEnglish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           Me.lblEnglish.ForeColor = System.Drawing.SystemColors.Desktop
           Me.lblEnglish.Location = New System.Drawing.Point(37, 66)
           Me.lblEnglish.Name = "lblEnglish"
           Me.lblEnglish.Size = New System.Drawing.Size(72, 16)
           Me.lblEnglish.TabIndex = 5
           Me.lblEnglish.Text = "Description"
           Me.lblEnglish.TextAlign = System.Drawing.ContentAlignment.MiddleRight
           '
           'lblEatIn
           '
           Me.lblEatIn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           Me.lblEatIn.ForeColor = System.Drawing.SystemColors.Desktop
           Me.lblEatIn.Location = New System.Drawing.Point(45, 94)
           Me.lblEatIn.Name = "lblEatIn"
           Me.lblEatIn.Size = New System.Drawing.Size(64, 16)
           Me.lblEatIn.TabIndex = 13
           Me.lblEatIn.Text = "Price"
           Me.lblEatIn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
           '
           'chkPackage
           '
           Me.chkPackage.ForeColor = System.Drawing.SystemColors.Desktop
           Me.chkPackage.Location = New System.Drawing.Point(280, 656)
           Me.chkPackage.Name = "chkPackage"
           Me.chkPackage.Size = New System.Drawing.Size(72, 24)
           Me.chkPackage.TabIndex = 23
           Me.chkPackage.Text = "Package"
           Me.chkPackage.Visible = False
           '
           'chkReceipt
           '
           Me.chkReceipt.ForeColor = System.Drawing.SystemColors.Desktop
           Me.chkReceipt.Location = New System.Drawing.Point(192, 664)
           Me.chkReceipt.Name = "chkReceipt"
           Me.chkReceipt.Size = New System.Drawing.Size(64, 16)
           Me.chkReceipt.TabIndex = 20
           Me.chkReceipt.Text = "Receipt"
           Me.chkReceipt.Visible = False
           '
           'dgrMenu
           '
           Me.dgrMenu.AllowSorting = False
           Me.dgrMenu.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
           Me.dgrMenu.BackColor = System.Drawing.Color.Gainsboro
           Me.dgrMenu.BackgroundColor = System.Drawing.Color.DarkGray
           Me.dgrMenu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
           Me.dgrMenu.CaptionBackColor = System.Drawing.Color.Olive
           Me.dgrMenu.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           Me.dgrMenu.CaptionForeColor = System.Drawing.SystemColors.Window
           Me.dgrMenu.CaptionText = "Items"
           Me.dgrMenu.DataMember = ""
           Me.dgrMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
           Me.dgrMenu.ForeColor = System.Drawing.Color.Black
           Me.dgrMenu.GridLineColor = System.Drawing.Color.Silver
           Me.dgrMenu.HeaderBackColor = System.Drawing.Color.Black
           Me.dgrMenu.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
           Me.dgrMenu.HeaderForeColor = System.Drawing.Color.White
           Me.dgrMenu.LinkColor = System.Drawing.Color.DarkSlateBlue
           Me.dgrMenu.Location = New System.Drawing.Point(231, 182)
           Me.dgrMenu.Name = "dgrMenu"
           Me.dgrMenu.ParentRowsBackColor = System.Drawing.Color.LightGray
           Me.dgrMenu.ParentRowsForeColor = System.Drawing.Color.Black
           Me.dgrMenu.ReadOnly = True
           Me.dgrMenu.SelectionBackColor = System.Drawing.Color.Firebrick
           Me.dgrMenu.SelectionForeColor = System.Drawing.Color.White
           Me.dgrMenu.Size = New System.Drawing.Size(710, 466)
           Me.dgrMenu.TabIndex = 16
           '
           'dgrCategory
           '
           Me.dgrCategory.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
           Me.dgrCategory.BackColor = System.Drawing.Color.Gainsboro
           Me.dgrCategory.BackgroundColor = System.Drawing.Color.DarkGray
           Me.dgrCategory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
           Me.dgrCategory.CaptionBackColor = System.Drawing.Color.Olive
           Me.dgrCategory.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           Me.dgrCategory.CaptionForeColor = System.Drawing.SystemColors.Window
           Me.dgrCategory.CaptionText = "Service Categories"
           Me.dgrCategory.DataMember = ""
           Me.dgrCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
           Me.dgrCategory.ForeColor = System.Drawing.Color.Black
           Me.dgrCategory.GridLineColor = System.Drawing.Color.Silver
           Me.dgrCategory.HeaderBackColor = System.Drawing.Color.Black
           Me.dgrCategory.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
           Me.dgrCategory.HeaderForeColor = System.Drawing.Color.White
           Me.dgrCategory.LinkColor = System.Drawing.Color.DarkSlateBlue
           Me.dgrCategory.Location = New System.Drawing.Point(17, 36)
           Me.dgrCategory.Name = "dgrCategory"
           Me.dgrCategory.ParentRowsBackColor = System.Drawing.Color.LightGray
           Me.dgrCategory.ParentRowsForeColor = System.Drawing.Color.Black
           Me.dgrCategory.ReadOnly = True
           Me.dgrCategory.SelectionBackColor = System.Drawing.Color.Firebrick
           Me.dgrCategory.SelectionForeColor = System.Drawing.Color.White
           Me.dgrCategory.Size = New System.Drawing.Size(208, 612)
           Me.dgrCategory.TabIndex = 10
           '
           'LPReceipt
           '
           Me.LPReceipt.Location = New System.Drawing.Point(360, 656)
           Me.LPReceipt.Name = "LPReceipt"
           Me.LPReceipt.Size = New System.Drawing.Size(64, 24)
           Me.LPReceipt.TabIndex = 17
           Me.LPReceipt.Text = "Receipt"
           Me.LPReceipt.Visible = False
           '
           'LPPackage
           '
           Me.LPPackage.Location = New System.Drawing.Point(120, 656)
           Me.LPPackage.Name = "LPPackage"
           Me.LPPackage.Size = New System.Drawing.Size(64, 24)
           Me.LPPackage.TabIndex = 20
           Me.LPPackage.Text = "Package"
           Me.LPPackage.Visible = False
           '
           'pMain
           '
           Me.pMain.BackColor = System.Drawing.SystemColors.Control
           Me.pMain.Controls.Add(Me.btnCategory)
           Me.pMain.Controls.Add(Me.dgrMenu)
           Me.pMain.Controls.Add(Me.btnDelete)
           Me.pMain.Controls.Add(Me.grpMenuDetail)
           Me.pMain.Controls.Add(Me.dgrCategory)
           Me.pMain.Controls.Add(Me.btnSort)
           Me.pMain.Controls.Add(Me.btnExit)
           Me.pMain.Controls.Add(Me.btnSave)
           Me.pMain.Controls.Add(Me.btnNew)
           Me.pMain.Location = New System.Drawing.Point(3, 3)
           Me.pMain.MaximumSize = New System.Drawing.Size(1024, 768)
           Me.pMain.Name = "pMain"
           Me.pMain.Size = New System.Drawing.Size(965, 733)
           Me.pMain.TabIndex = 32
           '
           'btnCategory
           '
           Me.btnCategory.Location = New System.Drawing.Point(58, 688)
           Me.btnCategory.Name = "btnCategory"
           Me.btnCategory.Size = New System.Drawing.Size(123, 24)
           Me.btnCategory.TabIndex = 17
           Me.btnCategory.Text = "Add/Edit Category"
           '
           'btnDelete
           '
           Me.btnDelete.Location = New System.Drawing.Point(494, 688)
           Me.btnDelete.Name = "btnDelete"
           Me.btnDelete.Size = New System.Drawing.Size(56, 24)
           Me.btnDelete.TabIndex = 18
           Me.btnDelete.Text = "Delete"
           '
           'btnNew
           '
           Me.btnNew.Location = New System.Drawing.Point(558, 688)
           Me.btnNew.Name = "btnNew"
           Me.btnNew.Size = New System.Drawing.Size(56, 24)
           Me.btnNew.TabIndex = 19
           Me.btnNew.Text = "Add"
           '
           'cboColor
           '
           Me.cboColor.ColorType = mkc_ColorCombobox.ColorEnum.KnownColor
           Me.cboColor.FocusStyle = mkc_ColorCombobox.FocusStyleEnum.IDE
           Me.cboColor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           Me.cboColor.Location = New System.Drawing.Point(560, 38)
           Me.cboColor.Name = "cboColor"
           Me.cboColor.SelectedColor = System.Drawing.Color.Empty
           Me.cboColor.Size = New System.Drawing.Size(123, 23)
           Me.cboColor.TabIndex = 81
           '
           'frmMenu
           '
           Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
           Me.AutoSize = True
           Me.BackColor = System.Drawing.SystemColors.ControlDark
           Me.ClientSize = New System.Drawing.Size(980, 748)
           Me.ControlBox = False
           Me.Controls.Add(Me.pMain)
           Me.Controls.Add(Me.LPPackage)
           Me.Controls.Add(Me.chkReceipt)
           Me.Controls.Add(Me.chkPackage)
           Me.Controls.Add(Me.LPReceipt)
           Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
           Me.Name = "frmMenu"
           Me.ShowInTaskbar = False
           Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
           Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
           Me.grpMenuDetail.ResumeLayout(False)
           Me.grpMenuDetail.PerformLayout()
           CType(Me.dgrMenu, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.dgrCategory, System.ComponentModel.ISupportInitialize).EndInit()
           Me.pMain.ResumeLayout(False)
           Me.ResumeLayout(False)

       End Sub

   End Class
