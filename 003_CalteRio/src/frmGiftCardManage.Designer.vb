<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGiftCardManage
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

    Friend WithEvents PCard As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCardId As System.Windows.Forms.Label
    Friend WithEvents txtCardId As System.Windows.Forms.TextBox
    Friend WithEvents lblHolder As System.Windows.Forms.Label
    Friend WithEvents txtHolder As System.Windows.Forms.TextBox
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents dgrCard As System.Windows.Forms.DataGrid
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PCard = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblCardId = New System.Windows.Forms.Label
        Me.txtCardId = New System.Windows.Forms.TextBox
        Me.lblHolder = New System.Windows.Forms.Label
        Me.txtHolder = New System.Windows.Forms.TextBox
        Me.lblBalance = New System.Windows.Forms.Label
        Me.txtBalance = New System.Windows.Forms.TextBox
        Me.dgrCard = New System.Windows.Forms.DataGrid
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.PCard.SuspendLayout()
        CType(Me.dgrCard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PCard
        '
        Me.PCard.Controls.Add(Me.lblTitle)
        Me.PCard.Controls.Add(Me.GroupBox2)
        Me.PCard.Controls.Add(Me.dgrCard)
        Me.PCard.Controls.Add(Me.btnSave)
        Me.PCard.Controls.Add(Me.btnDelete)
        Me.PCard.Controls.Add(Me.btnExit)
        Me.PCard.Location = New System.Drawing.Point(16, 16)
        Me.PCard.Size = New System.Drawing.Size(728, 592)
        Me.PCard.Name = "PCard"
        Me.PCard.TabIndex = 0
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTitle.Location = New System.Drawing.Point(264, 16)
        Me.lblTitle.Size = New System.Drawing.Size(200, 24)
        Me.lblTitle.Text = "Gift / VIP Cards"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblCardId)
        Me.GroupBox2.Controls.Add(Me.txtCardId)
        Me.GroupBox2.Controls.Add(Me.lblHolder)
        Me.GroupBox2.Controls.Add(Me.txtHolder)
        Me.GroupBox2.Controls.Add(Me.lblBalance)
        Me.GroupBox2.Controls.Add(Me.txtBalance)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 48)
        Me.GroupBox2.Size = New System.Drawing.Size(696, 128)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabIndex = 2
        '
        'lblCardId
        '
        Me.lblCardId.Location = New System.Drawing.Point(40, 40)
        Me.lblCardId.Size = New System.Drawing.Size(88, 16)
        Me.lblCardId.Text = "Card No."
        Me.lblCardId.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCardId.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCardId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCardId.Name = "lblCardId"
        Me.lblCardId.TabIndex = 3
        '
        'txtCardId
        '
        Me.txtCardId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCardId.Location = New System.Drawing.Point(136, 40)
        Me.txtCardId.MaxLength = 50
        Me.txtCardId.Size = New System.Drawing.Size(168, 20)
        Me.txtCardId.ReadOnly = True
        Me.txtCardId.Name = "txtCardId"
        Me.txtCardId.TabIndex = 4
        '
        'lblHolder
        '
        Me.lblHolder.Location = New System.Drawing.Point(360, 40)
        Me.lblHolder.Size = New System.Drawing.Size(88, 16)
        Me.lblHolder.Text = "Holder"
        Me.lblHolder.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHolder.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblHolder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblHolder.Name = "lblHolder"
        Me.lblHolder.TabIndex = 5
        '
        'txtHolder
        '
        Me.txtHolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHolder.Location = New System.Drawing.Point(456, 40)
        Me.txtHolder.MaxLength = 50
        Me.txtHolder.Size = New System.Drawing.Size(168, 20)
        Me.txtHolder.Name = "txtHolder"
        Me.txtHolder.TabIndex = 6
        '
        'lblBalance
        '
        Me.lblBalance.Location = New System.Drawing.Point(40, 80)
        Me.lblBalance.Size = New System.Drawing.Size(88, 16)
        Me.lblBalance.Text = "Balance"
        Me.lblBalance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.TabIndex = 7
        '
        'txtBalance
        '
        Me.txtBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBalance.Location = New System.Drawing.Point(136, 80)
        Me.txtBalance.MaxLength = 50
        Me.txtBalance.Size = New System.Drawing.Size(168, 20)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.TabIndex = 8
        '
        'dgrCard
        '
        Me.dgrCard.CaptionText = "Card List"
        Me.dgrCard.Location = New System.Drawing.Point(16, 184)
        Me.dgrCard.Size = New System.Drawing.Size(696, 360)
        Me.dgrCard.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.dgrCard.BackColor = System.Drawing.Color.Gainsboro
        Me.dgrCard.BackgroundColor = System.Drawing.Color.DarkGray
        Me.dgrCard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgrCard.CaptionBackColor = System.Drawing.Color.Olive
        Me.dgrCard.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrCard.CaptionForeColor = System.Drawing.SystemColors.Window
        Me.dgrCard.DataMember = ""
        Me.dgrCard.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrCard.ForeColor = System.Drawing.Color.Black
        Me.dgrCard.GridLineColor = System.Drawing.Color.Silver
        Me.dgrCard.HeaderBackColor = System.Drawing.Color.Black
        Me.dgrCard.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrCard.HeaderForeColor = System.Drawing.Color.White
        Me.dgrCard.ReadOnly = True
        Me.dgrCard.SelectionBackColor = System.Drawing.Color.Firebrick
        Me.dgrCard.SelectionForeColor = System.Drawing.Color.White
        Me.dgrCard.Name = "dgrCard"
        Me.dgrCard.TabIndex = 9
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(304, 552)
        Me.btnSave.Size = New System.Drawing.Size(64, 24)
        Me.btnSave.Text = "Save"
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 10
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(376, 552)
        Me.btnDelete.Size = New System.Drawing.Size(64, 24)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabIndex = 11
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(448, 552)
        Me.btnExit.Size = New System.Drawing.Size(64, 24)
        Me.btnExit.Text = "Exit"
        Me.btnExit.Name = "btnExit"
        Me.btnExit.TabIndex = 12
        '
        'frmGiftCardManage
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 622)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Controls.Add(Me.PCard)
        Me.Name = "frmGiftCardManage"
        Me.GroupBox2.ResumeLayout(False)
        Me.PCard.ResumeLayout(False)
        CType(Me.dgrCard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
