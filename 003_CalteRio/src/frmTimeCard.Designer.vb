Partial Class frmTimeCard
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

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtWorkDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dgrTimeCard As System.Windows.Forms.DataGrid
    Friend WithEvents btnInAPM As System.Windows.Forms.Button
    Friend WithEvents txtINMM As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtINHH As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents PTimeCard As System.Windows.Forms.Panel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents grpTime As System.Windows.Forms.GroupBox
    Friend WithEvents rdoClockIn As System.Windows.Forms.RadioButton
    Friend WithEvents rdoClockOut As System.Windows.Forms.RadioButton
    Friend WithEvents cboName As System.Windows.Forms.ComboBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblHH As System.Windows.Forms.Label
    Friend WithEvents lblMM As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnAddNew As System.Windows.Forms.Button
    Friend WithEvents txtInstruction As System.Windows.Forms.RichTextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTimeCard))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.cboName = New System.Windows.Forms.ComboBox
        Me.rdoClockOut = New System.Windows.Forms.RadioButton
        Me.rdoClockIn = New System.Windows.Forms.RadioButton
        Me.grpTime = New System.Windows.Forms.GroupBox
        Me.btnInAPM = New System.Windows.Forms.Button
        Me.lblMM = New System.Windows.Forms.Label
        Me.txtINMM = New System.Windows.Forms.NumericUpDown
        Me.lblHH = New System.Windows.Forms.Label
        Me.txtINHH = New System.Windows.Forms.NumericUpDown
        Me.lblName = New System.Windows.Forms.Label
        Me.txtWorkDate = New System.Windows.Forms.DateTimePicker
        Me.lblDate = New System.Windows.Forms.Label
        Me.dgrTimeCard = New System.Windows.Forms.DataGrid
        Me.PTimeCard = New System.Windows.Forms.Panel
        Me.txtInstruction = New System.Windows.Forms.RichTextBox
        Me.btnAddNew = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.grpTime.SuspendLayout()
        CType(Me.txtINMM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtINHH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrTimeCard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PTimeCard.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.btnSearch)
        Me.GroupBox2.Controls.Add(Me.cboName)
        Me.GroupBox2.Controls.Add(Me.rdoClockOut)
        Me.GroupBox2.Controls.Add(Me.rdoClockIn)
        Me.GroupBox2.Controls.Add(Me.grpTime)
        Me.GroupBox2.Controls.Add(Me.lblName)
        Me.GroupBox2.Controls.Add(Me.txtWorkDate)
        Me.GroupBox2.Controls.Add(Me.lblDate)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(808, 120)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        '
        'btnSearch
        '
        Me.btnSearch.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnSearch.Location = New System.Drawing.Point(625, 19)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(63, 23)
        Me.btnSearch.TabIndex = 30
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboName
        '
        Me.cboName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboName.Location = New System.Drawing.Point(136, 22)
        Me.cboName.Name = "cboName"
        Me.cboName.Size = New System.Drawing.Size(168, 21)
        Me.cboName.TabIndex = 0
        '
        'rdoClockOut
        '
        Me.rdoClockOut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoClockOut.ForeColor = System.Drawing.SystemColors.Desktop
        Me.rdoClockOut.Location = New System.Drawing.Point(240, 78)
        Me.rdoClockOut.Name = "rdoClockOut"
        Me.rdoClockOut.Size = New System.Drawing.Size(72, 16)
        Me.rdoClockOut.TabIndex = 29
        Me.rdoClockOut.Text = "Clock Out"
        '
        'rdoClockIn
        '
        Me.rdoClockIn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoClockIn.ForeColor = System.Drawing.SystemColors.Desktop
        Me.rdoClockIn.Location = New System.Drawing.Point(136, 78)
        Me.rdoClockIn.Name = "rdoClockIn"
        Me.rdoClockIn.Size = New System.Drawing.Size(64, 16)
        Me.rdoClockIn.TabIndex = 28
        Me.rdoClockIn.Text = "Clock In"
        '
        'grpTime
        '
        Me.grpTime.Controls.Add(Me.btnInAPM)
        Me.grpTime.Controls.Add(Me.lblMM)
        Me.grpTime.Controls.Add(Me.txtINMM)
        Me.grpTime.Controls.Add(Me.lblHH)
        Me.grpTime.Controls.Add(Me.txtINHH)
        Me.grpTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTime.ForeColor = System.Drawing.SystemColors.Desktop
        Me.grpTime.Location = New System.Drawing.Point(376, 54)
        Me.grpTime.Name = "grpTime"
        Me.grpTime.Size = New System.Drawing.Size(232, 48)
        Me.grpTime.TabIndex = 24
        Me.grpTime.TabStop = False
        Me.grpTime.Text = "Time"
        '
        'btnInAPM
        '
        Me.btnInAPM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnInAPM.Location = New System.Drawing.Point(178, 16)
        Me.btnInAPM.Name = "btnInAPM"
        Me.btnInAPM.Size = New System.Drawing.Size(48, 20)
        Me.btnInAPM.TabIndex = 3
        Me.btnInAPM.Text = "AM"
        '
        'lblMM
        '
        Me.lblMM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMM.Location = New System.Drawing.Point(88, 16)
        Me.lblMM.Name = "lblMM"
        Me.lblMM.Size = New System.Drawing.Size(32, 16)
        Me.lblMM.TabIndex = 26
        Me.lblMM.Text = "MM:"
        Me.lblMM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtINMM
        '
        Me.txtINMM.Location = New System.Drawing.Point(128, 16)
        Me.txtINMM.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.txtINMM.Name = "txtINMM"
        Me.txtINMM.ReadOnly = True
        Me.txtINMM.Size = New System.Drawing.Size(40, 20)
        Me.txtINMM.TabIndex = 2
        '
        'lblHH
        '
        Me.lblHH.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHH.Location = New System.Drawing.Point(8, 16)
        Me.lblHH.Name = "lblHH"
        Me.lblHH.Size = New System.Drawing.Size(24, 16)
        Me.lblHH.TabIndex = 24
        Me.lblHH.Text = "HH:"
        Me.lblHH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtINHH
        '
        Me.txtINHH.Location = New System.Drawing.Point(40, 16)
        Me.txtINHH.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtINHH.Name = "txtINHH"
        Me.txtINHH.ReadOnly = True
        Me.txtINHH.Size = New System.Drawing.Size(40, 20)
        Me.txtINHH.TabIndex = 1
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblName.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblName.Location = New System.Drawing.Point(64, 22)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(64, 16)
        Me.lblName.TabIndex = 15
        Me.lblName.Text = "Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWorkDate
        '
        Me.txtWorkDate.CustomFormat = "MM/dd/yyyy"
        Me.txtWorkDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorkDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtWorkDate.Location = New System.Drawing.Point(424, 22)
        Me.txtWorkDate.Name = "txtWorkDate"
        Me.txtWorkDate.Size = New System.Drawing.Size(184, 20)
        Me.txtWorkDate.TabIndex = 5
        Me.txtWorkDate.Value = New Date(2006, 3, 22, 0, 0, 0, 0)
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblDate.Location = New System.Drawing.Point(368, 22)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(40, 16)
        Me.lblDate.TabIndex = 4
        Me.lblDate.Text = "Date"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgrTimeCard
        '
        Me.dgrTimeCard.AllowDrop = True
        Me.dgrTimeCard.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.dgrTimeCard.BackColor = System.Drawing.Color.Gainsboro
        Me.dgrTimeCard.BackgroundColor = System.Drawing.Color.DarkGray
        Me.dgrTimeCard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgrTimeCard.CaptionBackColor = System.Drawing.Color.Olive
        Me.dgrTimeCard.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrTimeCard.CaptionForeColor = System.Drawing.SystemColors.Window
        Me.dgrTimeCard.CaptionText = "Time Card List"
        Me.dgrTimeCard.DataMember = ""
        Me.dgrTimeCard.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrTimeCard.ForeColor = System.Drawing.Color.Black
        Me.dgrTimeCard.GridLineColor = System.Drawing.Color.Silver
        Me.dgrTimeCard.HeaderBackColor = System.Drawing.Color.Black
        Me.dgrTimeCard.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.dgrTimeCard.HeaderForeColor = System.Drawing.Color.White
        Me.dgrTimeCard.LinkColor = System.Drawing.Color.DarkSlateBlue
        Me.dgrTimeCard.Location = New System.Drawing.Point(16, 168)
        Me.dgrTimeCard.Name = "dgrTimeCard"
        Me.dgrTimeCard.ParentRowsBackColor = System.Drawing.Color.LightGray
        Me.dgrTimeCard.ParentRowsForeColor = System.Drawing.Color.Black
        Me.dgrTimeCard.ReadOnly = True
        Me.dgrTimeCard.SelectionBackColor = System.Drawing.Color.Firebrick
        Me.dgrTimeCard.SelectionForeColor = System.Drawing.Color.White
        Me.dgrTimeCard.Size = New System.Drawing.Size(808, 344)
        Me.dgrTimeCard.TabIndex = 25
        '
        'PTimeCard
        '
        Me.PTimeCard.Controls.Add(Me.txtInstruction)
        Me.PTimeCard.Controls.Add(Me.btnAddNew)
        Me.PTimeCard.Controls.Add(Me.lblTitle)
        Me.PTimeCard.Controls.Add(Me.btnDelete)
        Me.PTimeCard.Controls.Add(Me.btnSave)
        Me.PTimeCard.Controls.Add(Me.btnExit)
        Me.PTimeCard.Controls.Add(Me.dgrTimeCard)
        Me.PTimeCard.Controls.Add(Me.GroupBox2)
        Me.PTimeCard.Location = New System.Drawing.Point(16, 12)
        Me.PTimeCard.Name = "PTimeCard"
        Me.PTimeCard.Size = New System.Drawing.Size(840, 670)
        Me.PTimeCard.TabIndex = 26
        '
        'txtInstruction
        '
        Me.txtInstruction.BackColor = System.Drawing.SystemColors.Window
        Me.txtInstruction.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtInstruction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInstruction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtInstruction.Location = New System.Drawing.Point(83, 559)
        Me.txtInstruction.Name = "txtInstruction"
        Me.txtInstruction.Size = New System.Drawing.Size(676, 98)
        Me.txtInstruction.TabIndex = 75
        Me.txtInstruction.Text = ""
        '
        'btnAddNew
        '
        Me.btnAddNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAddNew.Location = New System.Drawing.Point(270, 518)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(64, 24)
        Me.btnAddNew.TabIndex = 74
        Me.btnAddNew.Text = "Add"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTitle.Location = New System.Drawing.Point(334, 13)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(144, 24)
        Me.lblTitle.TabIndex = 73
        Me.lblTitle.Text = "Time Card Management"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(343, 518)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(64, 24)
        Me.btnDelete.TabIndex = 34
        Me.btnDelete.Text = "Delete"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(413, 518)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 24)
        Me.btnSave.TabIndex = 32
        Me.btnSave.Text = "Save"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(483, 518)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(64, 24)
        Me.btnExit.TabIndex = 33
        Me.btnExit.Text = "Exit"
        '
        'frmTimeCard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(868, 694)
        Me.Controls.Add(Me.PTimeCard)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTimeCard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox2.ResumeLayout(False)
        Me.grpTime.ResumeLayout(False)
        CType(Me.txtINMM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtINHH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrTimeCard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PTimeCard.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
