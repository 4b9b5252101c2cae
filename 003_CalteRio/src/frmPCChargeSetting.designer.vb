<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPCChargeSetting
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

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtCopy As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblCopy As System.Windows.Forms.Label
    Friend WithEvents PPCCharge As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtLicenseId As System.Windows.Forms.TextBox
    Friend WithEvents txtSiteId As System.Windows.Forms.TextBox
    Friend WithEvents lblDeviceId As System.Windows.Forms.Label
    Friend WithEvents txtDeviceId As System.Windows.Forms.TextBox
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents chkActive As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtProtocol As System.Windows.Forms.TextBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPCChargeSetting))
        Me.btnExit = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.lblDeviceId = New System.Windows.Forms.Label
        Me.txtDeviceId = New System.Windows.Forms.TextBox
        Me.lblUserName = New System.Windows.Forms.Label
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.lblCopy = New System.Windows.Forms.Label
        Me.txtCopy = New System.Windows.Forms.NumericUpDown
        Me.PPCCharge = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtProtocol = New System.Windows.Forms.TextBox
        Me.chkActive = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSiteId = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtLicenseId = New System.Windows.Forms.TextBox
        CType(Me.txtCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PPCCharge.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.Control
        Me.btnExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(240, 368)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(64, 32)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "Exit"
        '
        'OpenFileDialog1
        '
        '
        'lblDeviceId
        '
        Me.lblDeviceId.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeviceId.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblDeviceId.Location = New System.Drawing.Point(104, 152)
        Me.lblDeviceId.Name = "lblDeviceId"
        Me.lblDeviceId.Size = New System.Drawing.Size(112, 16)
        Me.lblDeviceId.TabIndex = 16
        Me.lblDeviceId.Text = "Device Id"
        Me.lblDeviceId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDeviceId
        '
        Me.txtDeviceId.Location = New System.Drawing.Point(232, 152)
        Me.txtDeviceId.Name = "txtDeviceId"
        Me.txtDeviceId.ReadOnly = True
        Me.txtDeviceId.Size = New System.Drawing.Size(176, 20)
        Me.txtDeviceId.TabIndex = 3
        Me.txtDeviceId.Text = ""
        '
        'lblUserName
        '
        Me.lblUserName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserName.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblUserName.Location = New System.Drawing.Point(104, 192)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(112, 16)
        Me.lblUserName.TabIndex = 18
        Me.lblUserName.Text = "User Name"
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(232, 192)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtUserName.ReadOnly = True
        Me.txtUserName.Size = New System.Drawing.Size(176, 20)
        Me.txtUserName.TabIndex = 4
        Me.txtUserName.Text = ""
        '
        'lblCopy
        '
        Me.lblCopy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopy.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCopy.Location = New System.Drawing.Point(120, 272)
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.Size = New System.Drawing.Size(96, 16)
        Me.lblCopy.TabIndex = 22
        Me.lblCopy.Text = "Copy Count"
        Me.lblCopy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCopy.Visible = False
        '
        'txtCopy
        '
        Me.txtCopy.Location = New System.Drawing.Point(232, 272)
        Me.txtCopy.Name = "txtCopy"
        Me.txtCopy.Size = New System.Drawing.Size(32, 20)
        Me.txtCopy.TabIndex = 23
        Me.txtCopy.Visible = False
        '
        'PPCCharge
        '
        Me.PPCCharge.BackColor = System.Drawing.SystemColors.Control
        Me.PPCCharge.Controls.Add(Me.Label4)
        Me.PPCCharge.Controls.Add(Me.txtProtocol)
        Me.PPCCharge.Controls.Add(Me.chkActive)
        Me.PPCCharge.Controls.Add(Me.Label3)
        Me.PPCCharge.Controls.Add(Me.txtPassword)
        Me.PPCCharge.Controls.Add(Me.Label1)
        Me.PPCCharge.Controls.Add(Me.txtSiteId)
        Me.PPCCharge.Controls.Add(Me.Label2)
        Me.PPCCharge.Controls.Add(Me.txtLicenseId)
        Me.PPCCharge.Controls.Add(Me.txtCopy)
        Me.PPCCharge.Controls.Add(Me.btnExit)
        Me.PPCCharge.Controls.Add(Me.lblUserName)
        Me.PPCCharge.Controls.Add(Me.txtUserName)
        Me.PPCCharge.Controls.Add(Me.lblDeviceId)
        Me.PPCCharge.Controls.Add(Me.txtDeviceId)
        Me.PPCCharge.Controls.Add(Me.lblCopy)
        Me.PPCCharge.Location = New System.Drawing.Point(16, 16)
        Me.PPCCharge.Name = "PPCCharge"
        Me.PPCCharge.Size = New System.Drawing.Size(544, 424)
        Me.PPCCharge.TabIndex = 24
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label4.Location = New System.Drawing.Point(32, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Protocol"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'txtProtocol
        '
        Me.txtProtocol.Enabled = False
        Me.txtProtocol.Location = New System.Drawing.Point(96, 32)
        Me.txtProtocol.Name = "txtProtocol"
        Me.txtProtocol.ReadOnly = True
        Me.txtProtocol.Size = New System.Drawing.Size(408, 20)
        Me.txtProtocol.TabIndex = 30
        Me.txtProtocol.Text = ""
        Me.txtProtocol.Visible = False
        '
        'chkActive
        '
        Me.chkActive.ForeColor = System.Drawing.SystemColors.Desktop
        Me.chkActive.Location = New System.Drawing.Point(232, 320)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.TabIndex = 7
        Me.chkActive.Text = "Active"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(104, 232)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Password"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(232, 232)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.ReadOnly = True
        Me.txtPassword.Size = New System.Drawing.Size(176, 20)
        Me.txtPassword.TabIndex = 5
        Me.txtPassword.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(104, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Site Id"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSiteId
        '
        Me.txtSiteId.Location = New System.Drawing.Point(232, 112)
        Me.txtSiteId.Name = "txtSiteId"
        Me.txtSiteId.ReadOnly = True
        Me.txtSiteId.Size = New System.Drawing.Size(176, 20)
        Me.txtSiteId.TabIndex = 2
        Me.txtSiteId.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label2.Location = New System.Drawing.Point(104, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "License Id"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLicenseId
        '
        Me.txtLicenseId.Location = New System.Drawing.Point(232, 72)
        Me.txtLicenseId.Name = "txtLicenseId"
        Me.txtLicenseId.ReadOnly = True
        Me.txtLicenseId.Size = New System.Drawing.Size(176, 20)
        Me.txtLicenseId.TabIndex = 1
        Me.txtLicenseId.Text = ""
        '
        'frmPCChargeSetting
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(576, 462)
        Me.Controls.Add(Me.PPCCharge)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPCChargeSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Credit Card Setting"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.txtCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PPCCharge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
