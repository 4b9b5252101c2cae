<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecall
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

    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents lblTicket As System.Windows.Forms.Label
    Friend WithEvents txtTicket As System.Windows.Forms.TextBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents dgrOrder As System.Windows.Forms.DataGrid
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents btnPay As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pMain = New System.Windows.Forms.Panel
        Me.lblTicket = New System.Windows.Forms.Label
        Me.txtTicket = New System.Windows.Forms.TextBox
        Me.lblMessage = New System.Windows.Forms.Label
        Me.dgrOrder = New System.Windows.Forms.DataGrid
        Me.btnOpen = New System.Windows.Forms.Button
        Me.btnPay = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.pMain.SuspendLayout()
        CType(Me.dgrOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pMain
        '
        Me.pMain.Controls.Add(Me.lblTicket)
        Me.pMain.Controls.Add(Me.txtTicket)
        Me.pMain.Controls.Add(Me.lblMessage)
        Me.pMain.Controls.Add(Me.dgrOrder)
        Me.pMain.Controls.Add(Me.btnOpen)
        Me.pMain.Controls.Add(Me.btnPay)
        Me.pMain.Controls.Add(Me.btnEdit)
        Me.pMain.Controls.Add(Me.btnExit)
        Me.pMain.BackColor = System.Drawing.SystemColors.Control
        Me.pMain.Location = New System.Drawing.Point(3, 3)
        Me.pMain.Size = New System.Drawing.Size(880, 700)
        Me.pMain.Name = "pMain"
        Me.pMain.TabIndex = 0
        '
        'lblTicket
        '
        Me.lblTicket.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTicket.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTicket.Location = New System.Drawing.Point(16, 20)
        Me.lblTicket.Size = New System.Drawing.Size(96, 24)
        Me.lblTicket.Text = "Ticket #"
        Me.lblTicket.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTicket.Name = "lblTicket"
        Me.lblTicket.TabIndex = 1
        '
        'txtTicket
        '
        Me.txtTicket.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTicket.Location = New System.Drawing.Point(120, 18)
        Me.txtTicket.MaxLength = 20
        Me.txtTicket.Size = New System.Drawing.Size(160, 26)
        Me.txtTicket.Name = "txtTicket"
        Me.txtTicket.TabIndex = 2
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Red
        Me.lblMessage.Location = New System.Drawing.Point(296, 20)
        Me.lblMessage.Size = New System.Drawing.Size(400, 24)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.TabIndex = 3
        '
        'dgrOrder
        '
        Me.dgrOrder.CaptionText = "Tickets"
        Me.dgrOrder.Location = New System.Drawing.Point(16, 56)
        Me.dgrOrder.Size = New System.Drawing.Size(848, 544)
        Me.dgrOrder.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.dgrOrder.BackColor = System.Drawing.Color.Gainsboro
        Me.dgrOrder.BackgroundColor = System.Drawing.Color.DarkGray
        Me.dgrOrder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgrOrder.CaptionBackColor = System.Drawing.Color.Olive
        Me.dgrOrder.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrOrder.CaptionForeColor = System.Drawing.SystemColors.Window
        Me.dgrOrder.DataMember = ""
        Me.dgrOrder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrOrder.ForeColor = System.Drawing.Color.Black
        Me.dgrOrder.GridLineColor = System.Drawing.Color.Silver
        Me.dgrOrder.HeaderBackColor = System.Drawing.Color.Black
        Me.dgrOrder.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrOrder.HeaderForeColor = System.Drawing.Color.White
        Me.dgrOrder.ReadOnly = True
        Me.dgrOrder.SelectionBackColor = System.Drawing.Color.Firebrick
        Me.dgrOrder.SelectionForeColor = System.Drawing.Color.White
        Me.dgrOrder.Name = "dgrOrder"
        Me.dgrOrder.TabIndex = 4
        '
        'btnOpen
        '
        Me.btnOpen.BackColor = System.Drawing.Color.SteelBlue
        Me.btnOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.ForeColor = System.Drawing.Color.White
        Me.btnOpen.Location = New System.Drawing.Point(136, 616)
        Me.btnOpen.Size = New System.Drawing.Size(136, 64)
        Me.btnOpen.Text = "Open"
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.TabIndex = 5
        '
        'btnPay
        '
        Me.btnPay.BackColor = System.Drawing.Color.SteelBlue
        Me.btnPay.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPay.ForeColor = System.Drawing.Color.White
        Me.btnPay.Location = New System.Drawing.Point(288, 616)
        Me.btnPay.Size = New System.Drawing.Size(136, 64)
        Me.btnPay.Text = "Pay"
        Me.btnPay.Name = "btnPay"
        Me.btnPay.TabIndex = 6
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.Color.SteelBlue
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.ForeColor = System.Drawing.Color.White
        Me.btnEdit.Location = New System.Drawing.Point(440, 616)
        Me.btnEdit.Size = New System.Drawing.Size(136, 64)
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TabIndex = 7
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.SteelBlue
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(592, 616)
        Me.btnExit.Size = New System.Drawing.Size(136, 64)
        Me.btnExit.Text = "Exit"
        Me.btnExit.Name = "btnExit"
        Me.btnExit.TabIndex = 8
        '
        'frmRecall
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(886, 706)
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Controls.Add(Me.pMain)
        Me.Name = "frmRecall"
        Me.pMain.ResumeLayout(False)
        CType(Me.dgrOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
