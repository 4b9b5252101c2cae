<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiscSetting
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

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblEnglishDesc As System.Windows.Forms.Label
    Friend WithEvents lblChineseDesc As System.Windows.Forms.Label
    Friend WithEvents txtDiscountAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscountPC As System.Windows.Forms.TextBox
    Friend WithEvents rdoPc As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAmt As System.Windows.Forms.RadioButton
    Friend WithEvents PDiscount As System.Windows.Forms.Panel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblPC As System.Windows.Forms.Label
    Friend WithEvents dgrDisc As System.Windows.Forms.DataGrid
    Friend WithEvents txtEnglishDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtChineseDesc As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDiscSetting))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtEnglishDesc = New System.Windows.Forms.TextBox
        Me.lblPC = New System.Windows.Forms.Label
        Me.rdoAmt = New System.Windows.Forms.RadioButton
        Me.rdoPc = New System.Windows.Forms.RadioButton
        Me.txtDiscountAmt = New System.Windows.Forms.TextBox
        Me.txtDiscountPC = New System.Windows.Forms.TextBox
        Me.lblEnglishDesc = New System.Windows.Forms.Label
        Me.txtChineseDesc = New System.Windows.Forms.TextBox
        Me.lblChineseDesc = New System.Windows.Forms.Label
        Me.dgrDisc = New System.Windows.Forms.DataGrid
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.PDiscount = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.btnAdd = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgrDisc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PDiscount.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.txtEnglishDesc)
        Me.GroupBox2.Controls.Add(Me.lblPC)
        Me.GroupBox2.Controls.Add(Me.rdoAmt)
        Me.GroupBox2.Controls.Add(Me.rdoPc)
        Me.GroupBox2.Controls.Add(Me.txtDiscountAmt)
        Me.GroupBox2.Controls.Add(Me.txtDiscountPC)
        Me.GroupBox2.Controls.Add(Me.lblEnglishDesc)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(496, 104)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        '
        'txtEnglishDesc
        '
        Me.txtEnglishDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnglishDesc.Location = New System.Drawing.Point(134, 31)
        Me.txtEnglishDesc.MaxLength = 40
        Me.txtEnglishDesc.Name = "txtEnglishDesc"
        Me.txtEnglishDesc.Size = New System.Drawing.Size(290, 20)
        Me.txtEnglishDesc.TabIndex = 18
        '
        'lblPC
        '
        Me.lblPC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPC.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblPC.Location = New System.Drawing.Point(224, 66)
        Me.lblPC.Name = "lblPC"
        Me.lblPC.Size = New System.Drawing.Size(16, 16)
        Me.lblPC.TabIndex = 8
        Me.lblPC.Text = "%"
        Me.lblPC.Visible = False
        '
        'rdoAmt
        '
        Me.rdoAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAmt.ForeColor = System.Drawing.SystemColors.Desktop
        Me.rdoAmt.Location = New System.Drawing.Point(277, 66)
        Me.rdoAmt.Name = "rdoAmt"
        Me.rdoAmt.Size = New System.Drawing.Size(90, 16)
        Me.rdoAmt.TabIndex = 6
        Me.rdoAmt.Tag = "5"
        Me.rdoAmt.Text = "Discount  ($)"
        '
        'rdoPc
        '
        Me.rdoPc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPc.ForeColor = System.Drawing.SystemColors.Desktop
        Me.rdoPc.Location = New System.Drawing.Point(71, 64)
        Me.rdoPc.Name = "rdoPc"
        Me.rdoPc.Size = New System.Drawing.Size(92, 16)
        Me.rdoPc.TabIndex = 2
        Me.rdoPc.Tag = "2"
        Me.rdoPc.Text = "Discount  (%)"
        '
        'txtDiscountAmt
        '
        Me.txtDiscountAmt.AllowDrop = True
        Me.txtDiscountAmt.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiscountAmt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscountAmt.Location = New System.Drawing.Point(384, 66)
        Me.txtDiscountAmt.Name = "txtDiscountAmt"
        Me.txtDiscountAmt.Size = New System.Drawing.Size(40, 21)
        Me.txtDiscountAmt.TabIndex = 7
        Me.txtDiscountAmt.Tag = "6"
        Me.txtDiscountAmt.Visible = False
        '
        'txtDiscountPC
        '
        Me.txtDiscountPC.AllowDrop = True
        Me.txtDiscountPC.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiscountPC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscountPC.Location = New System.Drawing.Point(178, 63)
        Me.txtDiscountPC.MaxLength = 6
        Me.txtDiscountPC.Name = "txtDiscountPC"
        Me.txtDiscountPC.Size = New System.Drawing.Size(40, 21)
        Me.txtDiscountPC.TabIndex = 3
        Me.txtDiscountPC.Tag = "3"
        Me.txtDiscountPC.Visible = False
        '
        'lblEnglishDesc
        '
        Me.lblEnglishDesc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnglishDesc.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblEnglishDesc.Location = New System.Drawing.Point(16, 31)
        Me.lblEnglishDesc.Name = "lblEnglishDesc"
        Me.lblEnglishDesc.Size = New System.Drawing.Size(112, 16)
        Me.lblEnglishDesc.TabIndex = 0
        Me.lblEnglishDesc.Text = "Description"
        Me.lblEnglishDesc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChineseDesc
        '
        Me.txtChineseDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChineseDesc.Location = New System.Drawing.Point(593, 93)
        Me.txtChineseDesc.MaxLength = 40
        Me.txtChineseDesc.Name = "txtChineseDesc"
        Me.txtChineseDesc.Size = New System.Drawing.Size(173, 20)
        Me.txtChineseDesc.TabIndex = 19
        Me.txtChineseDesc.Visible = False
        '
        'lblChineseDesc
        '
        Me.lblChineseDesc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChineseDesc.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblChineseDesc.Location = New System.Drawing.Point(590, 62)
        Me.lblChineseDesc.Name = "lblChineseDesc"
        Me.lblChineseDesc.Size = New System.Drawing.Size(112, 16)
        Me.lblChineseDesc.TabIndex = 4
        Me.lblChineseDesc.Text = "Second Language"
        Me.lblChineseDesc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblChineseDesc.Visible = False
        '
        'dgrDisc
        '
        Me.dgrDisc.AllowDrop = True
        Me.dgrDisc.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.dgrDisc.BackColor = System.Drawing.Color.Gainsboro
        Me.dgrDisc.BackgroundColor = System.Drawing.Color.DarkGray
        Me.dgrDisc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgrDisc.CaptionBackColor = System.Drawing.Color.Olive
        Me.dgrDisc.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrDisc.CaptionForeColor = System.Drawing.Color.GhostWhite
        Me.dgrDisc.CaptionText = "Discounts"
        Me.dgrDisc.DataMember = ""
        Me.dgrDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrDisc.ForeColor = System.Drawing.SystemColors.InfoText
        Me.dgrDisc.GridLineColor = System.Drawing.Color.Silver
        Me.dgrDisc.HeaderBackColor = System.Drawing.Color.Black
        Me.dgrDisc.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrDisc.HeaderForeColor = System.Drawing.Color.White
        Me.dgrDisc.LinkColor = System.Drawing.Color.DarkSlateBlue
        Me.dgrDisc.Location = New System.Drawing.Point(16, 168)
        Me.dgrDisc.Name = "dgrDisc"
        Me.dgrDisc.ParentRowsBackColor = System.Drawing.Color.LightGray
        Me.dgrDisc.ParentRowsForeColor = System.Drawing.Color.Black
        Me.dgrDisc.ReadOnly = True
        Me.dgrDisc.SelectionBackColor = System.Drawing.Color.Firebrick
        Me.dgrDisc.SelectionForeColor = System.Drawing.Color.White
        Me.dgrDisc.Size = New System.Drawing.Size(496, 256)
        Me.dgrDisc.TabIndex = 9
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(124, 440)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(64, 24)
        Me.btnDelete.TabIndex = 12
        Me.btnDelete.Tag = "9"
        Me.btnDelete.Text = "Delete"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(264, 440)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 24)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Tag = "8"
        Me.btnSave.Text = "Save"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(334, 440)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(64, 24)
        Me.btnExit.TabIndex = 13
        Me.btnExit.Tag = "10"
        Me.btnExit.Text = "Exit"
        '
        'PDiscount
        '
        Me.PDiscount.BackColor = System.Drawing.SystemColors.Control
        Me.PDiscount.Controls.Add(Me.btnAdd)
        Me.PDiscount.Controls.Add(Me.txtChineseDesc)
        Me.PDiscount.Controls.Add(Me.lblTitle)
        Me.PDiscount.Controls.Add(Me.dgrDisc)
        Me.PDiscount.Controls.Add(Me.GroupBox2)
        Me.PDiscount.Controls.Add(Me.btnSave)
        Me.PDiscount.Controls.Add(Me.btnExit)
        Me.PDiscount.Controls.Add(Me.lblChineseDesc)
        Me.PDiscount.Controls.Add(Me.btnDelete)
        Me.PDiscount.Location = New System.Drawing.Point(28, 27)
        Me.PDiscount.Name = "PDiscount"
        Me.PDiscount.Size = New System.Drawing.Size(531, 480)
        Me.PDiscount.TabIndex = 43
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTitle.Location = New System.Drawing.Point(189, 21)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(144, 24)
        Me.lblTitle.TabIndex = 71
        Me.lblTitle.Text = "Descount Setting"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(194, 440)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(64, 24)
        Me.btnAdd.TabIndex = 72
        Me.btnAdd.Tag = "8"
        Me.btnAdd.Text = "Add"
        '
        'frmDiscSetting
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(584, 533)
        Me.Controls.Add(Me.PDiscount)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDiscSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dgrDisc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PDiscount.ResumeLayout(False)
        Me.PDiscount.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
