<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMSRManage
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtTotAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtCurAmt As System.Windows.Forms.TextBox
    Friend WithEvents lblTotAmt As System.Windows.Forms.Label
    Friend WithEvents lblCurAmt As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblRate As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents dgrMSR As System.Windows.Forms.DataGrid
    Friend WithEvents PMSR As System.Windows.Forms.Panel
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtTotAmt = New System.Windows.Forms.TextBox
        Me.txtCurAmt = New System.Windows.Forms.TextBox
        Me.lblTotAmt = New System.Windows.Forms.Label
        Me.lblCurAmt = New System.Windows.Forms.Label
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.lblTel = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lblEmail = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblRate = New System.Windows.Forms.Label
        Me.btnExport = New System.Windows.Forms.Button
        Me.dgrMSR = New System.Windows.Forms.DataGrid
        Me.PMSR = New System.Windows.Forms.Panel
        Me.btnDelete = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.txtRate = New System.Windows.Forms.TextBox
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgrMSR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PMSR.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(208, 184)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(56, 24)
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "Save"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(296, 184)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(56, 24)
        Me.btnExit.TabIndex = 17
        Me.btnExit.Text = "Exit"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.txtAddress)
        Me.GroupBox2.Controls.Add(Me.lblAddress)
        Me.GroupBox2.Controls.Add(Me.txtName)
        Me.GroupBox2.Controls.Add(Me.lblName)
        Me.GroupBox2.Controls.Add(Me.txtTotAmt)
        Me.GroupBox2.Controls.Add(Me.txtCurAmt)
        Me.GroupBox2.Controls.Add(Me.lblTotAmt)
        Me.GroupBox2.Controls.Add(Me.lblCurAmt)
        Me.GroupBox2.Controls.Add(Me.txtTel)
        Me.GroupBox2.Controls.Add(Me.lblTel)
        Me.GroupBox2.Controls.Add(Me.txtEmail)
        Me.GroupBox2.Controls.Add(Me.lblEmail)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.GroupBox2.Location = New System.Drawing.Point(64, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(408, 16)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        '
        'txtAddress
        '
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(128, 56)
        Me.txtAddress.MaxLength = 8
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(440, 20)
        Me.txtAddress.TabIndex = 13
        Me.txtAddress.Text = ""
        '
        'lblAddress
        '
        Me.lblAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblAddress.Location = New System.Drawing.Point(64, 56)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(56, 16)
        Me.lblAddress.TabIndex = 14
        Me.lblAddress.Text = "Address"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(408, 24)
        Me.txtName.MaxLength = 8
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(160, 20)
        Me.txtName.TabIndex = 11
        Me.txtName.Text = ""
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblName.Location = New System.Drawing.Point(344, 24)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(56, 16)
        Me.lblName.TabIndex = 12
        Me.lblName.Text = "Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotAmt
        '
        Me.txtTotAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotAmt.Location = New System.Drawing.Point(664, 88)
        Me.txtTotAmt.Name = "txtTotAmt"
        Me.txtTotAmt.ReadOnly = True
        Me.txtTotAmt.Size = New System.Drawing.Size(120, 20)
        Me.txtTotAmt.TabIndex = 4
        Me.txtTotAmt.Text = ""
        '
        'txtCurAmt
        '
        Me.txtCurAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurAmt.Location = New System.Drawing.Point(408, 88)
        Me.txtCurAmt.MaxLength = 28
        Me.txtCurAmt.Name = "txtCurAmt"
        Me.txtCurAmt.Size = New System.Drawing.Size(160, 20)
        Me.txtCurAmt.TabIndex = 2
        Me.txtCurAmt.Text = ""
        '
        'lblTotAmt
        '
        Me.lblTotAmt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotAmt.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTotAmt.Location = New System.Drawing.Point(584, 88)
        Me.lblTotAmt.Name = "lblTotAmt"
        Me.lblTotAmt.Size = New System.Drawing.Size(72, 16)
        Me.lblTotAmt.TabIndex = 10
        Me.lblTotAmt.Text = "Total Credit $"
        Me.lblTotAmt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurAmt
        '
        Me.lblCurAmt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurAmt.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCurAmt.Location = New System.Drawing.Point(312, 88)
        Me.lblCurAmt.Name = "lblCurAmt"
        Me.lblCurAmt.Size = New System.Drawing.Size(88, 16)
        Me.lblCurAmt.TabIndex = 0
        Me.lblCurAmt.Text = "Toal Order $"
        Me.lblCurAmt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTel
        '
        Me.txtTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Location = New System.Drawing.Point(128, 24)
        Me.txtTel.MaxLength = 8
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(136, 20)
        Me.txtTel.TabIndex = 1
        Me.txtTel.Text = ""
        '
        'lblTel
        '
        Me.lblTel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTel.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTel.Location = New System.Drawing.Point(64, 24)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(56, 16)
        Me.lblTel.TabIndex = 2
        Me.lblTel.Text = "Tel"
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(128, 88)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(168, 20)
        Me.txtEmail.TabIndex = 18
        Me.txtEmail.Text = ""
        '
        'lblEmail
        '
        Me.lblEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblEmail.Location = New System.Drawing.Point(48, 88)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(72, 16)
        Me.lblEmail.TabIndex = 19
        Me.lblEmail.Text = "Email"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(360, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 24)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "%"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRate
        '
        Me.lblRate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRate.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblRate.Location = New System.Drawing.Point(144, 104)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(56, 16)
        Me.lblRate.TabIndex = 15
        Me.lblRate.Text = "Rate"
        Me.lblRate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnExport
        '
        Me.btnExport.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnExport.Location = New System.Drawing.Point(368, 496)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(96, 24)
        Me.btnExport.TabIndex = 20
        Me.btnExport.Text = "Export Email"
        '
        'dgrMSR
        '
        Me.dgrMSR.AllowDrop = True
        Me.dgrMSR.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.dgrMSR.BackColor = System.Drawing.Color.Gainsboro
        Me.dgrMSR.BackgroundColor = System.Drawing.Color.DarkGray
        Me.dgrMSR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgrMSR.CaptionBackColor = System.Drawing.Color.Olive
        Me.dgrMSR.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrMSR.CaptionForeColor = System.Drawing.SystemColors.Window
        Me.dgrMSR.DataMember = ""
        Me.dgrMSR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrMSR.ForeColor = System.Drawing.Color.Black
        Me.dgrMSR.GridLineColor = System.Drawing.Color.Silver
        Me.dgrMSR.HeaderBackColor = System.Drawing.Color.Black
        Me.dgrMSR.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrMSR.HeaderForeColor = System.Drawing.Color.White
        Me.dgrMSR.LinkColor = System.Drawing.Color.DarkSlateBlue
        Me.dgrMSR.Location = New System.Drawing.Point(64, 64)
        Me.dgrMSR.Name = "dgrMSR"
        Me.dgrMSR.ParentRowsBackColor = System.Drawing.Color.LightGray
        Me.dgrMSR.ParentRowsForeColor = System.Drawing.Color.Black
        Me.dgrMSR.ReadOnly = True
        Me.dgrMSR.SelectionBackColor = System.Drawing.Color.Firebrick
        Me.dgrMSR.SelectionForeColor = System.Drawing.Color.White
        Me.dgrMSR.Size = New System.Drawing.Size(408, 16)
        Me.dgrMSR.TabIndex = 9
        Me.dgrMSR.Visible = False
        '
        'PMSR
        '
        Me.PMSR.Controls.Add(Me.btnDelete)
        Me.PMSR.Controls.Add(Me.lblTitle)
        Me.PMSR.Controls.Add(Me.GroupBox2)
        Me.PMSR.Controls.Add(Me.dgrMSR)
        Me.PMSR.Controls.Add(Me.lblRate)
        Me.PMSR.Controls.Add(Me.txtRate)
        Me.PMSR.Controls.Add(Me.Label1)
        Me.PMSR.Controls.Add(Me.btnSave)
        Me.PMSR.Controls.Add(Me.btnExit)
        Me.PMSR.Controls.Add(Me.btnExport)
        Me.PMSR.Location = New System.Drawing.Point(16, 16)
        Me.PMSR.Name = "PMSR"
        Me.PMSR.Size = New System.Drawing.Size(544, 232)
        Me.PMSR.TabIndex = 34
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(552, 496)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(48, 24)
        Me.btnDelete.TabIndex = 73
        Me.btnDelete.Text = "Delete"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTitle.Location = New System.Drawing.Point(200, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(144, 24)
        Me.lblTitle.TabIndex = 71
        Me.lblTitle.Text = "Membership Rate"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtRate
        '
        Me.txtRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate.Location = New System.Drawing.Point(208, 104)
        Me.txtRate.MaxLength = 8
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(144, 20)
        Me.txtRate.TabIndex = 72
        Me.txtRate.Text = "0.00"
        '
        'frmMSRManage
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(576, 264)
        Me.Controls.Add(Me.PMSR)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMSRManage"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgrMSR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PMSR.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
