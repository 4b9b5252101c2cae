<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCredit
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
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblTicket As System.Windows.Forms.Label
    Friend WithEvents txtTicket As System.Windows.Forms.TextBox
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblGrat As System.Windows.Forms.Label
    Friend WithEvents txtGrat As System.Windows.Forms.TextBox
    Friend WithEvents lblCardNum As System.Windows.Forms.Label
    Friend WithEvents txtCardNum As System.Windows.Forms.TextBox
    Friend WithEvents lblExpDate As System.Windows.Forms.Label
    Friend WithEvents txtExpDate As System.Windows.Forms.TextBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents btnProcess As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pMain = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblTicket = New System.Windows.Forms.Label
        Me.txtTicket = New System.Windows.Forms.TextBox
        Me.lblTotal = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.lblAmount = New System.Windows.Forms.Label
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.lblGrat = New System.Windows.Forms.Label
        Me.txtGrat = New System.Windows.Forms.TextBox
        Me.lblCardNum = New System.Windows.Forms.Label
        Me.txtCardNum = New System.Windows.Forms.TextBox
        Me.lblExpDate = New System.Windows.Forms.Label
        Me.txtExpDate = New System.Windows.Forms.TextBox
        Me.lblMessage = New System.Windows.Forms.Label
        Me.btnProcess = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.pMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pMain
        '
        Me.pMain.Controls.Add(Me.lblTitle)
        Me.pMain.Controls.Add(Me.lblTicket)
        Me.pMain.Controls.Add(Me.txtTicket)
        Me.pMain.Controls.Add(Me.lblTotal)
        Me.pMain.Controls.Add(Me.txtTotal)
        Me.pMain.Controls.Add(Me.lblAmount)
        Me.pMain.Controls.Add(Me.txtAmount)
        Me.pMain.Controls.Add(Me.lblGrat)
        Me.pMain.Controls.Add(Me.txtGrat)
        Me.pMain.Controls.Add(Me.lblCardNum)
        Me.pMain.Controls.Add(Me.txtCardNum)
        Me.pMain.Controls.Add(Me.lblExpDate)
        Me.pMain.Controls.Add(Me.txtExpDate)
        Me.pMain.Controls.Add(Me.lblMessage)
        Me.pMain.Controls.Add(Me.btnProcess)
        Me.pMain.Controls.Add(Me.btnCancel)
        Me.pMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pMain.Name = "pMain"
        Me.pMain.TabIndex = 0
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.lblTitle.Size = New System.Drawing.Size(520, 48)
        Me.lblTitle.Text = "Credit Card"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.TabIndex = 1
        '
        'lblTicket
        '
        Me.lblTicket.Location = New System.Drawing.Point(16, 64)
        Me.lblTicket.Size = New System.Drawing.Size(144, 26)
        Me.lblTicket.Text = "Ticket"
        Me.lblTicket.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTicket.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTicket.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTicket.Name = "lblTicket"
        Me.lblTicket.TabIndex = 2
        '
        'txtTicket
        '
        Me.txtTicket.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTicket.Location = New System.Drawing.Point(168, 64)
        Me.txtTicket.Size = New System.Drawing.Size(160, 26)
        Me.txtTicket.ReadOnly = True
        Me.txtTicket.TabStop = False
        Me.txtTicket.Name = "txtTicket"
        Me.txtTicket.TabIndex = 3
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(16, 104)
        Me.lblTotal.Size = New System.Drawing.Size(144, 26)
        Me.lblTotal.Text = "Total"
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.TabIndex = 4
        '
        'txtTotal
        '
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = New System.Drawing.Point(168, 104)
        Me.txtTotal.Size = New System.Drawing.Size(160, 26)
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.TabStop = False
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.TabIndex = 5
        '
        'lblAmount
        '
        Me.lblAmount.Location = New System.Drawing.Point(16, 144)
        Me.lblAmount.Size = New System.Drawing.Size(144, 26)
        Me.lblAmount.Text = "Amount"
        Me.lblAmount.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.TabIndex = 6
        '
        'txtAmount
        '
        Me.txtAmount.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.Location = New System.Drawing.Point(168, 144)
        Me.txtAmount.Size = New System.Drawing.Size(160, 26)
        Me.txtAmount.ReadOnly = True
        Me.txtAmount.TabStop = False
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.TabIndex = 7
        '
        'lblGrat
        '
        Me.lblGrat.Location = New System.Drawing.Point(16, 184)
        Me.lblGrat.Size = New System.Drawing.Size(144, 26)
        Me.lblGrat.Text = "Gratuity"
        Me.lblGrat.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrat.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblGrat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblGrat.Name = "lblGrat"
        Me.lblGrat.TabIndex = 8
        '
        'txtGrat
        '
        Me.txtGrat.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrat.Location = New System.Drawing.Point(168, 184)
        Me.txtGrat.Size = New System.Drawing.Size(160, 26)
        Me.txtGrat.ReadOnly = True
        Me.txtGrat.TabStop = False
        Me.txtGrat.Name = "txtGrat"
        Me.txtGrat.TabIndex = 9
        '
        'lblCardNum
        '
        Me.lblCardNum.Location = New System.Drawing.Point(16, 224)
        Me.lblCardNum.Size = New System.Drawing.Size(144, 26)
        Me.lblCardNum.Text = "Card No."
        Me.lblCardNum.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCardNum.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCardNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCardNum.Name = "lblCardNum"
        Me.lblCardNum.TabIndex = 10
        '
        'txtCardNum
        '
        Me.txtCardNum.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCardNum.Location = New System.Drawing.Point(168, 224)
        Me.txtCardNum.Size = New System.Drawing.Size(320, 26)
        Me.txtCardNum.MaxLength = 200
        Me.txtCardNum.Name = "txtCardNum"
        Me.txtCardNum.TabIndex = 11
        '
        'lblExpDate
        '
        Me.lblExpDate.Location = New System.Drawing.Point(16, 264)
        Me.lblExpDate.Size = New System.Drawing.Size(144, 26)
        Me.lblExpDate.Text = "Exp. (MMYY)"
        Me.lblExpDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpDate.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblExpDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblExpDate.Name = "lblExpDate"
        Me.lblExpDate.TabIndex = 12
        '
        'txtExpDate
        '
        Me.txtExpDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpDate.Location = New System.Drawing.Point(168, 264)
        Me.txtExpDate.Size = New System.Drawing.Size(160, 26)
        Me.txtExpDate.MaxLength = 5
        Me.txtExpDate.Name = "txtExpDate"
        Me.txtExpDate.TabIndex = 13
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Red
        Me.lblMessage.Location = New System.Drawing.Point(16, 308)
        Me.lblMessage.Size = New System.Drawing.Size(488, 26)
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.TabIndex = 14
        '
        'btnProcess
        '
        Me.btnProcess.BackColor = System.Drawing.Color.SteelBlue
        Me.btnProcess.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcess.ForeColor = System.Drawing.Color.White
        Me.btnProcess.Location = New System.Drawing.Point(96, 344)
        Me.btnProcess.Size = New System.Drawing.Size(152, 48)
        Me.btnProcess.Text = "OK"
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.TabIndex = 15
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.SteelBlue
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(272, 344)
        Me.btnCancel.Size = New System.Drawing.Size(152, 48)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 16
        '
        'frmCredit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AcceptButton = Me.btnProcess
        Me.CancelButton = Me.btnCancel
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(520, 408)
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmCredit"
        Me.Controls.Add(Me.pMain)
        Me.Name = "frmCredit"
        Me.pMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
