<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeasonPrice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn0 As System.Windows.Forms.Button
    Friend WithEvents Btn1 As System.Windows.Forms.Button
    Friend WithEvents Btn2 As System.Windows.Forms.Button
    Friend WithEvents Btn3 As System.Windows.Forms.Button
    Friend WithEvents Btn4 As System.Windows.Forms.Button
    Friend WithEvents Btn5 As System.Windows.Forms.Button
    Friend WithEvents Btn6 As System.Windows.Forms.Button
    Friend WithEvents Btn7 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents btnDone As VistaButtonTest.VistaButton
    Friend WithEvents btnExit As VistaButtonTest.VistaButton
    Friend WithEvents btnClear As VistaButtonTest.VistaButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSeasonPrice))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnClear = New VistaButtonTest.VistaButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Btn1 = New System.Windows.Forms.Button
        Me.Btn2 = New System.Windows.Forms.Button
        Me.Btn3 = New System.Windows.Forms.Button
        Me.Btn4 = New System.Windows.Forms.Button
        Me.Btn5 = New System.Windows.Forms.Button
        Me.Btn6 = New System.Windows.Forms.Button
        Me.Btn7 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btn9 = New System.Windows.Forms.Button
        Me.btn0 = New System.Windows.Forms.Button
        Me.btnDone = New VistaButtonTest.VistaButton
        Me.btnExit = New VistaButtonTest.VistaButton
        Me.lblMessage = New System.Windows.Forms.Label
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnClear)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.lblMessage)
        Me.GroupBox2.Controls.Add(Me.txtAmount)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 32)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(648, 664)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.Transparent
        Me.btnClear.ButtonStyle = VistaButtonTest.VistaButton.Style.LargeIcon
        Me.btnClear.ButtonText = Nothing
        Me.btnClear.Image = CType(resources.GetObject("btnClear.Image"), System.Drawing.Image)
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClear.ImageSize = New System.Drawing.Size(90, 90)
        Me.btnClear.Location = New System.Drawing.Point(416, 56)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(90, 90)
        Me.btnClear.TabIndex = 343
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Btn1)
        Me.GroupBox1.Controls.Add(Me.Btn2)
        Me.GroupBox1.Controls.Add(Me.Btn3)
        Me.GroupBox1.Controls.Add(Me.Btn4)
        Me.GroupBox1.Controls.Add(Me.Btn5)
        Me.GroupBox1.Controls.Add(Me.Btn6)
        Me.GroupBox1.Controls.Add(Me.Btn7)
        Me.GroupBox1.Controls.Add(Me.btn8)
        Me.GroupBox1.Controls.Add(Me.btn9)
        Me.GroupBox1.Controls.Add(Me.btn0)
        Me.GroupBox1.Controls.Add(Me.btnDone)
        Me.GroupBox1.Controls.Add(Me.btnExit)
        Me.GroupBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox1.Location = New System.Drawing.Point(168, 168)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 432)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'Btn1
        '
        Me.Btn1.BackColor = System.Drawing.SystemColors.ControlText
        Me.Btn1.BackgroundImage = CType(resources.GetObject("Btn1.BackgroundImage"), System.Drawing.Image)
        Me.Btn1.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn1.ForeColor = System.Drawing.Color.White
        Me.Btn1.Location = New System.Drawing.Point(24, 216)
        Me.Btn1.Name = "Btn1"
        Me.Btn1.Size = New System.Drawing.Size(90, 90)
        Me.Btn1.TabIndex = 18
        Me.Btn1.Text = "1"
        '
        'Btn2
        '
        Me.Btn2.BackColor = System.Drawing.SystemColors.ControlText
        Me.Btn2.BackgroundImage = CType(resources.GetObject("Btn2.BackgroundImage"), System.Drawing.Image)
        Me.Btn2.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2.ForeColor = System.Drawing.Color.White
        Me.Btn2.Location = New System.Drawing.Point(120, 216)
        Me.Btn2.Name = "Btn2"
        Me.Btn2.Size = New System.Drawing.Size(90, 90)
        Me.Btn2.TabIndex = 17
        Me.Btn2.Text = "2"
        '
        'Btn3
        '
        Me.Btn3.BackColor = System.Drawing.SystemColors.ControlText
        Me.Btn3.BackgroundImage = CType(resources.GetObject("Btn3.BackgroundImage"), System.Drawing.Image)
        Me.Btn3.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn3.ForeColor = System.Drawing.Color.White
        Me.Btn3.Location = New System.Drawing.Point(216, 216)
        Me.Btn3.Name = "Btn3"
        Me.Btn3.Size = New System.Drawing.Size(90, 90)
        Me.Btn3.TabIndex = 16
        Me.Btn3.Text = "3"
        '
        'Btn4
        '
        Me.Btn4.BackColor = System.Drawing.SystemColors.ControlText
        Me.Btn4.BackgroundImage = CType(resources.GetObject("Btn4.BackgroundImage"), System.Drawing.Image)
        Me.Btn4.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn4.ForeColor = System.Drawing.Color.White
        Me.Btn4.Location = New System.Drawing.Point(24, 120)
        Me.Btn4.Name = "Btn4"
        Me.Btn4.Size = New System.Drawing.Size(90, 90)
        Me.Btn4.TabIndex = 15
        Me.Btn4.Text = "4"
        '
        'Btn5
        '
        Me.Btn5.BackColor = System.Drawing.SystemColors.ControlText
        Me.Btn5.BackgroundImage = CType(resources.GetObject("Btn5.BackgroundImage"), System.Drawing.Image)
        Me.Btn5.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn5.ForeColor = System.Drawing.Color.White
        Me.Btn5.Location = New System.Drawing.Point(120, 120)
        Me.Btn5.Name = "Btn5"
        Me.Btn5.Size = New System.Drawing.Size(90, 90)
        Me.Btn5.TabIndex = 14
        Me.Btn5.Text = "5"
        '
        'Btn6
        '
        Me.Btn6.BackColor = System.Drawing.SystemColors.ControlText
        Me.Btn6.BackgroundImage = CType(resources.GetObject("Btn6.BackgroundImage"), System.Drawing.Image)
        Me.Btn6.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn6.ForeColor = System.Drawing.Color.White
        Me.Btn6.Location = New System.Drawing.Point(216, 120)
        Me.Btn6.Name = "Btn6"
        Me.Btn6.Size = New System.Drawing.Size(90, 90)
        Me.Btn6.TabIndex = 13
        Me.Btn6.Text = "6"
        '
        'Btn7
        '
        Me.Btn7.BackColor = System.Drawing.SystemColors.ControlText
        Me.Btn7.BackgroundImage = CType(resources.GetObject("Btn7.BackgroundImage"), System.Drawing.Image)
        Me.Btn7.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn7.ForeColor = System.Drawing.Color.White
        Me.Btn7.Location = New System.Drawing.Point(24, 24)
        Me.Btn7.Name = "Btn7"
        Me.Btn7.Size = New System.Drawing.Size(90, 90)
        Me.Btn7.TabIndex = 12
        Me.Btn7.Text = "7"
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.SystemColors.ControlText
        Me.btn8.BackgroundImage = CType(resources.GetObject("btn8.BackgroundImage"), System.Drawing.Image)
        Me.btn8.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.ForeColor = System.Drawing.Color.White
        Me.btn8.Location = New System.Drawing.Point(120, 24)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(90, 90)
        Me.btn8.TabIndex = 11
        Me.btn8.Text = "8"
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.SystemColors.ControlText
        Me.btn9.BackgroundImage = CType(resources.GetObject("btn9.BackgroundImage"), System.Drawing.Image)
        Me.btn9.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.ForeColor = System.Drawing.Color.White
        Me.btn9.Location = New System.Drawing.Point(216, 24)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(90, 90)
        Me.btn9.TabIndex = 10
        Me.btn9.Text = "9"
        '
        'btn0
        '
        Me.btn0.BackColor = System.Drawing.SystemColors.ControlText
        Me.btn0.BackgroundImage = CType(resources.GetObject("btn0.BackgroundImage"), System.Drawing.Image)
        Me.btn0.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.ForeColor = System.Drawing.Color.White
        Me.btn0.Location = New System.Drawing.Point(24, 312)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(90, 90)
        Me.btn0.TabIndex = 23
        Me.btn0.Text = "0"
        '
        'btnDone
        '
        Me.btnDone.BackColor = System.Drawing.Color.Transparent
        Me.btnDone.ButtonStyle = VistaButtonTest.VistaButton.Style.LargeIcon
        Me.btnDone.ButtonText = Nothing
        Me.btnDone.Image = CType(resources.GetObject("btnDone.Image"), System.Drawing.Image)
        Me.btnDone.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDone.ImageSize = New System.Drawing.Size(90, 90)
        Me.btnDone.Location = New System.Drawing.Point(216, 312)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(90, 90)
        Me.btnDone.TabIndex = 342
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.ButtonStyle = VistaButtonTest.VistaButton.Style.LargeIcon
        Me.btnExit.ButtonText = Nothing
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnExit.ImageSize = New System.Drawing.Size(90, 90)
        Me.btnExit.Location = New System.Drawing.Point(120, 312)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(90, 90)
        Me.btnExit.TabIndex = 341
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMessage.Location = New System.Drawing.Point(152, 64)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(248, 24)
        Me.lblMessage.TabIndex = 23
        Me.lblMessage.Text = "Please Enter Price"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAmount
        '
        Me.txtAmount.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.Location = New System.Drawing.Point(168, 112)
        Me.txtAmount.MaxLength = 25
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(232, 29)
        Me.txtAmount.TabIndex = 1
        Me.txtAmount.Text = ""
        '
        'frmSeasonPrice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(664, 728)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(352, 20)
        Me.Name = "frmSeasonPrice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmNewPrice"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
