<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPassword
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
    Friend WithEvents btn0 As VistaButtonTest.VistaButton
        Friend WithEvents btn1 As VistaButtonTest.VistaButton
        Friend WithEvents btn2 As VistaButtonTest.VistaButton
        Friend WithEvents btn4 As VistaButtonTest.VistaButton
        Friend WithEvents btn8 As VistaButtonTest.VistaButton
        Friend WithEvents btn6 As VistaButtonTest.VistaButton
        Friend WithEvents btn5 As VistaButtonTest.VistaButton
        Friend WithEvents btn3 As VistaButtonTest.VistaButton
        Friend WithEvents btn9 As VistaButtonTest.VistaButton
        Friend WithEvents btnDone As VistaButtonTest.VistaButton
        Friend WithEvents btnCancel As VistaButtonTest.VistaButton
        Friend WithEvents btnClear As VistaButtonTest.VistaButton
        Friend WithEvents lblVersion As System.Windows.Forms.Label
        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        Friend WithEvents lblMessage As System.Windows.Forms.Label
        Friend WithEvents grpNumber As System.Windows.Forms.Panel
        Friend WithEvents lblErrMsg As System.Windows.Forms.Label
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPassword))
            Me.lblPassword = New System.Windows.Forms.TextBox
            Me.grpNumber = New System.Windows.Forms.Panel
            Me.btnClear = New VistaButtonTest.VistaButton
            Me.btnDone = New VistaButtonTest.VistaButton
            Me.btnCancel = New VistaButtonTest.VistaButton
            Me.btn9 = New VistaButtonTest.VistaButton
            Me.btn8 = New VistaButtonTest.VistaButton
            Me.btn6 = New VistaButtonTest.VistaButton
            Me.btn5 = New VistaButtonTest.VistaButton
            Me.btn3 = New VistaButtonTest.VistaButton
            Me.btn2 = New VistaButtonTest.VistaButton
            Me.btn4 = New VistaButtonTest.VistaButton
            Me.btn1 = New VistaButtonTest.VistaButton
            Me.btn0 = New VistaButtonTest.VistaButton
            Me.btn7 = New VistaButtonTest.VistaButton
            Me.lblErrMsg = New System.Windows.Forms.Label
            Me.lblMessage = New System.Windows.Forms.Label
            Me.lblVersion = New System.Windows.Forms.Label
            Me.grpNumber.SuspendLayout()
            Me.SuspendLayout()
            '
            'lblPassword
            '
            Me.lblPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblPassword.Location = New System.Drawing.Point(48, 89)
            Me.lblPassword.MaxLength = 50
            Me.lblPassword.Name = "lblPassword"
            Me.lblPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.lblPassword.Size = New System.Drawing.Size(188, 40)
            Me.lblPassword.TabIndex = 1
            '
            'grpNumber
            '
            Me.grpNumber.BackColor = System.Drawing.SystemColors.ButtonFace
            Me.grpNumber.Controls.Add(Me.lblVersion)
            Me.grpNumber.Controls.Add(Me.btnClear)
            Me.grpNumber.Controls.Add(Me.btnDone)
            Me.grpNumber.Controls.Add(Me.btnCancel)
            Me.grpNumber.Controls.Add(Me.btn9)
            Me.grpNumber.Controls.Add(Me.btn8)
            Me.grpNumber.Controls.Add(Me.btn6)
            Me.grpNumber.Controls.Add(Me.btn5)
            Me.grpNumber.Controls.Add(Me.btn3)
            Me.grpNumber.Controls.Add(Me.btn2)
            Me.grpNumber.Controls.Add(Me.btn4)
            Me.grpNumber.Controls.Add(Me.btn1)
            Me.grpNumber.Controls.Add(Me.btn0)
            Me.grpNumber.Controls.Add(Me.btn7)
            Me.grpNumber.Controls.Add(Me.lblErrMsg)
            Me.grpNumber.Controls.Add(Me.lblPassword)
            Me.grpNumber.Controls.Add(Me.lblMessage)
            Me.grpNumber.Location = New System.Drawing.Point(7, 7)
            Me.grpNumber.Name = "grpNumber"
            Me.grpNumber.Size = New System.Drawing.Size(396, 639)
            Me.grpNumber.TabIndex = 3
            '
            'btnClear
            '
            Me.btnClear.BackColor = System.Drawing.Color.Transparent
            Me.btnClear.BaseColor = System.Drawing.Color.Silver
            Me.btnClear.ButtonColor = System.Drawing.Color.Silver
            Me.btnClear.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
            Me.btnClear.ButtonText = Nothing
            Me.btnClear.Image = CType(resources.GetObject("btnClear.Image"), System.Drawing.Image)
            Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.btnClear.ImageSize = New System.Drawing.Size(80, 80)
            Me.btnClear.Location = New System.Drawing.Point(262, 64)
            Me.btnClear.Name = "btnClear"
            Me.btnClear.Size = New System.Drawing.Size(80, 80)
            Me.btnClear.TabIndex = 347
            '
            'btnDone
            '
            Me.btnDone.BackColor = System.Drawing.Color.Transparent
            Me.btnDone.BaseColor = System.Drawing.Color.Silver
            Me.btnDone.ButtonColor = System.Drawing.Color.Silver
            Me.btnDone.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
            Me.btnDone.ButtonText = Nothing
            Me.btnDone.Image = CType(resources.GetObject("btnDone.Image"), System.Drawing.Image)
            Me.btnDone.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.btnDone.ImageSize = New System.Drawing.Size(80, 80)
            Me.btnDone.Location = New System.Drawing.Point(262, 520)
            Me.btnDone.Name = "btnDone"
            Me.btnDone.Size = New System.Drawing.Size(80, 80)
            Me.btnDone.TabIndex = 346
            '
            'btnCancel
            '
            Me.btnCancel.BackColor = System.Drawing.Color.Transparent
            Me.btnCancel.BaseColor = System.Drawing.Color.Silver
            Me.btnCancel.ButtonColor = System.Drawing.Color.Silver
            Me.btnCancel.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
            Me.btnCancel.ButtonText = Nothing
            Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
            Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.btnCancel.ImageSize = New System.Drawing.Size(80, 80)
            Me.btnCancel.Location = New System.Drawing.Point(54, 520)
            Me.btnCancel.Name = "btnCancel"
            Me.btnCancel.Size = New System.Drawing.Size(80, 80)
            Me.btnCancel.TabIndex = 345
            '
            'btn9
            '
            Me.btn9.BackColor = System.Drawing.Color.Transparent
            Me.btn9.BaseColor = System.Drawing.Color.Silver
            Me.btn9.ButtonColor = System.Drawing.Color.Silver
            Me.btn9.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
            Me.btn9.ButtonText = Nothing
            Me.btn9.Image = CType(resources.GetObject("btn9.Image"), System.Drawing.Image)
            Me.btn9.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.btn9.ImageSize = New System.Drawing.Size(80, 80)
            Me.btn9.Location = New System.Drawing.Point(262, 208)
            Me.btn9.Name = "btn9"
            Me.btn9.Size = New System.Drawing.Size(80, 80)
            Me.btn9.TabIndex = 344
            '
            'btn8
            '
            Me.btn8.BackColor = System.Drawing.Color.Transparent
            Me.btn8.BaseColor = System.Drawing.Color.Silver
            Me.btn8.ButtonColor = System.Drawing.Color.Silver
            Me.btn8.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
            Me.btn8.ButtonText = Nothing
            Me.btn8.Image = CType(resources.GetObject("btn8.Image"), System.Drawing.Image)
            Me.btn8.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.btn8.ImageSize = New System.Drawing.Size(80, 80)
            Me.btn8.Location = New System.Drawing.Point(156, 208)
            Me.btn8.Name = "btn8"
            Me.btn8.Size = New System.Drawing.Size(80, 80)
            Me.btn8.TabIndex = 343
            '
            'btn6
            '
            Me.btn6.BackColor = System.Drawing.Color.Transparent
            Me.btn6.BaseColor = System.Drawing.Color.Silver
            Me.btn6.ButtonColor = System.Drawing.Color.Silver
            Me.btn6.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
            Me.btn6.ButtonText = Nothing
            Me.btn6.Image = CType(resources.GetObject("btn6.Image"), System.Drawing.Image)
            Me.btn6.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.btn6.ImageSize = New System.Drawing.Size(80, 80)
            Me.btn6.Location = New System.Drawing.Point(262, 312)
            Me.btn6.Name = "btn6"
            Me.btn6.Size = New System.Drawing.Size(80, 80)
            Me.btn6.TabIndex = 342
            '
            'btn5
            '
            Me.btn5.BackColor = System.Drawing.Color.Transparent
            Me.btn5.BaseColor = System.Drawing.Color.Silver
            Me.btn5.ButtonColor = System.Drawing.Color.Silver
            Me.btn5.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
            Me.btn5.ButtonText = Nothing
            Me.btn5.Image = CType(resources.GetObject("btn5.Image"), System.Drawing.Image)
            Me.btn5.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.btn5.ImageSize = New System.Drawing.Size(80, 80)
            Me.btn5.Location = New System.Drawing.Point(156, 312)
            Me.btn5.Name = "btn5"
            Me.btn5.Size = New System.Drawing.Size(80, 80)
            Me.btn5.TabIndex = 341
            '
            'btn3
            '
            Me.btn3.BackColor = System.Drawing.Color.Transparent
            Me.btn3.BaseColor = System.Drawing.Color.Silver
            Me.btn3.ButtonColor = System.Drawing.Color.Silver
            Me.btn3.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
            Me.btn3.ButtonText = Nothing
            Me.btn3.Image = CType(resources.GetObject("btn3.Image"), System.Drawing.Image)
            Me.btn3.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.btn3.ImageSize = New System.Drawing.Size(80, 80)
            Me.btn3.Location = New System.Drawing.Point(262, 414)
            Me.btn3.Name = "btn3"
            Me.btn3.Size = New System.Drawing.Size(80, 80)
            Me.btn3.TabIndex = 340
            '
            'btn2
            '
            Me.btn2.BackColor = System.Drawing.Color.Transparent
            Me.btn2.BaseColor = System.Drawing.Color.Silver
            Me.btn2.ButtonColor = System.Drawing.Color.Silver
            Me.btn2.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
            Me.btn2.ButtonText = Nothing
            Me.btn2.Image = CType(resources.GetObject("btn2.Image"), System.Drawing.Image)
            Me.btn2.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.btn2.ImageSize = New System.Drawing.Size(80, 80)
            Me.btn2.Location = New System.Drawing.Point(156, 418)
            Me.btn2.Name = "btn2"
            Me.btn2.Size = New System.Drawing.Size(80, 80)
            Me.btn2.TabIndex = 339
            '
            'btn4
            '
            Me.btn4.BackColor = System.Drawing.Color.Transparent
            Me.btn4.BaseColor = System.Drawing.Color.Silver
            Me.btn4.ButtonColor = System.Drawing.Color.Silver
            Me.btn4.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
            Me.btn4.ButtonText = Nothing
            Me.btn4.Image = CType(resources.GetObject("btn4.Image"), System.Drawing.Image)
            Me.btn4.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.btn4.ImageSize = New System.Drawing.Size(80, 80)
            Me.btn4.Location = New System.Drawing.Point(54, 312)
            Me.btn4.Name = "btn4"
            Me.btn4.Size = New System.Drawing.Size(80, 80)
            Me.btn4.TabIndex = 338
            '
            'btn1
            '
            Me.btn1.BackColor = System.Drawing.Color.Transparent
            Me.btn1.BaseColor = System.Drawing.Color.Silver
            Me.btn1.ButtonColor = System.Drawing.Color.Silver
            Me.btn1.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
            Me.btn1.ButtonText = Nothing
            Me.btn1.Image = CType(resources.GetObject("btn1.Image"), System.Drawing.Image)
            Me.btn1.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.btn1.ImageSize = New System.Drawing.Size(80, 80)
            Me.btn1.Location = New System.Drawing.Point(54, 418)
            Me.btn1.Name = "btn1"
            Me.btn1.Size = New System.Drawing.Size(80, 80)
            Me.btn1.TabIndex = 337
            '
            'btn0
            '
            Me.btn0.BackColor = System.Drawing.Color.Transparent
            Me.btn0.BaseColor = System.Drawing.Color.Silver
            Me.btn0.ButtonColor = System.Drawing.Color.Silver
            Me.btn0.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
            Me.btn0.ButtonText = Nothing
            Me.btn0.Image = CType(resources.GetObject("btn0.Image"), System.Drawing.Image)
            Me.btn0.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.btn0.ImageSize = New System.Drawing.Size(80, 80)
            Me.btn0.Location = New System.Drawing.Point(156, 520)
            Me.btn0.Name = "btn0"
            Me.btn0.Size = New System.Drawing.Size(80, 80)
            Me.btn0.TabIndex = 336
            '
            'btn7
            '
            Me.btn7.BackColor = System.Drawing.Color.Transparent
            Me.btn7.BaseColor = System.Drawing.Color.Silver
            Me.btn7.ButtonColor = System.Drawing.Color.Silver
            Me.btn7.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
            Me.btn7.ButtonText = Nothing
            Me.btn7.Image = CType(resources.GetObject("btn7.Image"), System.Drawing.Image)
            Me.btn7.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.btn7.ImageSize = New System.Drawing.Size(80, 80)
            Me.btn7.Location = New System.Drawing.Point(54, 208)
            Me.btn7.Name = "btn7"
            Me.btn7.Size = New System.Drawing.Size(80, 80)
            Me.btn7.TabIndex = 324
            '
            'lblErrMsg
            '
            Me.lblErrMsg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblErrMsg.ForeColor = System.Drawing.Color.DarkMagenta
            Me.lblErrMsg.Location = New System.Drawing.Point(47, 132)
            Me.lblErrMsg.Name = "lblErrMsg"
            Me.lblErrMsg.Size = New System.Drawing.Size(212, 32)
            Me.lblErrMsg.TabIndex = 320
            Me.lblErrMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lblMessage
            '
            Me.lblMessage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblMessage.ForeColor = System.Drawing.Color.DarkMagenta
            Me.lblMessage.Location = New System.Drawing.Point(48, 35)
            Me.lblMessage.Name = "lblMessage"
            Me.lblMessage.Size = New System.Drawing.Size(199, 32)
            Me.lblMessage.TabIndex = 319
            Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lblVersion
            '
            Me.lblVersion.AutoSize = True
            Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblVersion.Location = New System.Drawing.Point(50, 168)
            Me.lblVersion.Name = "lblVersion"
            Me.lblVersion.Size = New System.Drawing.Size(168, 24)
            Me.lblVersion.TabIndex = 348
            Me.lblVersion.Text = "Demo Password: 1"
            '
            'frmPassword
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(12, 28)
            Me.BackColor = System.Drawing.Color.DarkMagenta
            Me.ClientSize = New System.Drawing.Size(411, 654)
            Me.ControlBox = False
            Me.Controls.Add(Me.grpNumber)
            Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            Me.Location = New System.Drawing.Point(8, 30)
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmPassword"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.grpNumber.ResumeLayout(False)
            Me.grpNumber.PerformLayout()
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents lblPassword As System.Windows.Forms.TextBox
        Friend WithEvents btn7 As VistaButtonTest.VistaButton
End Class
