<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMSRDSP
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
    Friend WithEvents Keyboardcontrol1 As KeyboardClassLibrary.Keyboardcontrol

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents btnEnter As VistaButtonTest.VistaButton
    Friend WithEvents btnFinish As VistaButtonTest.VistaButton
    Friend WithEvents lblVIPNo As System.Windows.Forms.Label
    Friend WithEvents txtVIPNo As System.Windows.Forms.TextBox
    Friend WithEvents btnFind As VistaButtonTest.VistaButton
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents lblPayAmt As System.Windows.Forms.Label
    Friend WithEvents txtPayAmt As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMSRDSP))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnClear = New System.Windows.Forms.Button
        Me.lblMessage = New System.Windows.Forms.Label
        Me.lblVIPNo = New System.Windows.Forms.Label
        Me.txtVIPNo = New System.Windows.Forms.TextBox
        Me.btnFinish = New VistaButtonTest.VistaButton
        Me.btnEnter = New VistaButtonTest.VistaButton
        Me.btnFind = New VistaButtonTest.VistaButton
        Me.pMain = New System.Windows.Forms.Panel
        Me.Keyboardcontrol1 = New KeyboardClassLibrary.Keyboardcontrol
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblBalance = New System.Windows.Forms.Label
        Me.txtBalance = New System.Windows.Forms.TextBox
        Me.lblPayAmt = New System.Windows.Forms.Label
        Me.txtPayAmt = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.pMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.lblMessage)
        Me.GroupBox1.Controls.Add(Me.lblVIPNo)
        Me.GroupBox1.Controls.Add(Me.txtVIPNo)
        Me.GroupBox1.Controls.Add(Me.btnFinish)
        Me.GroupBox1.Controls.Add(Me.btnEnter)
        Me.GroupBox1.Controls.Add(Me.btnFind)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(28, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(968, 383)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(371, 115)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 364
        Me.btnClear.Text = "Clear"
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblMessage.Location = New System.Drawing.Point(65, 34)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(376, 40)
        Me.lblMessage.TabIndex = 363
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVIPNo
        '
        Me.lblVIPNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVIPNo.ForeColor = System.Drawing.Color.Teal
        Me.lblVIPNo.Location = New System.Drawing.Point(67, 115)
        Me.lblVIPNo.Name = "lblVIPNo"
        Me.lblVIPNo.Size = New System.Drawing.Size(56, 23)
        Me.lblVIPNo.TabIndex = 358
        Me.lblVIPNo.Text = "VIP No"
        Me.lblVIPNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVIPNo
        '
        Me.txtVIPNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVIPNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVIPNo.Location = New System.Drawing.Point(139, 115)
        Me.txtVIPNo.MaxLength = 12
        Me.txtVIPNo.Name = "txtVIPNo"
        Me.txtVIPNo.Size = New System.Drawing.Size(192, 22)
        Me.txtVIPNo.TabIndex = 1
        '
        'btnFinish
        '
        Me.btnFinish.BackColor = System.Drawing.Color.Transparent
        Me.btnFinish.BaseColor = System.Drawing.Color.Transparent
        Me.btnFinish.ButtonColor = System.Drawing.Color.Transparent
        Me.btnFinish.ButtonStyle = VistaButtonTest.VistaButton.Style.Icon
        Me.btnFinish.ButtonText = "CANCEL"
        Me.btnFinish.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinish.ForeColor = System.Drawing.Color.Black
        Me.btnFinish.Image = CType(resources.GetObject("btnFinish.Image"), System.Drawing.Image)
        Me.btnFinish.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFinish.ImageSize = New System.Drawing.Size(80, 63)
        Me.btnFinish.Location = New System.Drawing.Point(795, 203)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(96, 104)
        Me.btnFinish.TabIndex = 348
        Me.btnFinish.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnEnter
        '
        Me.btnEnter.BackColor = System.Drawing.Color.Transparent
        Me.btnEnter.BaseColor = System.Drawing.Color.Transparent
        Me.btnEnter.ButtonColor = System.Drawing.Color.Transparent
        Me.btnEnter.ButtonStyle = VistaButtonTest.VistaButton.Style.Icon
        Me.btnEnter.ButtonText = "DONE"
        Me.btnEnter.Enabled = False
        Me.btnEnter.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter.ForeColor = System.Drawing.Color.Black
        Me.btnEnter.Image = CType(resources.GetObject("btnEnter.Image"), System.Drawing.Image)
        Me.btnEnter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEnter.ImageSize = New System.Drawing.Size(80, 63)
        Me.btnEnter.Location = New System.Drawing.Point(795, 83)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(96, 104)
        Me.btnEnter.TabIndex = 347
        Me.btnEnter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnFind
        '
        Me.btnFind.BackColor = System.Drawing.Color.Transparent
        Me.btnFind.BaseColor = System.Drawing.Color.Transparent
        Me.btnFind.ButtonColor = System.Drawing.Color.Transparent
        Me.btnFind.ButtonText = Nothing
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        Me.btnFind.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnFind.ImageSize = New System.Drawing.Size(48, 48)
        Me.btnFind.Location = New System.Drawing.Point(483, 107)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(88, 40)
        Me.btnFind.TabIndex = 362
        Me.btnFind.Visible = False
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.SystemColors.Control
        Me.pMain.Controls.Add(Me.Keyboardcontrol1)
        Me.pMain.Controls.Add(Me.GroupBox1)
        Me.pMain.Location = New System.Drawing.Point(12, 12)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(1024, 744)
        Me.pMain.TabIndex = 215
        '
        'Keyboardcontrol1
        '
        Me.Keyboardcontrol1.KeyboardType = KeyboardClassLibrary.BoW.Alpha
        Me.Keyboardcontrol1.Location = New System.Drawing.Point(28, 428)
        Me.Keyboardcontrol1.Name = "Keyboardcontrol1"
        Me.Keyboardcontrol1.Size = New System.Drawing.Size(968, 291)
        Me.Keyboardcontrol1.TabIndex = 362
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblBalance)
        Me.Panel1.Controls.Add(Me.txtBalance)
        Me.Panel1.Controls.Add(Me.lblPayAmt)
        Me.Panel1.Controls.Add(Me.txtPayAmt)
        Me.Panel1.Location = New System.Drawing.Point(27, 144)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(419, 93)
        Me.Panel1.TabIndex = 365
        '
        'lblBalance
        '
        Me.lblBalance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.ForeColor = System.Drawing.Color.Teal
        Me.lblBalance.Location = New System.Drawing.Point(11, 12)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(85, 24)
        Me.lblBalance.TabIndex = 243
        Me.lblBalance.Text = "Balance"
        Me.lblBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBalance
        '
        Me.txtBalance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBalance.Location = New System.Drawing.Point(112, 12)
        Me.txtBalance.MaxLength = 3
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.ReadOnly = True
        Me.txtBalance.Size = New System.Drawing.Size(232, 22)
        Me.txtBalance.TabIndex = 242
        Me.txtBalance.Text = "0.00"
        '
        'lblPayAmt
        '
        Me.lblPayAmt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayAmt.ForeColor = System.Drawing.Color.Teal
        Me.lblPayAmt.Location = New System.Drawing.Point(11, 49)
        Me.lblPayAmt.Name = "lblPayAmt"
        Me.lblPayAmt.Size = New System.Drawing.Size(85, 23)
        Me.lblPayAmt.TabIndex = 239
        Me.lblPayAmt.Text = "Pay Amount"
        Me.lblPayAmt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayAmt
        '
        Me.txtPayAmt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayAmt.Location = New System.Drawing.Point(112, 49)
        Me.txtPayAmt.MaxLength = 32767
        Me.txtPayAmt.Name = "txtPayAmt"
        Me.txtPayAmt.Size = New System.Drawing.Size(232, 22)
        Me.txtPayAmt.TabIndex = 238
        Me.txtPayAmt.Text = "0.00"
        '
        'frmMSRDSP
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.DarkMagenta
        Me.ClientSize = New System.Drawing.Size(1047, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.pMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1047, 768)
        Me.MinimizeBox = False
        Me.Name = "frmMSRDSP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pMain.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
