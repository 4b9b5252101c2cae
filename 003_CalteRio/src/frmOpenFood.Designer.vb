Partial Class frmOpenFood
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents grpMonifyer As System.Windows.Forms.GroupBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnCancel As VistaButtonTest.VistaButton
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents Keyboardcontrol1 As KeyboardClassLibrary.Keyboardcontrol
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents grpTax As System.Windows.Forms.GroupBox
    Friend WithEvents rdNo As System.Windows.Forms.RadioButton
    Friend WithEvents rdYes As System.Windows.Forms.RadioButton
    Friend WithEvents btnFinish As VistaButtonTest.VistaButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOpenFood))
        Me.grpMonifyer = New System.Windows.Forms.GroupBox()
        Me.grpTax = New System.Windows.Forms.GroupBox()
        Me.rdNo = New System.Windows.Forms.RadioButton()
        Me.rdYes = New System.Windows.Forms.RadioButton()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.lblPrice = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.btnCancel = New VistaButtonTest.VistaButton()
        Me.btnFinish = New VistaButtonTest.VistaButton()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Keyboardcontrol1 = New KeyboardClassLibrary.Keyboardcontrol()
        Me.grpMonifyer.SuspendLayout()
        Me.grpTax.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpMonifyer
        '
        Me.grpMonifyer.BackColor = System.Drawing.SystemColors.Control
        Me.grpMonifyer.Controls.Add(Me.grpTax)
        Me.grpMonifyer.Controls.Add(Me.lblMessage)
        Me.grpMonifyer.Controls.Add(Me.lblPrice)
        Me.grpMonifyer.Controls.Add(Me.lblDescription)
        Me.grpMonifyer.Controls.Add(Me.btnCancel)
        Me.grpMonifyer.Controls.Add(Me.btnFinish)
        Me.grpMonifyer.Controls.Add(Me.txtPrice)
        Me.grpMonifyer.Controls.Add(Me.txtDescription)
        Me.grpMonifyer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMonifyer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grpMonifyer.Location = New System.Drawing.Point(1, -1)
        Me.grpMonifyer.Name = "grpMonifyer"
        Me.grpMonifyer.Size = New System.Drawing.Size(969, 280)
        Me.grpMonifyer.TabIndex = 8
        Me.grpMonifyer.TabStop = False
        '
        'grpTax
        '
        Me.grpTax.Controls.Add(Me.rdNo)
        Me.grpTax.Controls.Add(Me.rdYes)
        Me.grpTax.Location = New System.Drawing.Point(677, 38)
        Me.grpTax.Name = "grpTax"
        Me.grpTax.Size = New System.Drawing.Size(217, 82)
        Me.grpTax.TabIndex = 171
        Me.grpTax.TabStop = False
        Me.grpTax.Text = "Tax"
        '
        'rdNo
        '
        Me.rdNo.AutoSize = True
        Me.rdNo.Location = New System.Drawing.Point(142, 37)
        Me.rdNo.Name = "rdNo"
        Me.rdNo.Size = New System.Drawing.Size(40, 19)
        Me.rdNo.TabIndex = 1
        Me.rdNo.TabStop = True
        Me.rdNo.Text = "No"
        Me.rdNo.UseVisualStyleBackColor = True
        '
        'rdYes
        '
        Me.rdYes.AutoSize = True
        Me.rdYes.Checked = True
        Me.rdYes.Location = New System.Drawing.Point(28, 37)
        Me.rdYes.Name = "rdYes"
        Me.rdYes.Size = New System.Drawing.Size(45, 19)
        Me.rdYes.TabIndex = 0
        Me.rdYes.TabStop = True
        Me.rdYes.Text = "Yes"
        Me.rdYes.UseVisualStyleBackColor = True
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Red
        Me.lblMessage.Location = New System.Drawing.Point(148, 38)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(275, 16)
        Me.lblMessage.TabIndex = 170
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPrice
        '
        Me.lblPrice.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrice.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblPrice.Location = New System.Drawing.Point(467, 76)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(72, 16)
        Me.lblPrice.TabIndex = 168
        Me.lblPrice.Text = "Price"
        Me.lblPrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDescription
        '
        Me.lblDescription.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblDescription.Location = New System.Drawing.Point(60, 78)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(72, 16)
        Me.lblDescription.TabIndex = 167
        Me.lblDescription.Text = "Description"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.BaseColor = System.Drawing.Color.Transparent
        Me.btnCancel.ButtonColor = System.Drawing.Color.Transparent
        Me.btnCancel.ButtonStyle = VistaButtonTest.VistaButton.Style.HorizontalImage
        Me.btnCancel.ButtonText = "CANCEL"
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnCancel.Location = New System.Drawing.Point(329, 135)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 112)
        Me.btnCancel.TabIndex = 166
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnFinish
        '
        Me.btnFinish.BackColor = System.Drawing.Color.Transparent
        Me.btnFinish.BaseColor = System.Drawing.Color.Transparent
        Me.btnFinish.ButtonColor = System.Drawing.Color.Transparent
        Me.btnFinish.ButtonStyle = VistaButtonTest.VistaButton.Style.HorizontalImage
        Me.btnFinish.ButtonText = "DONE"
        Me.btnFinish.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinish.ForeColor = System.Drawing.Color.Black
        Me.btnFinish.Image = CType(resources.GetObject("btnFinish.Image"), System.Drawing.Image)
        Me.btnFinish.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFinish.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnFinish.Location = New System.Drawing.Point(580, 135)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(88, 112)
        Me.btnFinish.TabIndex = 165
        Me.btnFinish.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtPrice
        '
        Me.txtPrice.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrice.Location = New System.Drawing.Point(558, 73)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(80, 22)
        Me.txtPrice.TabIndex = 6
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(151, 73)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(272, 22)
        Me.txtDescription.TabIndex = 4
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 400
        '
        'Keyboardcontrol1
        '
        Me.Keyboardcontrol1.KeyboardType = KeyboardClassLibrary.BoW.White
        Me.Keyboardcontrol1.Location = New System.Drawing.Point(1, 315)
        Me.Keyboardcontrol1.Name = "Keyboardcontrol1"
        Me.Keyboardcontrol1.Size = New System.Drawing.Size(969, 272)
        Me.Keyboardcontrol1.TabIndex = 38
        '
        'frmOpenFood
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(973, 624)
        Me.ControlBox = False
        Me.Controls.Add(Me.Keyboardcontrol1)
        Me.Controls.Add(Me.grpMonifyer)
        Me.Location = New System.Drawing.Point(352, 20)
        Me.MaximumSize = New System.Drawing.Size(989, 640)
        Me.Name = "frmOpenFood"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.grpMonifyer.ResumeLayout(False)
        Me.grpMonifyer.PerformLayout()
        Me.grpTax.ResumeLayout(False)
        Me.grpTax.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
