<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployee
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

    Friend WithEvents PEmployee As System.Windows.Forms.Panel
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents lblPasswd As System.Windows.Forms.Label
    Friend WithEvents txtPasswd As System.Windows.Forms.TextBox
    Friend WithEvents bEmployee As System.Windows.Forms.CheckBox
    Friend WithEvents bPrinterSetup As System.Windows.Forms.CheckBox
    Friend WithEvents bConfig As System.Windows.Forms.CheckBox
    Friend WithEvents bReport As System.Windows.Forms.CheckBox
    Friend WithEvents bDiscount As System.Windows.Forms.CheckBox
    Friend WithEvents bPrice As System.Windows.Forms.CheckBox
    Friend WithEvents bPay As System.Windows.Forms.CheckBox
    Friend WithEvents bInventory As System.Windows.Forms.CheckBox
    Friend WithEvents bVoidTicket As System.Windows.Forms.CheckBox
    Friend WithEvents bOpenDrawer As System.Windows.Forms.CheckBox
    Friend WithEvents bGiftCard As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grpFlags As System.Windows.Forms.GroupBox
    Friend WithEvents dgrEmployee As System.Windows.Forms.DataGrid
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PEmployee = New System.Windows.Forms.Panel
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.txtFirstName = New System.Windows.Forms.TextBox
        Me.lblLastName = New System.Windows.Forms.Label
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.lblPasswd = New System.Windows.Forms.Label
        Me.txtPasswd = New System.Windows.Forms.TextBox
        Me.bEmployee = New System.Windows.Forms.CheckBox
        Me.bPrinterSetup = New System.Windows.Forms.CheckBox
        Me.bConfig = New System.Windows.Forms.CheckBox
        Me.bReport = New System.Windows.Forms.CheckBox
        Me.bDiscount = New System.Windows.Forms.CheckBox
        Me.bPrice = New System.Windows.Forms.CheckBox
        Me.bPay = New System.Windows.Forms.CheckBox
        Me.bInventory = New System.Windows.Forms.CheckBox
        Me.bVoidTicket = New System.Windows.Forms.CheckBox
        Me.bOpenDrawer = New System.Windows.Forms.CheckBox
        Me.bGiftCard = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.grpFlags = New System.Windows.Forms.GroupBox
        Me.dgrEmployee = New System.Windows.Forms.DataGrid
        Me.lblTitle = New System.Windows.Forms.Label
        Me.btnNew = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.PEmployee.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpFlags.SuspendLayout()
        CType(Me.dgrEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblName.Location = New System.Drawing.Point(8, 24)
        Me.lblName.Size = New System.Drawing.Size(88, 16)
        Me.lblName.Text = "Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblName.Name = "lblName"
        Me.lblName.TabIndex = 1
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(104, 24)
        Me.txtName.MaxLength = 30
        Me.txtName.Size = New System.Drawing.Size(192, 20)
        Me.txtName.Name = "txtName"
        Me.txtName.TabIndex = 2
        '
        'lblFirstName
        '
        Me.lblFirstName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirstName.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblFirstName.Location = New System.Drawing.Point(8, 56)
        Me.lblFirstName.Size = New System.Drawing.Size(88, 16)
        Me.lblFirstName.Text = "First Name"
        Me.lblFirstName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.TabIndex = 3
        '
        'txtFirstName
        '
        Me.txtFirstName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName.Location = New System.Drawing.Point(104, 56)
        Me.txtFirstName.MaxLength = 30
        Me.txtFirstName.Size = New System.Drawing.Size(192, 20)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.TabIndex = 4
        '
        'lblLastName
        '
        Me.lblLastName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastName.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblLastName.Location = New System.Drawing.Point(8, 88)
        Me.lblLastName.Size = New System.Drawing.Size(88, 16)
        Me.lblLastName.Text = "Last Name"
        Me.lblLastName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.TabIndex = 5
        '
        'txtLastName
        '
        Me.txtLastName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.Location = New System.Drawing.Point(104, 88)
        Me.txtLastName.MaxLength = 30
        Me.txtLastName.Size = New System.Drawing.Size(192, 20)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.TabIndex = 6
        '
        'lblPasswd
        '
        Me.lblPasswd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPasswd.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblPasswd.Location = New System.Drawing.Point(8, 120)
        Me.lblPasswd.Size = New System.Drawing.Size(88, 16)
        Me.lblPasswd.Text = "Password"
        Me.lblPasswd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPasswd.Name = "lblPasswd"
        Me.lblPasswd.TabIndex = 7
        '
        'txtPasswd
        '
        Me.txtPasswd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPasswd.Location = New System.Drawing.Point(104, 120)
        Me.txtPasswd.MaxLength = 30
        Me.txtPasswd.Size = New System.Drawing.Size(192, 20)
        Me.txtPasswd.PasswordChar = "*"c
        Me.txtPasswd.Name = "txtPasswd"
        Me.txtPasswd.TabIndex = 8
        '
        'bEmployee
        '
        Me.bEmployee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bEmployee.ForeColor = System.Drawing.SystemColors.Desktop
        Me.bEmployee.Location = New System.Drawing.Point(8, 18)
        Me.bEmployee.Size = New System.Drawing.Size(176, 20)
        Me.bEmployee.Text = "Employees"
        Me.bEmployee.Name = "bEmployee"
        Me.bEmployee.TabIndex = 9
        '
        'bPrinterSetup
        '
        Me.bPrinterSetup.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bPrinterSetup.ForeColor = System.Drawing.SystemColors.Desktop
        Me.bPrinterSetup.Location = New System.Drawing.Point(192, 18)
        Me.bPrinterSetup.Size = New System.Drawing.Size(176, 20)
        Me.bPrinterSetup.Text = "Printers"
        Me.bPrinterSetup.Name = "bPrinterSetup"
        Me.bPrinterSetup.TabIndex = 10
        '
        'bConfig
        '
        Me.bConfig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bConfig.ForeColor = System.Drawing.SystemColors.Desktop
        Me.bConfig.Location = New System.Drawing.Point(8, 40)
        Me.bConfig.Size = New System.Drawing.Size(176, 20)
        Me.bConfig.Text = "Setup"
        Me.bConfig.Name = "bConfig"
        Me.bConfig.TabIndex = 11
        '
        'bReport
        '
        Me.bReport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bReport.ForeColor = System.Drawing.SystemColors.Desktop
        Me.bReport.Location = New System.Drawing.Point(192, 40)
        Me.bReport.Size = New System.Drawing.Size(176, 20)
        Me.bReport.Text = "Reports"
        Me.bReport.Name = "bReport"
        Me.bReport.TabIndex = 12
        '
        'bDiscount
        '
        Me.bDiscount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bDiscount.ForeColor = System.Drawing.SystemColors.Desktop
        Me.bDiscount.Location = New System.Drawing.Point(8, 62)
        Me.bDiscount.Size = New System.Drawing.Size(176, 20)
        Me.bDiscount.Text = "Discount"
        Me.bDiscount.Name = "bDiscount"
        Me.bDiscount.TabIndex = 13
        '
        'bPrice
        '
        Me.bPrice.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bPrice.ForeColor = System.Drawing.SystemColors.Desktop
        Me.bPrice.Location = New System.Drawing.Point(192, 62)
        Me.bPrice.Size = New System.Drawing.Size(176, 20)
        Me.bPrice.Text = "Price"
        Me.bPrice.Name = "bPrice"
        Me.bPrice.TabIndex = 14
        '
        'bPay
        '
        Me.bPay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bPay.ForeColor = System.Drawing.SystemColors.Desktop
        Me.bPay.Location = New System.Drawing.Point(8, 84)
        Me.bPay.Size = New System.Drawing.Size(176, 20)
        Me.bPay.Text = "Payment"
        Me.bPay.Name = "bPay"
        Me.bPay.TabIndex = 15
        '
        'bInventory
        '
        Me.bInventory.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bInventory.ForeColor = System.Drawing.SystemColors.Desktop
        Me.bInventory.Location = New System.Drawing.Point(192, 84)
        Me.bInventory.Size = New System.Drawing.Size(176, 20)
        Me.bInventory.Text = "Services / Products"
        Me.bInventory.Name = "bInventory"
        Me.bInventory.TabIndex = 16
        '
        'bVoidTicket
        '
        Me.bVoidTicket.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bVoidTicket.ForeColor = System.Drawing.SystemColors.Desktop
        Me.bVoidTicket.Location = New System.Drawing.Point(8, 106)
        Me.bVoidTicket.Size = New System.Drawing.Size(176, 20)
        Me.bVoidTicket.Text = "Modify Ticket"
        Me.bVoidTicket.Name = "bVoidTicket"
        Me.bVoidTicket.TabIndex = 17
        '
        'bOpenDrawer
        '
        Me.bOpenDrawer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bOpenDrawer.ForeColor = System.Drawing.SystemColors.Desktop
        Me.bOpenDrawer.Location = New System.Drawing.Point(192, 106)
        Me.bOpenDrawer.Size = New System.Drawing.Size(176, 20)
        Me.bOpenDrawer.Text = "Cash Drawer / Pay Out"
        Me.bOpenDrawer.Name = "bOpenDrawer"
        Me.bOpenDrawer.TabIndex = 18
        '
        'bGiftCard
        '
        Me.bGiftCard.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bGiftCard.ForeColor = System.Drawing.SystemColors.Desktop
        Me.bGiftCard.Location = New System.Drawing.Point(8, 128)
        Me.bGiftCard.Size = New System.Drawing.Size(176, 20)
        Me.bGiftCard.Text = "Gift Card"
        Me.bGiftCard.Name = "bGiftCard"
        Me.bGiftCard.TabIndex = 19
        '
        'GroupBox1
        '
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 48)
        Me.GroupBox1.Size = New System.Drawing.Size(312, 160)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 20
        '
        'grpFlags
        '
        Me.grpFlags.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFlags.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grpFlags.Location = New System.Drawing.Point(336, 48)
        Me.grpFlags.Size = New System.Drawing.Size(376, 160)
        Me.grpFlags.TabStop = False
        Me.grpFlags.Text = "Permissions"
        Me.grpFlags.Name = "grpFlags"
        Me.grpFlags.TabIndex = 21
        '
        'dgrEmployee
        '
        Me.dgrEmployee.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.dgrEmployee.BackColor = System.Drawing.Color.Gainsboro
        Me.dgrEmployee.BackgroundColor = System.Drawing.Color.DarkGray
        Me.dgrEmployee.CaptionBackColor = System.Drawing.Color.Olive
        Me.dgrEmployee.CaptionForeColor = System.Drawing.SystemColors.Window
        Me.dgrEmployee.CaptionText = "Employees"
        Me.dgrEmployee.DataMember = ""
        Me.dgrEmployee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrEmployee.HeaderBackColor = System.Drawing.Color.Black
        Me.dgrEmployee.HeaderForeColor = System.Drawing.Color.White
        Me.dgrEmployee.Location = New System.Drawing.Point(16, 216)
        Me.dgrEmployee.ReadOnly = True
        Me.dgrEmployee.SelectionBackColor = System.Drawing.Color.Firebrick
        Me.dgrEmployee.SelectionForeColor = System.Drawing.Color.White
        Me.dgrEmployee.Size = New System.Drawing.Size(696, 328)
        Me.dgrEmployee.Name = "dgrEmployee"
        Me.dgrEmployee.TabIndex = 22
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTitle.Location = New System.Drawing.Point(264, 16)
        Me.lblTitle.Size = New System.Drawing.Size(200, 24)
        Me.lblTitle.Text = "Employees"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.TabIndex = 23
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(232, 552)
        Me.btnNew.Size = New System.Drawing.Size(64, 24)
        Me.btnNew.Text = "Add"
        Me.btnNew.Name = "btnNew"
        Me.btnNew.TabIndex = 24
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(304, 552)
        Me.btnSave.Size = New System.Drawing.Size(64, 24)
        Me.btnSave.Text = "Save"
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 25
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(376, 552)
        Me.btnDelete.Size = New System.Drawing.Size(64, 24)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabIndex = 26
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(448, 552)
        Me.btnExit.Size = New System.Drawing.Size(64, 24)
        Me.btnExit.Text = "Exit"
        Me.btnExit.Name = "btnExit"
        Me.btnExit.TabIndex = 27
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblName)
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.lblFirstName)
        Me.GroupBox1.Controls.Add(Me.txtFirstName)
        Me.GroupBox1.Controls.Add(Me.lblLastName)
        Me.GroupBox1.Controls.Add(Me.txtLastName)
        Me.GroupBox1.Controls.Add(Me.lblPasswd)
        Me.GroupBox1.Controls.Add(Me.txtPasswd)
        '
        'grpFlags
        '
        Me.grpFlags.Controls.Add(Me.bEmployee)
        Me.grpFlags.Controls.Add(Me.bPrinterSetup)
        Me.grpFlags.Controls.Add(Me.bConfig)
        Me.grpFlags.Controls.Add(Me.bReport)
        Me.grpFlags.Controls.Add(Me.bDiscount)
        Me.grpFlags.Controls.Add(Me.bPrice)
        Me.grpFlags.Controls.Add(Me.bPay)
        Me.grpFlags.Controls.Add(Me.bInventory)
        Me.grpFlags.Controls.Add(Me.bVoidTicket)
        Me.grpFlags.Controls.Add(Me.bOpenDrawer)
        Me.grpFlags.Controls.Add(Me.bGiftCard)
        '
        'PEmployee
        '
        Me.PEmployee.Controls.Add(Me.GroupBox1)
        Me.PEmployee.Controls.Add(Me.grpFlags)
        Me.PEmployee.Controls.Add(Me.dgrEmployee)
        Me.PEmployee.Controls.Add(Me.lblTitle)
        Me.PEmployee.Controls.Add(Me.btnNew)
        Me.PEmployee.Controls.Add(Me.btnSave)
        Me.PEmployee.Controls.Add(Me.btnDelete)
        Me.PEmployee.Controls.Add(Me.btnExit)
        Me.PEmployee.Location = New System.Drawing.Point(16, 16)
        Me.PEmployee.Size = New System.Drawing.Size(728, 592)
        Me.PEmployee.Name = "PEmployee"
        Me.PEmployee.TabIndex = 0
        '
        'frmEmployee
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 622)
        Me.ControlBox = False
        Me.Controls.Add(Me.PEmployee)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmEmployee"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpFlags.ResumeLayout(False)
        CType(Me.dgrEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PEmployee.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
