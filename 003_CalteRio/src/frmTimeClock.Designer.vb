<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimeClock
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblWelcome As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblClock As System.Windows.Forms.Label
    Friend WithEvents btnClockIn As VistaButtonTest.VistaButton
    Friend WithEvents btnClockOut As VistaButtonTest.VistaButton
    Friend WithEvents btnExit As VistaButtonTest.VistaButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTimeClock))
        Me.lblWelcome = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnClockOut = New VistaButtonTest.VistaButton()
        Me.btnExit = New VistaButtonTest.VistaButton()
        Me.btnClockIn = New VistaButtonTest.VistaButton()
        Me.lblClock = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblWelcome
        '
        Me.lblWelcome.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcome.ForeColor = System.Drawing.Color.Gray
        Me.lblWelcome.Location = New System.Drawing.Point(24, 78)
        Me.lblWelcome.Name = "lblWelcome"
        Me.lblWelcome.Size = New System.Drawing.Size(136, 48)
        Me.lblWelcome.TabIndex = 2
        Me.lblWelcome.Text = "Welcome !"
        Me.lblWelcome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.Gray
        Me.lblName.Location = New System.Drawing.Point(176, 78)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(288, 48)
        Me.lblName.TabIndex = 13
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.btnClockOut)
        Me.GroupBox1.Controls.Add(Me.btnExit)
        Me.GroupBox1.Controls.Add(Me.btnClockIn)
        Me.GroupBox1.Controls.Add(Me.lblClock)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 129)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 280)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'btnClockOut
        '
        Me.btnClockOut.BackColor = System.Drawing.SystemColors.Control
        Me.btnClockOut.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnClockOut.ButtonColor = System.Drawing.Color.White
        Me.btnClockOut.ButtonText = ""
        Me.btnClockOut.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClockOut.ForeColor = System.Drawing.Color.Black
        Me.btnClockOut.Image = CType(resources.GetObject("btnClockOut.Image"), System.Drawing.Image)
        Me.btnClockOut.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClockOut.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnClockOut.Location = New System.Drawing.Point(56, 120)
        Me.btnClockOut.Name = "btnClockOut"
        Me.btnClockOut.Size = New System.Drawing.Size(80, 80)
        Me.btnClockOut.TabIndex = 170
        Me.btnClockOut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.Control
        Me.btnExit.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnExit.ButtonColor = System.Drawing.Color.White
        Me.btnExit.ButtonText = "Exit"
        Me.btnExit.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExit.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnExit.Location = New System.Drawing.Point(304, 120)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 80)
        Me.btnExit.TabIndex = 168
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnClockIn
        '
        Me.btnClockIn.BackColor = System.Drawing.SystemColors.Control
        Me.btnClockIn.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnClockIn.ButtonColor = System.Drawing.Color.White
        Me.btnClockIn.ButtonText = ""
        Me.btnClockIn.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClockIn.ForeColor = System.Drawing.Color.Black
        Me.btnClockIn.Image = CType(resources.GetObject("btnClockIn.Image"), System.Drawing.Image)
        Me.btnClockIn.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClockIn.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnClockIn.Location = New System.Drawing.Point(56, 120)
        Me.btnClockIn.Name = "btnClockIn"
        Me.btnClockIn.Size = New System.Drawing.Size(80, 80)
        Me.btnClockIn.TabIndex = 167
        Me.btnClockIn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblClock
        '
        Me.lblClock.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClock.ForeColor = System.Drawing.Color.Gray
        Me.lblClock.Location = New System.Drawing.Point(40, 32)
        Me.lblClock.Name = "lblClock"
        Me.lblClock.Size = New System.Drawing.Size(360, 48)
        Me.lblClock.TabIndex = 17
        Me.lblClock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.lblWelcome)
        Me.Panel1.Controls.Add(Me.lblName)
        Me.Panel1.Location = New System.Drawing.Point(6, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(491, 473)
        Me.Panel1.TabIndex = 15
        '
        'frmTimeClock
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.DarkMagenta
        Me.ClientSize = New System.Drawing.Size(503, 489)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(415, 140)
        Me.Name = "frmTimeClock"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Time Card"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
