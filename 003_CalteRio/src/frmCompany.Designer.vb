<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompany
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

    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAreaCode As System.Windows.Forms.TextBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtSalesTaxPC As System.Windows.Forms.TextBox
    Friend WithEvents lblSalesTax As System.Windows.Forms.Label
    Friend WithEvents txtServiceTaxPC As System.Windows.Forms.TextBox
    Friend WithEvents lblServiceTax As System.Windows.Forms.Label
    Friend WithEvents pCompany As System.Windows.Forms.Panel
    Friend WithEvents DAPM As System.Windows.Forms.ComboBox
    Friend WithEvents DHH As System.Windows.Forms.ComboBox
    Friend WithEvents DMM As System.Windows.Forms.ComboBox
    Friend WithEvents lblDayStart As System.Windows.Forms.Label
    Friend WithEvents lblAreaCode As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblStoreSetting As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompany))
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblDayStart = New System.Windows.Forms.Label
        Me.txtAreaCode = New System.Windows.Forms.TextBox
        Me.lblAreaCode = New System.Windows.Forms.Label
        Me.lblStoreSetting = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.txtSalesTaxPC = New System.Windows.Forms.TextBox
        Me.lblSalesTax = New System.Windows.Forms.Label
        Me.txtServiceTaxPC = New System.Windows.Forms.TextBox
        Me.lblServiceTax = New System.Windows.Forms.Label
        Me.pCompany = New System.Windows.Forms.Panel
        Me.txtState = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.lblZip = New System.Windows.Forms.Label
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.lblTel = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.lblCity = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.DMM = New System.Windows.Forms.ComboBox
        Me.DHH = New System.Windows.Forms.ComboBox
        Me.DAPM = New System.Windows.Forms.ComboBox
        Me.pCompany.SuspendLayout()
        Me.SuspendLayout()
        '
        'LinkLabel2
        '
        Me.LinkLabel2.BackColor = System.Drawing.SystemColors.Desktop
        Me.LinkLabel2.LinkColor = System.Drawing.SystemColors.Desktop
        Me.LinkLabel2.Location = New System.Drawing.Point(25, 231)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(472, 1)
        Me.LinkLabel2.TabIndex = 78
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label8.Location = New System.Drawing.Point(274, 371)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(8, 21)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = ":"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDayStart
        '
        Me.lblDayStart.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblDayStart.Location = New System.Drawing.Point(106, 372)
        Me.lblDayStart.Name = "lblDayStart"
        Me.lblDayStart.Size = New System.Drawing.Size(104, 16)
        Me.lblDayStart.TabIndex = 72
        Me.lblDayStart.Text = "Daily Start Time"
        Me.lblDayStart.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAreaCode
        '
        Me.txtAreaCode.Location = New System.Drawing.Point(227, 262)
        Me.txtAreaCode.MaxLength = 3
        Me.txtAreaCode.Name = "txtAreaCode"
        Me.txtAreaCode.Size = New System.Drawing.Size(177, 20)
        Me.txtAreaCode.TabIndex = 0
        '
        'lblAreaCode
        '
        Me.lblAreaCode.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblAreaCode.Location = New System.Drawing.Point(130, 263)
        Me.lblAreaCode.Name = "lblAreaCode"
        Me.lblAreaCode.Size = New System.Drawing.Size(80, 16)
        Me.lblAreaCode.TabIndex = 71
        Me.lblAreaCode.Text = "Area Code"
        Me.lblAreaCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStoreSetting
        '
        Me.lblStoreSetting.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStoreSetting.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblStoreSetting.Location = New System.Drawing.Point(190, 34)
        Me.lblStoreSetting.Name = "lblStoreSetting"
        Me.lblStoreSetting.Size = New System.Drawing.Size(144, 24)
        Me.lblStoreSetting.TabIndex = 70
        Me.lblStoreSetting.Text = "Store Setting"
        Me.lblStoreSetting.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(265, 456)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(64, 24)
        Me.btnExit.TabIndex = 65
        Me.btnExit.Text = "Exit"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(193, 456)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 24)
        Me.btnSave.TabIndex = 64
        Me.btnSave.Text = "Save"
        '
        'txtSalesTaxPC
        '
        Me.txtSalesTaxPC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesTaxPC.Location = New System.Drawing.Point(227, 296)
        Me.txtSalesTaxPC.Name = "txtSalesTaxPC"
        Me.txtSalesTaxPC.Size = New System.Drawing.Size(177, 21)
        Me.txtSalesTaxPC.TabIndex = 2
        '
        'lblSalesTax
        '
        Me.lblSalesTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalesTax.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblSalesTax.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSalesTax.Location = New System.Drawing.Point(119, 296)
        Me.lblSalesTax.Name = "lblSalesTax"
        Me.lblSalesTax.Size = New System.Drawing.Size(91, 23)
        Me.lblSalesTax.TabIndex = 0
        Me.lblSalesTax.Text = "Sales Tax (%)"
        Me.lblSalesTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtServiceTaxPC
        '
        Me.txtServiceTaxPC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServiceTaxPC.Location = New System.Drawing.Point(227, 332)
        Me.txtServiceTaxPC.Name = "txtServiceTaxPC"
        Me.txtServiceTaxPC.Size = New System.Drawing.Size(177, 21)
        Me.txtServiceTaxPC.TabIndex = 5
        '
        'lblServiceTax
        '
        Me.lblServiceTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceTax.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblServiceTax.Location = New System.Drawing.Point(113, 330)
        Me.lblServiceTax.Name = "lblServiceTax"
        Me.lblServiceTax.Size = New System.Drawing.Size(97, 23)
        Me.lblServiceTax.TabIndex = 4
        Me.lblServiceTax.Text = "Service Tax (%)"
        Me.lblServiceTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pCompany
        '
        Me.pCompany.BackColor = System.Drawing.SystemColors.Control
        Me.pCompany.Controls.Add(Me.txtState)
        Me.pCompany.Controls.Add(Me.Label1)
        Me.pCompany.Controls.Add(Me.txtZip)
        Me.pCompany.Controls.Add(Me.lblZip)
        Me.pCompany.Controls.Add(Me.txtTel)
        Me.pCompany.Controls.Add(Me.lblTel)
        Me.pCompany.Controls.Add(Me.lblAddress)
        Me.pCompany.Controls.Add(Me.txtAddress)
        Me.pCompany.Controls.Add(Me.txtCity)
        Me.pCompany.Controls.Add(Me.lblCity)
        Me.pCompany.Controls.Add(Me.txtName)
        Me.pCompany.Controls.Add(Me.lblName)
        Me.pCompany.Controls.Add(Me.LinkLabel1)
        Me.pCompany.Controls.Add(Me.lblSalesTax)
        Me.pCompany.Controls.Add(Me.txtSalesTaxPC)
        Me.pCompany.Controls.Add(Me.txtServiceTaxPC)
        Me.pCompany.Controls.Add(Me.lblServiceTax)
        Me.pCompany.Controls.Add(Me.DMM)
        Me.pCompany.Controls.Add(Me.DHH)
        Me.pCompany.Controls.Add(Me.DAPM)
        Me.pCompany.Controls.Add(Me.LinkLabel2)
        Me.pCompany.Controls.Add(Me.Label8)
        Me.pCompany.Controls.Add(Me.lblDayStart)
        Me.pCompany.Controls.Add(Me.txtAreaCode)
        Me.pCompany.Controls.Add(Me.lblAreaCode)
        Me.pCompany.Controls.Add(Me.lblStoreSetting)
        Me.pCompany.Controls.Add(Me.btnExit)
        Me.pCompany.Controls.Add(Me.btnSave)
        Me.pCompany.Location = New System.Drawing.Point(24, 24)
        Me.pCompany.Name = "pCompany"
        Me.pCompany.Size = New System.Drawing.Size(520, 514)
        Me.pCompany.TabIndex = 63
        '
        'txtState
        '
        Me.txtState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(325, 158)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(83, 21)
        Me.txtState.TabIndex = 107
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(261, 156)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 23)
        Me.Label1.TabIndex = 106
        Me.Label1.Text = "State"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZip
        '
        Me.txtZip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZip.Location = New System.Drawing.Point(142, 194)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(103, 21)
        Me.txtZip.TabIndex = 105
        '
        'lblZip
        '
        Me.lblZip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZip.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblZip.Location = New System.Drawing.Point(66, 194)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(54, 23)
        Me.lblZip.TabIndex = 104
        Me.lblZip.Text = "Zip Code"
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTel
        '
        Me.txtTel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Location = New System.Drawing.Point(325, 194)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(83, 21)
        Me.txtTel.TabIndex = 103
        '
        'lblTel
        '
        Me.lblTel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTel.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTel.Location = New System.Drawing.Point(261, 192)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(46, 23)
        Me.lblTel.TabIndex = 102
        Me.lblTel.Text = "Tel"
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAddress
        '
        Me.lblAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblAddress.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAddress.Location = New System.Drawing.Point(44, 122)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(91, 23)
        Me.lblAddress.TabIndex = 97
        Me.lblAddress.Text = "Address"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress
        '
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(142, 122)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(266, 21)
        Me.txtAddress.TabIndex = 98
        '
        'txtCity
        '
        Me.txtCity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(141, 158)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(104, 21)
        Me.txtCity.TabIndex = 100
        '
        'lblCity
        '
        Me.lblCity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCity.Location = New System.Drawing.Point(82, 156)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(42, 23)
        Me.lblCity.TabIndex = 99
        Me.lblCity.Text = "City"
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(142, 85)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(266, 20)
        Me.txtName.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblName.Location = New System.Drawing.Point(45, 86)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(80, 16)
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkLabel1
        '
        Me.LinkLabel1.BackColor = System.Drawing.SystemColors.Desktop
        Me.LinkLabel1.LinkColor = System.Drawing.SystemColors.Desktop
        Me.LinkLabel1.Location = New System.Drawing.Point(25, 427)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(472, 1)
        Me.LinkLabel1.TabIndex = 95
        '
        'DMM
        '
        Me.DMM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DMM.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", _
            "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", _
            "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", _
            "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", _
            "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", _
            "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.DMM.Location = New System.Drawing.Point(288, 371)
        Me.DMM.Name = "DMM"
        Me.DMM.Size = New System.Drawing.Size(40, 21)
        Me.DMM.TabIndex = 94
        '
        'DHH
        '
        Me.DHH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DHH.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.DHH.Location = New System.Drawing.Point(228, 371)
        Me.DHH.Name = "DHH"
        Me.DHH.Size = New System.Drawing.Size(40, 21)
        Me.DHH.TabIndex = 93
        '
        'DAPM
        '
        Me.DAPM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DAPM.Items.AddRange(New Object() {"AM", "PM"})
        Me.DAPM.Location = New System.Drawing.Point(340, 371)
        Me.DAPM.Name = "DAPM"
        Me.DAPM.Size = New System.Drawing.Size(64, 21)
        Me.DAPM.TabIndex = 90
        '
        'frmCompany
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(568, 562)
        Me.Controls.Add(Me.pCompany)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCompany"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pCompany.ResumeLayout(False)
        Me.pCompany.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
