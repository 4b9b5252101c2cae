<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModifyPayOut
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

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents dgrPayOut As System.Windows.Forms.DataGrid
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblAmt As System.Windows.Forms.Label
    Friend WithEvents PPayOut As System.Windows.Forms.Panel
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblPayTo As System.Windows.Forms.Label
    Friend WithEvents txtPayDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPayTo As System.Windows.Forms.TextBox
    Friend WithEvents txtAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmModifyPayOut))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.txtAmt = New System.Windows.Forms.TextBox
        Me.txtPayTo = New System.Windows.Forms.TextBox
        Me.txtPayDate = New System.Windows.Forms.DateTimePicker
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblAmt = New System.Windows.Forms.Label
        Me.lblDescription = New System.Windows.Forms.Label
        Me.lblPayTo = New System.Windows.Forms.Label
        Me.dgrPayOut = New System.Windows.Forms.DataGrid
        Me.PPayOut = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgrPayOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PPayOut.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.txtDescription)
        Me.GroupBox2.Controls.Add(Me.txtAmt)
        Me.GroupBox2.Controls.Add(Me.txtPayTo)
        Me.GroupBox2.Controls.Add(Me.txtPayDate)
        Me.GroupBox2.Controls.Add(Me.lblDate)
        Me.GroupBox2.Controls.Add(Me.lblAmt)
        Me.GroupBox2.Controls.Add(Me.lblDescription)
        Me.GroupBox2.Controls.Add(Me.lblPayTo)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(696, 128)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(432, 80)
        Me.txtDescription.MaxLength = 24
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(168, 20)
        Me.txtDescription.TabIndex = 24
        Me.txtDescription.Text = ""
        '
        'txtAmt
        '
        Me.txtAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmt.Location = New System.Drawing.Point(136, 80)
        Me.txtAmt.MaxLength = 24
        Me.txtAmt.Name = "txtAmt"
        Me.txtAmt.Size = New System.Drawing.Size(168, 20)
        Me.txtAmt.TabIndex = 23
        Me.txtAmt.Text = ""
        '
        'txtPayTo
        '
        Me.txtPayTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayTo.Location = New System.Drawing.Point(432, 40)
        Me.txtPayTo.MaxLength = 24
        Me.txtPayTo.Name = "txtPayTo"
        Me.txtPayTo.Size = New System.Drawing.Size(168, 20)
        Me.txtPayTo.TabIndex = 22
        Me.txtPayTo.Text = ""
        '
        'txtPayDate
        '
        Me.txtPayDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtPayDate.Location = New System.Drawing.Point(136, 40)
        Me.txtPayDate.Name = "txtPayDate"
        Me.txtPayDate.Size = New System.Drawing.Size(168, 20)
        Me.txtPayDate.TabIndex = 21
        Me.txtPayDate.Value = New Date(2007, 12, 14, 0, 0, 0, 0)
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblDate.Location = New System.Drawing.Point(64, 40)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(64, 16)
        Me.lblDate.TabIndex = 20
        Me.lblDate.Text = "Date"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAmt
        '
        Me.lblAmt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmt.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblAmt.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAmt.Location = New System.Drawing.Point(64, 80)
        Me.lblAmt.Name = "lblAmt"
        Me.lblAmt.Size = New System.Drawing.Size(64, 16)
        Me.lblAmt.TabIndex = 19
        Me.lblAmt.Text = "Amount"
        Me.lblAmt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDescription
        '
        Me.lblDescription.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblDescription.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDescription.Location = New System.Drawing.Point(360, 80)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(64, 16)
        Me.lblDescription.TabIndex = 17
        Me.lblDescription.Text = "Description"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPayTo
        '
        Me.lblPayTo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayTo.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblPayTo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPayTo.Location = New System.Drawing.Point(360, 40)
        Me.lblPayTo.Name = "lblPayTo"
        Me.lblPayTo.Size = New System.Drawing.Size(64, 16)
        Me.lblPayTo.TabIndex = 15
        Me.lblPayTo.Text = "Pay To"
        Me.lblPayTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgrPayOut
        '
        Me.dgrPayOut.AllowDrop = True
        Me.dgrPayOut.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.dgrPayOut.BackColor = System.Drawing.Color.Gainsboro
        Me.dgrPayOut.BackgroundColor = System.Drawing.Color.DarkGray
        Me.dgrPayOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgrPayOut.CaptionBackColor = System.Drawing.Color.Olive
        Me.dgrPayOut.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrPayOut.CaptionForeColor = System.Drawing.SystemColors.Window
        Me.dgrPayOut.CaptionText = "Pay Out List"
        Me.dgrPayOut.DataMember = ""
        Me.dgrPayOut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrPayOut.ForeColor = System.Drawing.Color.Black
        Me.dgrPayOut.GridLineColor = System.Drawing.Color.Silver
        Me.dgrPayOut.HeaderBackColor = System.Drawing.Color.Black
        Me.dgrPayOut.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrPayOut.HeaderForeColor = System.Drawing.Color.White
        Me.dgrPayOut.LinkColor = System.Drawing.Color.DarkSlateBlue
        Me.dgrPayOut.Location = New System.Drawing.Point(16, 184)
        Me.dgrPayOut.Name = "dgrPayOut"
        Me.dgrPayOut.ParentRowsBackColor = System.Drawing.Color.LightGray
        Me.dgrPayOut.ParentRowsForeColor = System.Drawing.Color.Black
        Me.dgrPayOut.ReadOnly = True
        Me.dgrPayOut.SelectionBackColor = System.Drawing.Color.Firebrick
        Me.dgrPayOut.SelectionForeColor = System.Drawing.Color.White
        Me.dgrPayOut.Size = New System.Drawing.Size(696, 360)
        Me.dgrPayOut.TabIndex = 25
        '
        'PPayOut
        '
        Me.PPayOut.Controls.Add(Me.lblTitle)
        Me.PPayOut.Controls.Add(Me.btnDelete)
        Me.PPayOut.Controls.Add(Me.btnSave)
        Me.PPayOut.Controls.Add(Me.btnExit)
        Me.PPayOut.Controls.Add(Me.dgrPayOut)
        Me.PPayOut.Controls.Add(Me.GroupBox2)
        Me.PPayOut.Location = New System.Drawing.Point(16, 16)
        Me.PPayOut.Name = "PPayOut"
        Me.PPayOut.Size = New System.Drawing.Size(728, 592)
        Me.PPayOut.TabIndex = 26
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTitle.Location = New System.Drawing.Point(296, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(144, 24)
        Me.lblTitle.TabIndex = 72
        Me.lblTitle.Text = "Modify Pay Out"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(376, 552)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(64, 24)
        Me.btnDelete.TabIndex = 34
        Me.btnDelete.Text = "Delete"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(304, 552)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 24)
        Me.btnSave.TabIndex = 32
        Me.btnSave.Text = "Save"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(448, 552)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(64, 24)
        Me.btnExit.TabIndex = 33
        Me.btnExit.Text = "Exit"
        '
        'frmModifyPayOut
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(760, 622)
        Me.Controls.Add(Me.PPayOut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmModifyPayOut"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgrPayOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PPayOut.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
