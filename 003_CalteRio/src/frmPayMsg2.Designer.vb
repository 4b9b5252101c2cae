Partial Class frmPayMsg2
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
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents lblDue As System.Windows.Forms.Label
    Friend WithEvents lblPay As System.Windows.Forms.Label
    Friend WithEvents lblChange As System.Windows.Forms.Label
    Friend WithEvents lblDueC As System.Windows.Forms.Label
    Friend WithEvents lblChg As System.Windows.Forms.Label
    Friend WithEvents lblPadC As System.Windows.Forms.Label
    Friend WithEvents btnReceipt As VistaButtonTest.VistaButton
    Friend WithEvents btnExit As VistaButtonTest.VistaButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPayMsg2))
        Me.pMain = New System.Windows.Forms.Panel
        Me.btnExit = New VistaButtonTest.VistaButton
        Me.btnReceipt = New VistaButtonTest.VistaButton
        Me.lblPadC = New System.Windows.Forms.Label
        Me.lblChg = New System.Windows.Forms.Label
        Me.lblDueC = New System.Windows.Forms.Label
        Me.lblChange = New System.Windows.Forms.Label
        Me.lblPay = New System.Windows.Forms.Label
        Me.lblDue = New System.Windows.Forms.Label
        Me.pMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.Color.White
        Me.pMain.Controls.Add(Me.btnExit)
        Me.pMain.Controls.Add(Me.btnReceipt)
        Me.pMain.Controls.Add(Me.lblPadC)
        Me.pMain.Controls.Add(Me.lblChg)
        Me.pMain.Controls.Add(Me.lblDueC)
        Me.pMain.Controls.Add(Me.lblChange)
        Me.pMain.Controls.Add(Me.lblPay)
        Me.pMain.Controls.Add(Me.lblDue)
        Me.pMain.Location = New System.Drawing.Point(0, 0)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(1016, 736)
        Me.pMain.TabIndex = 6
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.Control
        Me.btnExit.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnExit.ButtonColor = System.Drawing.Color.White
        Me.btnExit.ButtonText = "Exit"
        Me.btnExit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExit.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnExit.Location = New System.Drawing.Point(557, 599)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 80)
        Me.btnExit.TabIndex = 206
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnReceipt
        '
        Me.btnReceipt.BackColor = System.Drawing.SystemColors.Control
        Me.btnReceipt.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnReceipt.ButtonColor = System.Drawing.Color.White
        Me.btnReceipt.ButtonText = "Receipt"
        Me.btnReceipt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReceipt.ForeColor = System.Drawing.Color.Black
        Me.btnReceipt.Image = CType(resources.GetObject("btnReceipt.Image"), System.Drawing.Image)
        Me.btnReceipt.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReceipt.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnReceipt.Location = New System.Drawing.Point(458, 599)
        Me.btnReceipt.Name = "btnReceipt"
        Me.btnReceipt.Size = New System.Drawing.Size(80, 80)
        Me.btnReceipt.TabIndex = 205
        Me.btnReceipt.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblPadC
        '
        Me.lblPadC.Font = New System.Drawing.Font("Arial", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPadC.ForeColor = System.Drawing.Color.Teal
        Me.lblPadC.Location = New System.Drawing.Point(104, 232)
        Me.lblPadC.Name = "lblPadC"
        Me.lblPadC.Size = New System.Drawing.Size(264, 120)
        Me.lblPadC.TabIndex = 9
        Me.lblPadC.Text = "PAD"
        Me.lblPadC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblChg
        '
        Me.lblChg.Font = New System.Drawing.Font("Arial", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChg.ForeColor = System.Drawing.Color.Firebrick
        Me.lblChg.Location = New System.Drawing.Point(104, 400)
        Me.lblChg.Name = "lblChg"
        Me.lblChg.Size = New System.Drawing.Size(264, 128)
        Me.lblChg.TabIndex = 8
        Me.lblChg.Text = "CHG"
        Me.lblChg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDueC
        '
        Me.lblDueC.Font = New System.Drawing.Font("Arial", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDueC.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblDueC.Location = New System.Drawing.Point(104, 80)
        Me.lblDueC.Name = "lblDueC"
        Me.lblDueC.Size = New System.Drawing.Size(264, 112)
        Me.lblDueC.TabIndex = 7
        Me.lblDueC.Text = "DUE"
        Me.lblDueC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblChange
        '
        Me.lblChange.Font = New System.Drawing.Font("Arial", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChange.ForeColor = System.Drawing.Color.Firebrick
        Me.lblChange.Location = New System.Drawing.Point(400, 400)
        Me.lblChange.Name = "lblChange"
        Me.lblChange.Size = New System.Drawing.Size(520, 128)
        Me.lblChange.TabIndex = 6
        Me.lblChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPay
        '
        Me.lblPay.Font = New System.Drawing.Font("Arial", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPay.ForeColor = System.Drawing.Color.Teal
        Me.lblPay.Location = New System.Drawing.Point(400, 232)
        Me.lblPay.Name = "lblPay"
        Me.lblPay.Size = New System.Drawing.Size(520, 120)
        Me.lblPay.TabIndex = 5
        Me.lblPay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDue
        '
        Me.lblDue.Font = New System.Drawing.Font("Arial", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDue.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblDue.Location = New System.Drawing.Point(400, 80)
        Me.lblDue.Name = "lblDue"
        Me.lblDue.Size = New System.Drawing.Size(520, 112)
        Me.lblDue.TabIndex = 4
        Me.lblDue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmPayMsg2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1016, 736)
        Me.Controls.Add(Me.pMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(370, 40)
        Me.Name = "frmPayMsg2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
