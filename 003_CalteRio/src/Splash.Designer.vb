<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Splash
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
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

    Friend WithEvents btnRegisterProduct As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnDeleteRegistrationData As System.Windows.Forms.Button
    Private WithEvents btnStartTrial As System.Windows.Forms.Button
    Friend WithEvents btnPurchase As System.Windows.Forms.Button
    Friend WithEvents btnContinue As System.Windows.Forms.Button
    Friend WithEvents txtRegistrationStatus As System.Windows.Forms.RichTextBox

    'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.btnRegisterProduct = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnDeleteRegistrationData = New System.Windows.Forms.Button
        Me.btnStartTrial = New System.Windows.Forms.Button
        Me.txtRegistrationStatus = New System.Windows.Forms.RichTextBox
        Me.btnPurchase = New System.Windows.Forms.Button
        Me.btnContinue = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(152, 552)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 23)
        Me.ProgressBar1.TabIndex = 8
        '
        'btnRegisterProduct
        '
        Me.btnRegisterProduct.Location = New System.Drawing.Point(319, 466)
        Me.btnRegisterProduct.Name = "btnRegisterProduct"
        Me.btnRegisterProduct.Size = New System.Drawing.Size(85, 23)
        Me.btnRegisterProduct.TabIndex = 12
        Me.btnRegisterProduct.Text = "Register"
        Me.btnRegisterProduct.UseVisualStyleBackColor = True
        Me.btnRegisterProduct.Visible = False
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(501, 466)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(85, 23)
        Me.btnExit.TabIndex = 13
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        Me.btnExit.Visible = False
        '
        'btnDeleteRegistrationData
        '
        Me.btnDeleteRegistrationData.Location = New System.Drawing.Point(24, 466)
        Me.btnDeleteRegistrationData.Name = "btnDeleteRegistrationData"
        Me.btnDeleteRegistrationData.Size = New System.Drawing.Size(83, 23)
        Me.btnDeleteRegistrationData.TabIndex = 15
        Me.btnDeleteRegistrationData.Text = "&Delete Registration Data"
        Me.btnDeleteRegistrationData.UseVisualStyleBackColor = True
        Me.btnDeleteRegistrationData.Visible = False
        '
        'btnStartTrial
        '
        Me.btnStartTrial.Location = New System.Drawing.Point(113, 466)
        Me.btnStartTrial.Name = "btnStartTrial"
        Me.btnStartTrial.Size = New System.Drawing.Size(74, 23)
        Me.btnStartTrial.TabIndex = 16
        Me.btnStartTrial.Text = "Start 30-Day Trial"
        Me.btnStartTrial.UseVisualStyleBackColor = True
        Me.btnStartTrial.Visible = False
        '
        'txtRegistrationStatus
        '
        Me.txtRegistrationStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRegistrationStatus.Location = New System.Drawing.Point(24, 403)
        Me.txtRegistrationStatus.Name = "txtRegistrationStatus"
        Me.txtRegistrationStatus.Size = New System.Drawing.Size(562, 49)
        Me.txtRegistrationStatus.TabIndex = 17
        Me.txtRegistrationStatus.Text = ""
        Me.txtRegistrationStatus.Visible = False
        '
        'btnPurchase
        '
        Me.btnPurchase.Location = New System.Drawing.Point(228, 466)
        Me.btnPurchase.Name = "btnPurchase"
        Me.btnPurchase.Size = New System.Drawing.Size(85, 23)
        Me.btnPurchase.TabIndex = 18
        Me.btnPurchase.Text = "Purchase"
        Me.btnPurchase.UseCompatibleTextRendering = True
        Me.btnPurchase.UseVisualStyleBackColor = True
        Me.btnPurchase.Visible = False
        '
        'btnContinue
        '
        Me.btnContinue.Location = New System.Drawing.Point(410, 466)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(85, 23)
        Me.btnContinue.TabIndex = 19
        Me.btnContinue.Text = "Continue"
        Me.btnContinue.UseVisualStyleBackColor = True
        Me.btnContinue.Visible = False
        '
        'Splash
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Global.CalteRio.My.Resources.Resources.Splash
        Me.ClientSize = New System.Drawing.Size(618, 517)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnContinue)
        Me.Controls.Add(Me.btnPurchase)
        Me.Controls.Add(Me.txtRegistrationStatus)
        Me.Controls.Add(Me.btnStartTrial)
        Me.Controls.Add(Me.btnDeleteRegistrationData)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnRegisterProduct)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Splash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class
