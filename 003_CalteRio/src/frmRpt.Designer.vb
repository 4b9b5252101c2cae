<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRpt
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

    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnDaySum As System.Windows.Forms.Button
    Friend WithEvents btnSales As System.Windows.Forms.Button
    Friend WithEvents btnPayOut As System.Windows.Forms.Button
    Friend WithEvents btnPer As System.Windows.Forms.Button
    Friend WithEvents btnTimeCard As System.Windows.Forms.Button
    Friend WithEvents btnGiftCard As System.Windows.Forms.Button
    Friend WithEvents btnVIP As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pMain = New System.Windows.Forms.Panel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnDaySum = New System.Windows.Forms.Button()
        Me.btnSales = New System.Windows.Forms.Button()
        Me.btnPayOut = New System.Windows.Forms.Button()
        Me.btnPer = New System.Windows.Forms.Button()
        Me.btnTimeCard = New System.Windows.Forms.Button()
        Me.btnGiftCard = New System.Windows.Forms.Button()
        Me.btnVIP = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.pMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTitle.Location = New System.Drawing.Point(40, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(520, 40)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Reports"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDaySum
        '
        Me.btnDaySum.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDaySum.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDaySum.ForeColor = System.Drawing.Color.White
        Me.btnDaySum.Location = New System.Drawing.Point(40, 80)
        Me.btnDaySum.Name = "btnDaySum"
        Me.btnDaySum.Size = New System.Drawing.Size(248, 72)
        Me.btnDaySum.TabIndex = 1
        Me.btnDaySum.Text = "Day Summary"
        '
        'btnSales
        '
        Me.btnSales.BackColor = System.Drawing.Color.SteelBlue
        Me.btnSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSales.ForeColor = System.Drawing.Color.White
        Me.btnSales.Location = New System.Drawing.Point(312, 80)
        Me.btnSales.Name = "btnSales"
        Me.btnSales.Size = New System.Drawing.Size(248, 72)
        Me.btnSales.TabIndex = 2
        Me.btnSales.Text = "Sales by Item"
        '
        'btnPayOut
        '
        Me.btnPayOut.BackColor = System.Drawing.Color.SteelBlue
        Me.btnPayOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPayOut.ForeColor = System.Drawing.Color.White
        Me.btnPayOut.Location = New System.Drawing.Point(40, 176)
        Me.btnPayOut.Name = "btnPayOut"
        Me.btnPayOut.Size = New System.Drawing.Size(248, 72)
        Me.btnPayOut.TabIndex = 3
        Me.btnPayOut.Text = "Pay Out"
        '
        'btnPer
        '
        Me.btnPer.BackColor = System.Drawing.Color.SteelBlue
        Me.btnPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPer.ForeColor = System.Drawing.Color.White
        Me.btnPer.Location = New System.Drawing.Point(312, 176)
        Me.btnPer.Name = "btnPer"
        Me.btnPer.Size = New System.Drawing.Size(248, 72)
        Me.btnPer.TabIndex = 4
        Me.btnPer.Text = "Tickets / Commission"
        '
        'btnTimeCard
        '
        Me.btnTimeCard.BackColor = System.Drawing.Color.SteelBlue
        Me.btnTimeCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTimeCard.ForeColor = System.Drawing.Color.White
        Me.btnTimeCard.Location = New System.Drawing.Point(40, 272)
        Me.btnTimeCard.Name = "btnTimeCard"
        Me.btnTimeCard.Size = New System.Drawing.Size(248, 72)
        Me.btnTimeCard.TabIndex = 5
        Me.btnTimeCard.Text = "Time Card"
        '
        'btnGiftCard
        '
        Me.btnGiftCard.BackColor = System.Drawing.Color.SteelBlue
        Me.btnGiftCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGiftCard.ForeColor = System.Drawing.Color.White
        Me.btnGiftCard.Location = New System.Drawing.Point(312, 272)
        Me.btnGiftCard.Name = "btnGiftCard"
        Me.btnGiftCard.Size = New System.Drawing.Size(248, 72)
        Me.btnGiftCard.TabIndex = 6
        Me.btnGiftCard.Text = "Gift Card"
        '
        'btnVIP
        '
        Me.btnVIP.BackColor = System.Drawing.Color.SteelBlue
        Me.btnVIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVIP.ForeColor = System.Drawing.Color.White
        Me.btnVIP.Location = New System.Drawing.Point(40, 368)
        Me.btnVIP.Name = "btnVIP"
        Me.btnVIP.Size = New System.Drawing.Size(248, 72)
        Me.btnVIP.TabIndex = 7
        Me.btnVIP.Text = "VIP"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.SteelBlue
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(312, 368)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(248, 72)
        Me.btnExit.TabIndex = 8
        Me.btnExit.Text = "Exit"
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.SystemColors.Control
        Me.pMain.Controls.Add(Me.lblTitle)
        Me.pMain.Controls.Add(Me.btnDaySum)
        Me.pMain.Controls.Add(Me.btnSales)
        Me.pMain.Controls.Add(Me.btnPayOut)
        Me.pMain.Controls.Add(Me.btnPer)
        Me.pMain.Controls.Add(Me.btnTimeCard)
        Me.pMain.Controls.Add(Me.btnGiftCard)
        Me.pMain.Controls.Add(Me.btnVIP)
        Me.pMain.Controls.Add(Me.btnExit)
        Me.pMain.Location = New System.Drawing.Point(0, 0)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(600, 472)
        Me.pMain.TabIndex = 0
        '
        'frmRpt
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ControlBox = False
        Me.Controls.Add(Me.pMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmRpt"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmRpt"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
