<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSaleItem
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

    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents dgrCategory As System.Windows.Forms.DataGrid
    Friend WithEvents grpItemDetail As System.Windows.Forms.GroupBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents lblEnglish As System.Windows.Forms.Label
    Friend WithEvents txtEnglish As System.Windows.Forms.TextBox
    Friend WithEvents lblChinese As System.Windows.Forms.Label
    Friend WithEvents txtChinese As System.Windows.Forms.TextBox
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents lblInStock As System.Windows.Forms.Label
    Friend WithEvents txtInStock As System.Windows.Forms.TextBox
    Friend WithEvents ChkTax As System.Windows.Forms.CheckBox
    Friend WithEvents chkCommission As System.Windows.Forms.CheckBox
    Friend WithEvents dgrItem As System.Windows.Forms.DataGrid
    Friend WithEvents btnCategory As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pMain = New System.Windows.Forms.Panel
        Me.dgrCategory = New System.Windows.Forms.DataGrid
        Me.grpItemDetail = New System.Windows.Forms.GroupBox
        Me.lblCode = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.lblEnglish = New System.Windows.Forms.Label
        Me.txtEnglish = New System.Windows.Forms.TextBox
        Me.lblChinese = New System.Windows.Forms.Label
        Me.txtChinese = New System.Windows.Forms.TextBox
        Me.lblPrice = New System.Windows.Forms.Label
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.lblInStock = New System.Windows.Forms.Label
        Me.txtInStock = New System.Windows.Forms.TextBox
        Me.ChkTax = New System.Windows.Forms.CheckBox
        Me.chkCommission = New System.Windows.Forms.CheckBox
        Me.dgrItem = New System.Windows.Forms.DataGrid
        Me.btnCategory = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnNew = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.grpItemDetail.SuspendLayout()
        Me.pMain.SuspendLayout()
        CType(Me.dgrCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pMain
        '
        Me.pMain.Controls.Add(Me.dgrCategory)
        Me.pMain.Controls.Add(Me.grpItemDetail)
        Me.pMain.Controls.Add(Me.dgrItem)
        Me.pMain.Controls.Add(Me.btnCategory)
        Me.pMain.Controls.Add(Me.btnDelete)
        Me.pMain.Controls.Add(Me.btnNew)
        Me.pMain.Controls.Add(Me.btnSave)
        Me.pMain.Controls.Add(Me.btnExit)
        Me.pMain.BackColor = System.Drawing.SystemColors.Control
        Me.pMain.Location = New System.Drawing.Point(3, 3)
        Me.pMain.Size = New System.Drawing.Size(965, 733)
        Me.pMain.Name = "pMain"
        Me.pMain.TabIndex = 0
        '
        'dgrCategory
        '
        Me.dgrCategory.CaptionText = "Product Categories"
        Me.dgrCategory.Location = New System.Drawing.Point(17, 36)
        Me.dgrCategory.Size = New System.Drawing.Size(208, 612)
        Me.dgrCategory.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.dgrCategory.BackColor = System.Drawing.Color.Gainsboro
        Me.dgrCategory.BackgroundColor = System.Drawing.Color.DarkGray
        Me.dgrCategory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgrCategory.CaptionBackColor = System.Drawing.Color.Olive
        Me.dgrCategory.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrCategory.CaptionForeColor = System.Drawing.SystemColors.Window
        Me.dgrCategory.DataMember = ""
        Me.dgrCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrCategory.ForeColor = System.Drawing.Color.Black
        Me.dgrCategory.GridLineColor = System.Drawing.Color.Silver
        Me.dgrCategory.HeaderBackColor = System.Drawing.Color.Black
        Me.dgrCategory.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrCategory.HeaderForeColor = System.Drawing.Color.White
        Me.dgrCategory.ReadOnly = True
        Me.dgrCategory.SelectionBackColor = System.Drawing.Color.Firebrick
        Me.dgrCategory.SelectionForeColor = System.Drawing.Color.White
        Me.dgrCategory.Name = "dgrCategory"
        Me.dgrCategory.TabIndex = 1
        '
        'grpItemDetail
        '
        Me.grpItemDetail.Controls.Add(Me.lblCode)
        Me.grpItemDetail.Controls.Add(Me.txtCode)
        Me.grpItemDetail.Controls.Add(Me.lblEnglish)
        Me.grpItemDetail.Controls.Add(Me.txtEnglish)
        Me.grpItemDetail.Controls.Add(Me.lblChinese)
        Me.grpItemDetail.Controls.Add(Me.txtChinese)
        Me.grpItemDetail.Controls.Add(Me.lblPrice)
        Me.grpItemDetail.Controls.Add(Me.txtPrice)
        Me.grpItemDetail.Controls.Add(Me.lblInStock)
        Me.grpItemDetail.Controls.Add(Me.txtInStock)
        Me.grpItemDetail.Controls.Add(Me.ChkTax)
        Me.grpItemDetail.Controls.Add(Me.chkCommission)
        Me.grpItemDetail.BackColor = System.Drawing.SystemColors.Control
        Me.grpItemDetail.Enabled = False
        Me.grpItemDetail.ForeColor = System.Drawing.SystemColors.Desktop
        Me.grpItemDetail.Location = New System.Drawing.Point(233, 32)
        Me.grpItemDetail.Size = New System.Drawing.Size(708, 144)
        Me.grpItemDetail.TabStop = False
        Me.grpItemDetail.Name = "grpItemDetail"
        Me.grpItemDetail.TabIndex = 2
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(16, 24)
        Me.lblCode.Size = New System.Drawing.Size(96, 16)
        Me.lblCode.Text = "Product Code"
        Me.lblCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCode.Name = "lblCode"
        Me.lblCode.TabIndex = 3
        '
        'txtCode
        '
        Me.txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode.Location = New System.Drawing.Point(120, 24)
        Me.txtCode.MaxLength = 20
        Me.txtCode.Size = New System.Drawing.Size(137, 20)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.TabIndex = 4
        '
        'lblEnglish
        '
        Me.lblEnglish.Location = New System.Drawing.Point(16, 52)
        Me.lblEnglish.Size = New System.Drawing.Size(96, 16)
        Me.lblEnglish.Text = "Description"
        Me.lblEnglish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnglish.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblEnglish.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblEnglish.Name = "lblEnglish"
        Me.lblEnglish.TabIndex = 5
        '
        'txtEnglish
        '
        Me.txtEnglish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnglish.Location = New System.Drawing.Point(120, 52)
        Me.txtEnglish.MaxLength = 80
        Me.txtEnglish.Size = New System.Drawing.Size(291, 20)
        Me.txtEnglish.Name = "txtEnglish"
        Me.txtEnglish.TabIndex = 6
        '
        'lblChinese
        '
        Me.lblChinese.Location = New System.Drawing.Point(16, 80)
        Me.lblChinese.Size = New System.Drawing.Size(96, 16)
        Me.lblChinese.Text = "Second Language"
        Me.lblChinese.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChinese.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblChinese.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblChinese.Name = "lblChinese"
        Me.lblChinese.TabIndex = 7
        '
        'txtChinese
        '
        Me.txtChinese.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChinese.Location = New System.Drawing.Point(120, 80)
        Me.txtChinese.MaxLength = 80
        Me.txtChinese.Size = New System.Drawing.Size(291, 20)
        Me.txtChinese.Name = "txtChinese"
        Me.txtChinese.TabIndex = 8
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(16, 108)
        Me.lblPrice.Size = New System.Drawing.Size(96, 16)
        Me.lblPrice.Text = "Price"
        Me.lblPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrice.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblPrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.TabIndex = 9
        '
        'txtPrice
        '
        Me.txtPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrice.Location = New System.Drawing.Point(120, 108)
        Me.txtPrice.MaxLength = 20
        Me.txtPrice.Size = New System.Drawing.Size(137, 20)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.TabIndex = 10
        '
        'lblInStock
        '
        Me.lblInStock.Location = New System.Drawing.Point(414, 24)
        Me.lblInStock.Size = New System.Drawing.Size(96, 16)
        Me.lblInStock.Text = "In Stock"
        Me.lblInStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInStock.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblInStock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblInStock.Name = "lblInStock"
        Me.lblInStock.TabIndex = 11
        '
        'txtInStock
        '
        Me.txtInStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInStock.Location = New System.Drawing.Point(518, 24)
        Me.txtInStock.MaxLength = 20
        Me.txtInStock.Size = New System.Drawing.Size(121, 20)
        Me.txtInStock.Name = "txtInStock"
        Me.txtInStock.TabIndex = 12
        '
        'ChkTax
        '
        Me.ChkTax.Checked = True
        Me.ChkTax.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTax.ForeColor = System.Drawing.SystemColors.Desktop
        Me.ChkTax.Location = New System.Drawing.Point(518, 56)
        Me.ChkTax.Size = New System.Drawing.Size(64, 16)
        Me.ChkTax.Text = "Tax"
        Me.ChkTax.Name = "ChkTax"
        Me.ChkTax.TabIndex = 13
        '
        'chkCommission
        '
        Me.chkCommission.ForeColor = System.Drawing.SystemColors.Desktop
        Me.chkCommission.Location = New System.Drawing.Point(518, 84)
        Me.chkCommission.Size = New System.Drawing.Size(160, 16)
        Me.chkCommission.Text = "Employee Commission"
        Me.chkCommission.Name = "chkCommission"
        Me.chkCommission.TabIndex = 14
        '
        'dgrItem
        '
        Me.dgrItem.CaptionText = "Products"
        Me.dgrItem.Location = New System.Drawing.Point(231, 182)
        Me.dgrItem.Size = New System.Drawing.Size(710, 466)
        Me.dgrItem.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.dgrItem.BackColor = System.Drawing.Color.Gainsboro
        Me.dgrItem.BackgroundColor = System.Drawing.Color.DarkGray
        Me.dgrItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgrItem.CaptionBackColor = System.Drawing.Color.Olive
        Me.dgrItem.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrItem.CaptionForeColor = System.Drawing.SystemColors.Window
        Me.dgrItem.DataMember = ""
        Me.dgrItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrItem.ForeColor = System.Drawing.Color.Black
        Me.dgrItem.GridLineColor = System.Drawing.Color.Silver
        Me.dgrItem.HeaderBackColor = System.Drawing.Color.Black
        Me.dgrItem.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrItem.HeaderForeColor = System.Drawing.Color.White
        Me.dgrItem.ReadOnly = True
        Me.dgrItem.SelectionBackColor = System.Drawing.Color.Firebrick
        Me.dgrItem.SelectionForeColor = System.Drawing.Color.White
        Me.dgrItem.Name = "dgrItem"
        Me.dgrItem.TabIndex = 15
        '
        'btnCategory
        '
        Me.btnCategory.Location = New System.Drawing.Point(58, 688)
        Me.btnCategory.Size = New System.Drawing.Size(123, 24)
        Me.btnCategory.Text = "Add/Edit Category"
        Me.btnCategory.Name = "btnCategory"
        Me.btnCategory.TabIndex = 16
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(494, 688)
        Me.btnDelete.Size = New System.Drawing.Size(56, 24)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabIndex = 17
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(558, 688)
        Me.btnNew.Size = New System.Drawing.Size(56, 24)
        Me.btnNew.Text = "Add"
        Me.btnNew.Name = "btnNew"
        Me.btnNew.TabIndex = 18
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(622, 688)
        Me.btnSave.Size = New System.Drawing.Size(56, 24)
        Me.btnSave.Text = "Save"
        Me.btnSave.Enabled = False
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 19
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(684, 688)
        Me.btnExit.Size = New System.Drawing.Size(56, 24)
        Me.btnExit.Text = "Exit"
        Me.btnExit.Name = "btnExit"
        Me.btnExit.TabIndex = 20
        '
        'frmSaleItem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(980, 748)
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Controls.Add(Me.pMain)
        Me.Name = "frmSaleItem"
        Me.grpItemDetail.ResumeLayout(False)
        Me.pMain.ResumeLayout(False)
        CType(Me.dgrCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
