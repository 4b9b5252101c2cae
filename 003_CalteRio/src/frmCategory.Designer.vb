Partial Class frmCategory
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents btnExit As System.Windows.Forms.Button

    Friend WithEvents grpCategory As System.Windows.Forms.GroupBox

    Friend WithEvents lblChinese As System.Windows.Forms.Label
    Friend WithEvents lblEnglish As System.Windows.Forms.Label

    Friend WithEvents dgrCategory As System.Windows.Forms.DataGrid
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnSort As System.Windows.Forms.Button
    Friend WithEvents PCategory As System.Windows.Forms.Panel
    Friend WithEvents txtEnglish As System.Windows.Forms.TextBox
    Friend WithEvents txtChinese As System.Windows.Forms.TextBox
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents N6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents N5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents N4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents N8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents cboColor As CalteRio.mkc_ColorCombobox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCategory))
        Me.btnSort = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.grpCategory = New System.Windows.Forms.GroupBox()
        Me.lblColor = New System.Windows.Forms.Label()
        Me.cboColor = New CalteRio.mkc_ColorCombobox()
        Me.txtChinese = New System.Windows.Forms.TextBox()
        Me.txtEnglish = New System.Windows.Forms.TextBox()
        Me.lblChinese = New System.Windows.Forms.Label()
        Me.lblEnglish = New System.Windows.Forms.Label()
        Me.dgrCategory = New System.Windows.Forms.DataGrid()
        Me.PCategory = New System.Windows.Forms.Panel()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.N6 = New System.Windows.Forms.NumericUpDown()
        Me.N5 = New System.Windows.Forms.NumericUpDown()
        Me.N4 = New System.Windows.Forms.NumericUpDown()
        Me.N8 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Panel1.SuspendLayout()
        Me.grpCategory.SuspendLayout()
        CType(Me.dgrCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PCategory.SuspendLayout()
        CType(Me.N6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSort
        '
        Me.btnSort.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSort.Location = New System.Drawing.Point(140, 499)
        Me.btnSort.Name = "btnSort"
        Me.btnSort.Size = New System.Drawing.Size(56, 24)
        Me.btnSort.TabIndex = 30
        Me.btnSort.Text = "Sort"
        Me.btnSort.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(172, 471)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(56, 24)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Save"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.cboCategory)
        Me.Panel1.Location = New System.Drawing.Point(96, 152)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(384, 24)
        Me.Panel1.TabIndex = 0
        Me.Panel1.Visible = False
        '
        'cboCategory
        '
        Me.cboCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.Location = New System.Drawing.Point(80, 0)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(256, 21)
        Me.cboCategory.TabIndex = 1
        Me.cboCategory.Text = "Please Enter or Select Category"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(234, 471)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(56, 24)
        Me.btnExit.TabIndex = 8
        Me.btnExit.Text = "Exit"
        '
        'grpCategory
        '
        Me.grpCategory.BackColor = System.Drawing.SystemColors.Control
        Me.grpCategory.Controls.Add(Me.lblColor)
        Me.grpCategory.Controls.Add(Me.cboColor)
        Me.grpCategory.Controls.Add(Me.txtChinese)
        Me.grpCategory.Controls.Add(Me.txtEnglish)
        Me.grpCategory.Controls.Add(Me.lblChinese)
        Me.grpCategory.Controls.Add(Me.lblEnglish)
        Me.grpCategory.Controls.Add(Me.Panel1)
        Me.grpCategory.Enabled = False
        Me.grpCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCategory.ForeColor = System.Drawing.SystemColors.Desktop
        Me.grpCategory.Location = New System.Drawing.Point(16, 48)
        Me.grpCategory.Name = "grpCategory"
        Me.grpCategory.Size = New System.Drawing.Size(315, 125)
        Me.grpCategory.TabIndex = 8
        Me.grpCategory.TabStop = False
        '
        'lblColor
        '
        Me.lblColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColor.Location = New System.Drawing.Point(26, 76)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(77, 19)
        Me.lblColor.TabIndex = 137
        Me.lblColor.Text = "Button Color"
        Me.lblColor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboColor
        '
        Me.cboColor.ColorType = CalteRio.mkc_ColorCombobox.ColorEnum.KnownColor
        Me.cboColor.FocusStyle = CalteRio.mkc_ColorCombobox.FocusStyleEnum.IDE
        Me.cboColor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboColor.Location = New System.Drawing.Point(111, 76)
        Me.cboColor.Name = "cboColor"
        Me.cboColor.SelectedColor = System.Drawing.Color.Empty
        Me.cboColor.Size = New System.Drawing.Size(175, 19)
        Me.cboColor.TabIndex = 136
        '
        'txtChinese
        '
        Me.txtChinese.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChinese.Location = New System.Drawing.Point(176, 126)
        Me.txtChinese.MaxLength = 24
        Me.txtChinese.Name = "txtChinese"
        Me.txtChinese.Size = New System.Drawing.Size(224, 20)
        Me.txtChinese.TabIndex = 18
        Me.txtChinese.Visible = False
        '
        'txtEnglish
        '
        Me.txtEnglish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnglish.Location = New System.Drawing.Point(111, 40)
        Me.txtEnglish.MaxLength = 24
        Me.txtEnglish.Name = "txtEnglish"
        Me.txtEnglish.Size = New System.Drawing.Size(175, 20)
        Me.txtEnglish.TabIndex = 17
        '
        'lblChinese
        '
        Me.lblChinese.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChinese.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblChinese.Location = New System.Drawing.Point(56, 126)
        Me.lblChinese.Name = "lblChinese"
        Me.lblChinese.Size = New System.Drawing.Size(112, 16)
        Me.lblChinese.TabIndex = 2
        Me.lblChinese.Text = "Second Language"
        Me.lblChinese.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblChinese.Visible = False
        '
        'lblEnglish
        '
        Me.lblEnglish.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnglish.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblEnglish.Location = New System.Drawing.Point(23, 40)
        Me.lblEnglish.Name = "lblEnglish"
        Me.lblEnglish.Size = New System.Drawing.Size(82, 19)
        Me.lblEnglish.TabIndex = 0
        Me.lblEnglish.Text = "Description"
        Me.lblEnglish.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgrCategory
        '
        Me.dgrCategory.AllowDrop = True
        Me.dgrCategory.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.dgrCategory.BackColor = System.Drawing.Color.Gainsboro
        Me.dgrCategory.BackgroundColor = System.Drawing.Color.DarkGray
        Me.dgrCategory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgrCategory.CaptionBackColor = System.Drawing.Color.Olive
        Me.dgrCategory.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrCategory.CaptionForeColor = System.Drawing.SystemColors.Menu
        Me.dgrCategory.CaptionText = "Category List"
        Me.dgrCategory.DataMember = ""
        Me.dgrCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrCategory.ForeColor = System.Drawing.Color.Black
        Me.dgrCategory.GridLineColor = System.Drawing.Color.Silver
        Me.dgrCategory.HeaderBackColor = System.Drawing.Color.Black
        Me.dgrCategory.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrCategory.HeaderForeColor = System.Drawing.Color.White
        Me.dgrCategory.LinkColor = System.Drawing.Color.DarkSlateBlue
        Me.dgrCategory.Location = New System.Drawing.Point(16, 216)
        Me.dgrCategory.Name = "dgrCategory"
        Me.dgrCategory.ParentRowsBackColor = System.Drawing.Color.LightGray
        Me.dgrCategory.ParentRowsForeColor = System.Drawing.Color.Black
        Me.dgrCategory.ReadOnly = True
        Me.dgrCategory.SelectionBackColor = System.Drawing.Color.Firebrick
        Me.dgrCategory.SelectionForeColor = System.Drawing.Color.White
        Me.dgrCategory.Size = New System.Drawing.Size(315, 229)
        Me.dgrCategory.TabIndex = 9
        '
        'PCategory
        '
        Me.PCategory.BackColor = System.Drawing.SystemColors.Control
        Me.PCategory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PCategory.Controls.Add(Me.btnDelete)
        Me.PCategory.Controls.Add(Me.btnSort)
        Me.PCategory.Controls.Add(Me.btnSave)
        Me.PCategory.Controls.Add(Me.btnNew)
        Me.PCategory.Controls.Add(Me.lblCaption)
        Me.PCategory.Controls.Add(Me.grpCategory)
        Me.PCategory.Controls.Add(Me.dgrCategory)
        Me.PCategory.Controls.Add(Me.btnExit)
        Me.PCategory.Location = New System.Drawing.Point(0, 1)
        Me.PCategory.Name = "PCategory"
        Me.PCategory.Size = New System.Drawing.Size(347, 534)
        Me.PCategory.TabIndex = 5
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(45, 471)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(59, 24)
        Me.btnDelete.TabIndex = 74
        Me.btnDelete.Text = "Delete"
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNew.Location = New System.Drawing.Point(110, 471)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(56, 24)
        Me.btnNew.TabIndex = 73
        Me.btnNew.Text = "Add"
        '
        'lblCaption
        '
        Me.lblCaption.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaption.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCaption.Location = New System.Drawing.Point(94, 21)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(144, 24)
        Me.lblCaption.TabIndex = 72
        Me.lblCaption.Text = "Category Setting"
        Me.lblCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'N6
        '
        Me.N6.Location = New System.Drawing.Point(320, 8)
        Me.N6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N6.Name = "N6"
        Me.N6.Size = New System.Drawing.Size(40, 20)
        Me.N6.TabIndex = 9
        Me.N6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'N5
        '
        Me.N5.Location = New System.Drawing.Point(272, 8)
        Me.N5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N5.Name = "N5"
        Me.N5.Size = New System.Drawing.Size(40, 20)
        Me.N5.TabIndex = 8
        Me.N5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'N4
        '
        Me.N4.Location = New System.Drawing.Point(224, 6)
        Me.N4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N4.Name = "N4"
        Me.N4.Size = New System.Drawing.Size(40, 20)
        Me.N4.TabIndex = 7
        Me.N4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'N8
        '
        Me.N8.Location = New System.Drawing.Point(416, 8)
        Me.N8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N8.Name = "N8"
        Me.N8.Size = New System.Drawing.Size(40, 20)
        Me.N8.TabIndex = 11
        Me.N8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(184, 14)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDown2.TabIndex = 0
        '
        'frmCategory
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(349, 537)
        Me.Controls.Add(Me.PCategory)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCategory"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel1.ResumeLayout(False)
        Me.grpCategory.ResumeLayout(False)
        Me.grpCategory.PerformLayout()
        CType(Me.dgrCategory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PCategory.ResumeLayout(False)
        CType(Me.N6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
