<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrinterSetting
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrinterSetting))
        Me.lblReceiptFooter = New System.Windows.Forms.Label
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.chkCashDrawer = New System.Windows.Forms.CheckBox
        Me.PP = New System.Windows.Forms.Panel
        Me.lblPorts = New System.Windows.Forms.Label
        Me.cboPorts = New System.Windows.Forms.ComboBox
        Me.cboTypes = New System.Windows.Forms.ComboBox
        Me.lblTypes = New System.Windows.Forms.Label
        Me.txtCopy = New System.Windows.Forms.TextBox
        Me.lblReceiptCopy = New System.Windows.Forms.Label
        Me.lblReceipt = New System.Windows.Forms.Label
        Me.cboLReceipt = New System.Windows.Forms.ComboBox
        Me.cboReceiptPRT = New System.Windows.Forms.ComboBox
        Me.lblOffice = New System.Windows.Forms.Label
        Me.cboOfficePRT = New System.Windows.Forms.ComboBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.PPrinter = New System.Windows.Forms.Panel
        Me.cboLOffice = New System.Windows.Forms.ComboBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.txtComputerName = New System.Windows.Forms.TextBox
        Me.lblComputerName = New System.Windows.Forms.Label
        Me.lblPrinterSetting = New System.Windows.Forms.Label
        Me.PP.SuspendLayout()
        Me.PPrinter.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblReceiptFooter
        '
        Me.lblReceiptFooter.Location = New System.Drawing.Point(191, 140)
        Me.lblReceiptFooter.Name = "lblReceiptFooter"
        Me.lblReceiptFooter.Size = New System.Drawing.Size(80, 24)
        Me.lblReceiptFooter.TabIndex = 82
        Me.lblReceiptFooter.Text = "Receipt Footer"
        Me.lblReceiptFooter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(287, 140)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(294, 96)
        Me.RichTextBox1.TabIndex = 81
        Me.RichTextBox1.Text = ""
        '
        'chkCashDrawer
        '
        Me.chkCashDrawer.Location = New System.Drawing.Point(287, 255)
        Me.chkCashDrawer.Name = "chkCashDrawer"
        Me.chkCashDrawer.Size = New System.Drawing.Size(168, 24)
        Me.chkCashDrawer.TabIndex = 37
        Me.chkCashDrawer.Text = "Enable Cash Drawer"
        '
        'PP
        '
        Me.PP.Controls.Add(Me.lblPorts)
        Me.PP.Controls.Add(Me.cboPorts)
        Me.PP.Controls.Add(Me.cboTypes)
        Me.PP.Controls.Add(Me.lblTypes)
        Me.PP.Location = New System.Drawing.Point(257, 285)
        Me.PP.Name = "PP"
        Me.PP.Size = New System.Drawing.Size(370, 96)
        Me.PP.TabIndex = 36
        Me.PP.Visible = False
        '
        'lblPorts
        '
        Me.lblPorts.Location = New System.Drawing.Point(22, 16)
        Me.lblPorts.Name = "lblPorts"
        Me.lblPorts.Size = New System.Drawing.Size(107, 24)
        Me.lblPorts.TabIndex = 1
        Me.lblPorts.Text = "Receipt Printer  Port"
        Me.lblPorts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPorts
        '
        Me.cboPorts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPorts.Items.AddRange(New Object() {"LPT", "USB"})
        Me.cboPorts.Location = New System.Drawing.Point(142, 19)
        Me.cboPorts.Name = "cboPorts"
        Me.cboPorts.Size = New System.Drawing.Size(182, 21)
        Me.cboPorts.TabIndex = 0
        '
        'cboTypes
        '
        Me.cboTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTypes.Items.AddRange(New Object() {"CHAMP", "SAMSUNG", "EPSON", "STAR"})
        Me.cboTypes.Location = New System.Drawing.Point(142, 56)
        Me.cboTypes.Name = "cboTypes"
        Me.cboTypes.Size = New System.Drawing.Size(182, 21)
        Me.cboTypes.TabIndex = 3
        '
        'lblTypes
        '
        Me.lblTypes.Location = New System.Drawing.Point(9, 53)
        Me.lblTypes.Name = "lblTypes"
        Me.lblTypes.Size = New System.Drawing.Size(120, 24)
        Me.lblTypes.TabIndex = 2
        Me.lblTypes.Text = "Receipt Printer Model"
        Me.lblTypes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCopy
        '
        Me.txtCopy.Location = New System.Drawing.Point(27, 216)
        Me.txtCopy.Name = "txtCopy"
        Me.txtCopy.Size = New System.Drawing.Size(78, 20)
        Me.txtCopy.TabIndex = 35
        Me.txtCopy.Visible = False
        '
        'lblReceiptCopy
        '
        Me.lblReceiptCopy.Location = New System.Drawing.Point(11, 189)
        Me.lblReceiptCopy.Name = "lblReceiptCopy"
        Me.lblReceiptCopy.Size = New System.Drawing.Size(84, 24)
        Me.lblReceiptCopy.TabIndex = 34
        Me.lblReceiptCopy.Text = "Receipt Copy"
        Me.lblReceiptCopy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblReceiptCopy.Visible = False
        '
        'lblReceipt
        '
        Me.lblReceipt.Location = New System.Drawing.Point(191, 84)
        Me.lblReceipt.Name = "lblReceipt"
        Me.lblReceipt.Size = New System.Drawing.Size(80, 24)
        Me.lblReceipt.TabIndex = 33
        Me.lblReceipt.Text = "Receipt Printer"
        Me.lblReceipt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboLReceipt
        '
        Me.cboLReceipt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLReceipt.Items.AddRange(New Object() {"English", "Chinese", "Both"})
        Me.cboLReceipt.Location = New System.Drawing.Point(24, 150)
        Me.cboLReceipt.Name = "cboLReceipt"
        Me.cboLReceipt.Size = New System.Drawing.Size(104, 21)
        Me.cboLReceipt.TabIndex = 32
        Me.cboLReceipt.Visible = False
        '
        'cboReceiptPRT
        '
        Me.cboReceiptPRT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReceiptPRT.Location = New System.Drawing.Point(287, 87)
        Me.cboReceiptPRT.Name = "cboReceiptPRT"
        Me.cboReceiptPRT.Size = New System.Drawing.Size(294, 21)
        Me.cboReceiptPRT.TabIndex = 1
        '
        'lblOffice
        '
        Me.lblOffice.Location = New System.Drawing.Point(7, 99)
        Me.lblOffice.Name = "lblOffice"
        Me.lblOffice.Size = New System.Drawing.Size(80, 24)
        Me.lblOffice.TabIndex = 15
        Me.lblOffice.Text = "Office Printer"
        Me.lblOffice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOffice.Visible = False
        '
        'cboOfficePRT
        '
        Me.cboOfficePRT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOfficePRT.DropDownWidth = 248
        Me.cboOfficePRT.Location = New System.Drawing.Point(100, 99)
        Me.cboOfficePRT.Name = "cboOfficePRT"
        Me.cboOfficePRT.Size = New System.Drawing.Size(45, 21)
        Me.cboOfficePRT.TabIndex = 7
        Me.cboOfficePRT.Visible = False
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(444, 416)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 24)
        Me.btnExit.TabIndex = 11
        Me.btnExit.Text = "Exit"
        '
        'PPrinter
        '
        Me.PPrinter.BackColor = System.Drawing.SystemColors.Control
        Me.PPrinter.Controls.Add(Me.chkCashDrawer)
        Me.PPrinter.Controls.Add(Me.PP)
        Me.PPrinter.Controls.Add(Me.lblReceiptFooter)
        Me.PPrinter.Controls.Add(Me.cboLOffice)
        Me.PPrinter.Controls.Add(Me.RichTextBox1)
        Me.PPrinter.Controls.Add(Me.lblOffice)
        Me.PPrinter.Controls.Add(Me.btnSave)
        Me.PPrinter.Controls.Add(Me.txtComputerName)
        Me.PPrinter.Controls.Add(Me.txtCopy)
        Me.PPrinter.Controls.Add(Me.cboOfficePRT)
        Me.PPrinter.Controls.Add(Me.lblReceiptCopy)
        Me.PPrinter.Controls.Add(Me.lblComputerName)
        Me.PPrinter.Controls.Add(Me.lblReceipt)
        Me.PPrinter.Controls.Add(Me.lblPrinterSetting)
        Me.PPrinter.Controls.Add(Me.cboLReceipt)
        Me.PPrinter.Controls.Add(Me.btnExit)
        Me.PPrinter.Controls.Add(Me.cboReceiptPRT)
        Me.PPrinter.Location = New System.Drawing.Point(12, 16)
        Me.PPrinter.Name = "PPrinter"
        Me.PPrinter.Size = New System.Drawing.Size(809, 496)
        Me.PPrinter.TabIndex = 23
        '
        'cboLOffice
        '
        Me.cboLOffice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLOffice.Items.AddRange(New Object() {"English", "Chinese", "Both"})
        Me.cboLOffice.Location = New System.Drawing.Point(24, 123)
        Me.cboLOffice.Name = "cboLOffice"
        Me.cboLOffice.Size = New System.Drawing.Size(72, 21)
        Me.cboLOffice.TabIndex = 27
        Me.cboLOffice.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(356, 416)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 24)
        Me.btnSave.TabIndex = 75
        Me.btnSave.Text = "Save"
        '
        'txtComputerName
        '
        Me.txtComputerName.Location = New System.Drawing.Point(100, 65)
        Me.txtComputerName.Name = "txtComputerName"
        Me.txtComputerName.ReadOnly = True
        Me.txtComputerName.Size = New System.Drawing.Size(60, 20)
        Me.txtComputerName.TabIndex = 74
        Me.txtComputerName.Visible = False
        '
        'lblComputerName
        '
        Me.lblComputerName.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblComputerName.Location = New System.Drawing.Point(21, 58)
        Me.lblComputerName.Name = "lblComputerName"
        Me.lblComputerName.Size = New System.Drawing.Size(63, 32)
        Me.lblComputerName.TabIndex = 73
        Me.lblComputerName.Text = "Computer"
        Me.lblComputerName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblComputerName.Visible = False
        '
        'lblPrinterSetting
        '
        Me.lblPrinterSetting.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrinterSetting.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblPrinterSetting.Location = New System.Drawing.Point(311, 33)
        Me.lblPrinterSetting.Name = "lblPrinterSetting"
        Me.lblPrinterSetting.Size = New System.Drawing.Size(144, 24)
        Me.lblPrinterSetting.TabIndex = 72
        Me.lblPrinterSetting.Text = "Printer Setting"
        Me.lblPrinterSetting.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmPrinterSetting
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(834, 529)
        Me.Controls.Add(Me.PPrinter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPrinterSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PP.ResumeLayout(False)
        Me.PPrinter.ResumeLayout(False)
        Me.PPrinter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboOfficePRT As System.Windows.Forms.ComboBox
    Friend WithEvents cboReceiptPRT As System.Windows.Forms.ComboBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblOffice As System.Windows.Forms.Label
    Friend WithEvents PPrinter As System.Windows.Forms.Panel
    Friend WithEvents lblPrinterSetting As System.Windows.Forms.Label
    Friend WithEvents lblComputerName As System.Windows.Forms.Label
    Friend WithEvents txtComputerName As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents cboLReceipt As System.Windows.Forms.ComboBox
    Friend WithEvents lblReceipt As System.Windows.Forms.Label
    Friend WithEvents txtCopy As System.Windows.Forms.TextBox
    Friend WithEvents lblReceiptCopy As System.Windows.Forms.Label
    Friend WithEvents chkCashDrawer As System.Windows.Forms.CheckBox
    Friend WithEvents PP As System.Windows.Forms.Panel
    Friend WithEvents lblPorts As System.Windows.Forms.Label
    Friend WithEvents cboPorts As System.Windows.Forms.ComboBox
    Friend WithEvents cboTypes As System.Windows.Forms.ComboBox
    Friend WithEvents lblTypes As System.Windows.Forms.Label
    Friend WithEvents lblReceiptFooter As System.Windows.Forms.Label
    Friend WithEvents cboLOffice As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
End Class
