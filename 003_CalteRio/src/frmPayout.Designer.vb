<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPayout
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents lstPayTo As System.Windows.Forms.ListBox
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents txtDescription As System.Windows.Forms.TextBox
	Friend WithEvents txtPayTo As System.Windows.Forms.TextBox
	Friend WithEvents txtAmount As System.Windows.Forms.TextBox
	Friend WithEvents pMain As System.Windows.Forms.Panel
	Friend WithEvents lblPayTo As System.Windows.Forms.Label
	Friend WithEvents lblAmount As System.Windows.Forms.Label
	Friend WithEvents lblDescription As System.Windows.Forms.Label
	Friend WithEvents btnExit As VistaButtonTest.VistaButton
	Friend WithEvents Keyboardcontrol1 As KeyboardClassLibrary.Keyboardcontrol
	Friend WithEvents btnSave As VistaButtonTest.VistaButton

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPayout))
		Me.txtDescription = New System.Windows.Forms.TextBox
		Me.txtPayTo = New System.Windows.Forms.TextBox
		Me.txtAmount = New System.Windows.Forms.TextBox
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.lstPayTo = New System.Windows.Forms.ListBox
		Me.lblDescription = New System.Windows.Forms.Label
		Me.lblAmount = New System.Windows.Forms.Label
		Me.lblPayTo = New System.Windows.Forms.Label
		Me.pMain = New System.Windows.Forms.Panel
		Me.Keyboardcontrol1 = New KeyboardClassLibrary.Keyboardcontrol
		Me.btnExit = New VistaButtonTest.VistaButton
		Me.btnSave = New VistaButtonTest.VistaButton
		Me.Panel1.SuspendLayout()
		Me.pMain.SuspendLayout()
		Me.SuspendLayout()
		'
		'txtDescription
		'
		Me.txtDescription.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDescription.Location = New System.Drawing.Point(184, 136)
		Me.txtDescription.Multiline = True
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.Size = New System.Drawing.Size(464, 152)
		Me.txtDescription.TabIndex = 333
		'
		'txtPayTo
		'
		Me.txtPayTo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPayTo.Location = New System.Drawing.Point(184, 24)
		Me.txtPayTo.Multiline = True
		Me.txtPayTo.Name = "txtPayTo"
		Me.txtPayTo.Size = New System.Drawing.Size(464, 32)
		Me.txtPayTo.TabIndex = 340
		'
		'txtAmount
		'
		Me.txtAmount.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAmount.Location = New System.Drawing.Point(184, 80)
		Me.txtAmount.Multiline = True
		Me.txtAmount.Name = "txtAmount"
		Me.txtAmount.Size = New System.Drawing.Size(464, 32)
		Me.txtAmount.TabIndex = 342
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.SystemColors.Window
		Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel1.Controls.Add(Me.lstPayTo)
		Me.Panel1.Controls.Add(Me.lblDescription)
		Me.Panel1.Controls.Add(Me.lblAmount)
		Me.Panel1.Controls.Add(Me.lblPayTo)
		Me.Panel1.Controls.Add(Me.txtPayTo)
		Me.Panel1.Controls.Add(Me.txtAmount)
		Me.Panel1.Controls.Add(Me.txtDescription)
		Me.Panel1.Location = New System.Drawing.Point(113, 95)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(696, 312)
		Me.Panel1.TabIndex = 344
		'
		'lstPayTo
		'
		Me.lstPayTo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstPayTo.ItemHeight = 19
		Me.lstPayTo.Location = New System.Drawing.Point(184, 53)
		Me.lstPayTo.Name = "lstPayTo"
		Me.lstPayTo.Size = New System.Drawing.Size(451, 118)
		Me.lstPayTo.TabIndex = 356
		Me.lstPayTo.Visible = False
		'
		'lblDescription
		'
		Me.lblDescription.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDescription.ForeColor = System.Drawing.Color.Teal
		Me.lblDescription.Location = New System.Drawing.Point(56, 144)
		Me.lblDescription.Name = "lblDescription"
		Me.lblDescription.Size = New System.Drawing.Size(100, 23)
		Me.lblDescription.TabIndex = 349
		Me.lblDescription.Text = "Description"
		Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblAmount
		'
		Me.lblAmount.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAmount.ForeColor = System.Drawing.Color.Teal
		Me.lblAmount.Location = New System.Drawing.Point(56, 88)
		Me.lblAmount.Name = "lblAmount"
		Me.lblAmount.Size = New System.Drawing.Size(100, 23)
		Me.lblAmount.TabIndex = 348
		Me.lblAmount.Text = "Amount"
		Me.lblAmount.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblPayTo
		'
		Me.lblPayTo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPayTo.ForeColor = System.Drawing.Color.Teal
		Me.lblPayTo.Location = New System.Drawing.Point(56, 32)
		Me.lblPayTo.Name = "lblPayTo"
		Me.lblPayTo.Size = New System.Drawing.Size(100, 23)
		Me.lblPayTo.TabIndex = 347
		Me.lblPayTo.Text = "Pay To"
		Me.lblPayTo.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'pMain
		'
		Me.pMain.BackColor = System.Drawing.SystemColors.Control
		Me.pMain.Controls.Add(Me.Keyboardcontrol1)
		Me.pMain.Controls.Add(Me.btnExit)
		Me.pMain.Controls.Add(Me.btnSave)
		Me.pMain.Controls.Add(Me.Panel1)
		Me.pMain.Location = New System.Drawing.Point(0, 0)
		Me.pMain.Name = "pMain"
		Me.pMain.Size = New System.Drawing.Size(1016, 736)
		Me.pMain.TabIndex = 350
		'
		'Keyboardcontrol1
		'
		Me.Keyboardcontrol1.KeyboardType = KeyboardClassLibrary.BoW.None
		Me.Keyboardcontrol1.Location = New System.Drawing.Point(12, 440)
		Me.Keyboardcontrol1.Name = "Keyboardcontrol1"
		Me.Keyboardcontrol1.Size = New System.Drawing.Size(993, 282)
		Me.Keyboardcontrol1.TabIndex = 352
		'
		'btnExit
		'
		Me.btnExit.BackColor = System.Drawing.SystemColors.Control
		Me.btnExit.BaseColor = System.Drawing.SystemColors.ActiveCaption
		Me.btnExit.ButtonColor = System.Drawing.Color.White
		Me.btnExit.ButtonText = "Cancel"
		Me.btnExit.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnExit.ForeColor = System.Drawing.Color.Black
		Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
		Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnExit.ImageSize = New System.Drawing.Size(40, 40)
		Me.btnExit.Location = New System.Drawing.Point(848, 187)
		Me.btnExit.Name = "btnExit"
		Me.btnExit.Size = New System.Drawing.Size(80, 80)
		Me.btnExit.TabIndex = 351
		Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'btnSave
		'
		Me.btnSave.BackColor = System.Drawing.SystemColors.Control
		Me.btnSave.BaseColor = System.Drawing.SystemColors.ActiveCaption
		Me.btnSave.ButtonColor = System.Drawing.Color.White
		Me.btnSave.ButtonText = "Done"
		Me.btnSave.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnSave.ForeColor = System.Drawing.Color.Black
		Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
		Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnSave.ImageSize = New System.Drawing.Size(40, 40)
		Me.btnSave.Location = New System.Drawing.Point(848, 95)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(80, 80)
		Me.btnSave.TabIndex = 350
		Me.btnSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'frmPayout
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.DarkGray
		Me.ClientSize = New System.Drawing.Size(1016, 734)
		Me.ControlBox = False
		Me.Controls.Add(Me.pMain)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmPayout"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.pMain.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
