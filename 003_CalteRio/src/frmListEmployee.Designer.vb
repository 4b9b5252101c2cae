<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListEmployee
#Region "Windows Form Designer generated code "
	Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents grpEmployee As System.Windows.Forms.GroupBox
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents btnEmployeeDown As VistaButtonTest.VistaButton
    Friend WithEvents btnEmployeeUp As VistaButtonTest.VistaButton
    Friend WithEvents btnExit As VistaButtonTest.VistaButton
    Friend WithEvents btnEmployee2 As VistaButtonTest.VistaButton
    Friend WithEvents btnEmployee1 As VistaButtonTest.VistaButton
    Friend WithEvents btnEmployee3 As VistaButtonTest.VistaButton
    Friend WithEvents btnEmployee6 As VistaButtonTest.VistaButton
    Friend WithEvents btnEmployee5 As VistaButtonTest.VistaButton
    Friend WithEvents btnEmployee7 As VistaButtonTest.VistaButton
    Friend WithEvents btnEmployee4 As VistaButtonTest.VistaButton
    'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListEmployee))
        Me.grpEmployee = New System.Windows.Forms.GroupBox
        Me.btnEmployee7 = New VistaButtonTest.VistaButton
        Me.btnEmployee6 = New VistaButtonTest.VistaButton
        Me.btnEmployee5 = New VistaButtonTest.VistaButton
        Me.btnEmployee4 = New VistaButtonTest.VistaButton
        Me.btnEmployee3 = New VistaButtonTest.VistaButton
        Me.btnEmployee2 = New VistaButtonTest.VistaButton
        Me.btnEmployee1 = New VistaButtonTest.VistaButton
        Me.pMain = New System.Windows.Forms.Panel
        Me.btnExit = New VistaButtonTest.VistaButton
        Me.btnEmployeeUp = New VistaButtonTest.VistaButton
        Me.btnEmployeeDown = New VistaButtonTest.VistaButton
        Me.grpEmployee.SuspendLayout()
        Me.pMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpEmployee
        '
        Me.grpEmployee.BackColor = System.Drawing.Color.Transparent
        Me.grpEmployee.Controls.Add(Me.btnEmployee7)
        Me.grpEmployee.Controls.Add(Me.btnEmployee6)
        Me.grpEmployee.Controls.Add(Me.btnEmployee5)
        Me.grpEmployee.Controls.Add(Me.btnEmployee4)
        Me.grpEmployee.Controls.Add(Me.btnEmployee3)
        Me.grpEmployee.Controls.Add(Me.btnEmployee2)
        Me.grpEmployee.Controls.Add(Me.btnEmployee1)
        Me.grpEmployee.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEmployee.Location = New System.Drawing.Point(22, 12)
        Me.grpEmployee.Name = "grpEmployee"
        Me.grpEmployee.Size = New System.Drawing.Size(443, 646)
        Me.grpEmployee.TabIndex = 40
        Me.grpEmployee.TabStop = False
        Me.grpEmployee.Text = "Employees"
        '
        'btnEmployee7
        '
        Me.btnEmployee7.BackColor = System.Drawing.Color.Transparent
        Me.btnEmployee7.BaseColor = System.Drawing.Color.Transparent
        Me.btnEmployee7.ButtonColor = System.Drawing.Color.CornflowerBlue
        Me.btnEmployee7.ButtonText = ""
        Me.btnEmployee7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmployee7.ForeColor = System.Drawing.Color.Black
        Me.btnEmployee7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEmployee7.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnEmployee7.Location = New System.Drawing.Point(20, 557)
        Me.btnEmployee7.Name = "btnEmployee7"
        Me.btnEmployee7.Size = New System.Drawing.Size(402, 64)
        Me.btnEmployee7.TabIndex = 217
        Me.btnEmployee7.Visible = False
        '
        'btnEmployee6
        '
        Me.btnEmployee6.BackColor = System.Drawing.Color.Transparent
        Me.btnEmployee6.BaseColor = System.Drawing.Color.Transparent
        Me.btnEmployee6.ButtonColor = System.Drawing.Color.CornflowerBlue
        Me.btnEmployee6.ButtonText = ""
        Me.btnEmployee6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmployee6.ForeColor = System.Drawing.Color.Black
        Me.btnEmployee6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEmployee6.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnEmployee6.Location = New System.Drawing.Point(20, 470)
        Me.btnEmployee6.Name = "btnEmployee6"
        Me.btnEmployee6.Size = New System.Drawing.Size(402, 64)
        Me.btnEmployee6.TabIndex = 216
        Me.btnEmployee6.Visible = False
        '
        'btnEmployee5
        '
        Me.btnEmployee5.BackColor = System.Drawing.Color.Transparent
        Me.btnEmployee5.BaseColor = System.Drawing.Color.Transparent
        Me.btnEmployee5.ButtonColor = System.Drawing.Color.CornflowerBlue
        Me.btnEmployee5.ButtonText = ""
        Me.btnEmployee5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmployee5.ForeColor = System.Drawing.Color.Black
        Me.btnEmployee5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEmployee5.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnEmployee5.Location = New System.Drawing.Point(20, 383)
        Me.btnEmployee5.Name = "btnEmployee5"
        Me.btnEmployee5.Size = New System.Drawing.Size(402, 64)
        Me.btnEmployee5.TabIndex = 215
        Me.btnEmployee5.Visible = False
        '
        'btnEmployee4
        '
        Me.btnEmployee4.BackColor = System.Drawing.Color.Transparent
        Me.btnEmployee4.BaseColor = System.Drawing.Color.Transparent
        Me.btnEmployee4.ButtonColor = System.Drawing.Color.CornflowerBlue
        Me.btnEmployee4.ButtonText = ""
        Me.btnEmployee4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmployee4.ForeColor = System.Drawing.Color.Black
        Me.btnEmployee4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEmployee4.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnEmployee4.Location = New System.Drawing.Point(20, 293)
        Me.btnEmployee4.Name = "btnEmployee4"
        Me.btnEmployee4.Size = New System.Drawing.Size(402, 64)
        Me.btnEmployee4.TabIndex = 214
        Me.btnEmployee4.Visible = False
        '
        'btnEmployee3
        '
        Me.btnEmployee3.BackColor = System.Drawing.Color.Transparent
        Me.btnEmployee3.BaseColor = System.Drawing.Color.Transparent
        Me.btnEmployee3.ButtonColor = System.Drawing.Color.CornflowerBlue
        Me.btnEmployee3.ButtonText = ""
        Me.btnEmployee3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmployee3.ForeColor = System.Drawing.Color.Black
        Me.btnEmployee3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEmployee3.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnEmployee3.Location = New System.Drawing.Point(20, 204)
        Me.btnEmployee3.Name = "btnEmployee3"
        Me.btnEmployee3.Size = New System.Drawing.Size(402, 64)
        Me.btnEmployee3.TabIndex = 213
        Me.btnEmployee3.Visible = False
        '
        'btnEmployee2
        '
        Me.btnEmployee2.BackColor = System.Drawing.Color.Transparent
        Me.btnEmployee2.BaseColor = System.Drawing.Color.Transparent
        Me.btnEmployee2.ButtonColor = System.Drawing.Color.CornflowerBlue
        Me.btnEmployee2.ButtonText = ""
        Me.btnEmployee2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmployee2.ForeColor = System.Drawing.Color.Black
        Me.btnEmployee2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEmployee2.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnEmployee2.Location = New System.Drawing.Point(20, 117)
        Me.btnEmployee2.Name = "btnEmployee2"
        Me.btnEmployee2.Size = New System.Drawing.Size(402, 64)
        Me.btnEmployee2.TabIndex = 212
        Me.btnEmployee2.Visible = False
        '
        'btnEmployee1
        '
        Me.btnEmployee1.BackColor = System.Drawing.Color.Transparent
        Me.btnEmployee1.BaseColor = System.Drawing.Color.Transparent
        Me.btnEmployee1.ButtonColor = System.Drawing.Color.CornflowerBlue
        Me.btnEmployee1.ButtonText = ""
        Me.btnEmployee1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmployee1.ForeColor = System.Drawing.Color.Black
        Me.btnEmployee1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEmployee1.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnEmployee1.Location = New System.Drawing.Point(20, 32)
        Me.btnEmployee1.Name = "btnEmployee1"
        Me.btnEmployee1.Size = New System.Drawing.Size(402, 64)
        Me.btnEmployee1.TabIndex = 211
        Me.btnEmployee1.Visible = False
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.SystemColors.Control
        Me.pMain.Controls.Add(Me.btnExit)
        Me.pMain.Controls.Add(Me.btnEmployeeUp)
        Me.pMain.Controls.Add(Me.btnEmployeeDown)
        Me.pMain.Controls.Add(Me.grpEmployee)
        Me.pMain.Location = New System.Drawing.Point(12, 12)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(591, 681)
        Me.pMain.TabIndex = 287
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.BaseColor = System.Drawing.Color.Transparent
        Me.btnExit.ButtonColor = System.Drawing.Color.Transparent
        Me.btnExit.ButtonStyle = VistaButtonTest.VistaButton.Style.Office
        Me.btnExit.ButtonText = "EXIT"
        Me.btnExit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExit.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnExit.Location = New System.Drawing.Point(490, 44)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 100)
        Me.btnExit.TabIndex = 210
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnEmployeeUp
        '
        Me.btnEmployeeUp.BackColor = System.Drawing.Color.Transparent
        Me.btnEmployeeUp.BaseColor = System.Drawing.Color.Transparent
        Me.btnEmployeeUp.ButtonColor = System.Drawing.Color.Transparent
        Me.btnEmployeeUp.ButtonStyle = VistaButtonTest.VistaButton.Style.Office
        Me.btnEmployeeUp.ButtonText = ""
        Me.btnEmployeeUp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmployeeUp.ForeColor = System.Drawing.Color.Black
        Me.btnEmployeeUp.Image = CType(resources.GetObject("btnEmployeeUp.Image"), System.Drawing.Image)
        Me.btnEmployeeUp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEmployeeUp.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnEmployeeUp.Location = New System.Drawing.Point(490, 338)
        Me.btnEmployeeUp.Name = "btnEmployeeUp"
        Me.btnEmployeeUp.Size = New System.Drawing.Size(80, 80)
        Me.btnEmployeeUp.TabIndex = 209
        Me.btnEmployeeUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnEmployeeDown
        '
        Me.btnEmployeeDown.BackColor = System.Drawing.Color.Transparent
        Me.btnEmployeeDown.BaseColor = System.Drawing.Color.Transparent
        Me.btnEmployeeDown.ButtonColor = System.Drawing.Color.Transparent
        Me.btnEmployeeDown.ButtonStyle = VistaButtonTest.VistaButton.Style.Office
        Me.btnEmployeeDown.ButtonText = ""
        Me.btnEmployeeDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmployeeDown.ForeColor = System.Drawing.Color.Black
        Me.btnEmployeeDown.Image = CType(resources.GetObject("btnEmployeeDown.Image"), System.Drawing.Image)
        Me.btnEmployeeDown.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEmployeeDown.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnEmployeeDown.Location = New System.Drawing.Point(490, 428)
        Me.btnEmployeeDown.Name = "btnEmployeeDown"
        Me.btnEmployeeDown.Size = New System.Drawing.Size(80, 80)
        Me.btnEmployeeDown.TabIndex = 208
        Me.btnEmployeeDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'frmListEmployee
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.DarkMagenta
        Me.ClientSize = New System.Drawing.Size(615, 705)
        Me.ControlBox = False
        Me.Controls.Add(Me.pMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmListEmployee"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.grpEmployee.ResumeLayout(False)
        Me.pMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class 
