<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRptSetting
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

    Friend WithEvents PPrinter As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents grpTable As System.Windows.Forms.GroupBox
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnSelectPicture As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnBold As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboFooterFont As System.Windows.Forms.ComboBox
    Friend WithEvents cboFooterSize As System.Windows.Forms.ComboBox
    Friend WithEvents cboHeaderFont As System.Windows.Forms.ComboBox
    Friend WithEvents cboHeaderSize As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRptSetting))
        Me.grpTable = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboHeaderSize = New System.Windows.Forms.ComboBox()
        Me.cboHeaderFont = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnSelectPicture = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.PPrinter = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnBold = New System.Windows.Forms.Button()
        Me.cboFooterSize = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboFooterFont = New System.Windows.Forms.ComboBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.grpTable.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PPrinter.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpTable
        '
        Me.grpTable.Controls.Add(Me.Label4)
        Me.grpTable.Controls.Add(Me.cboHeaderSize)
        Me.grpTable.Controls.Add(Me.cboHeaderFont)
        Me.grpTable.Controls.Add(Me.Label3)
        Me.grpTable.Controls.Add(Me.btnSelectPicture)
        Me.grpTable.Controls.Add(Me.Panel1)
        Me.grpTable.Controls.Add(Me.btnRemove)
        Me.grpTable.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTable.ForeColor = System.Drawing.SystemColors.Desktop
        Me.grpTable.Location = New System.Drawing.Point(160, 440)
        Me.grpTable.Name = "grpTable"
        Me.grpTable.Size = New System.Drawing.Size(32, 32)
        Me.grpTable.TabIndex = 14
        Me.grpTable.TabStop = False
        Me.grpTable.Text = "Header"
        Me.grpTable.Visible = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(136, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 24)
        Me.Label4.TabIndex = 84
        Me.Label4.Text = "Font Size"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboHeaderSize
        '
        Me.cboHeaderSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHeaderSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12"})
        Me.cboHeaderSize.Location = New System.Drawing.Point(208, 112)
        Me.cboHeaderSize.Name = "cboHeaderSize"
        Me.cboHeaderSize.Size = New System.Drawing.Size(72, 22)
        Me.cboHeaderSize.TabIndex = 83
        '
        'cboHeaderFont
        '
        Me.cboHeaderFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHeaderFont.Items.AddRange(New Object() {"Arial", "Courier", "Times New Roman"})
        Me.cboHeaderFont.Location = New System.Drawing.Point(344, 112)
        Me.cboHeaderFont.Name = "cboHeaderFont"
        Me.cboHeaderFont.Size = New System.Drawing.Size(144, 22)
        Me.cboHeaderFont.TabIndex = 82
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(296, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 24)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "Font"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSelectPicture
        '
        Me.btnSelectPicture.BackColor = System.Drawing.SystemColors.Control
        Me.btnSelectPicture.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectPicture.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnSelectPicture.Location = New System.Drawing.Point(608, 112)
        Me.btnSelectPicture.Name = "btnSelectPicture"
        Me.btnSelectPicture.Size = New System.Drawing.Size(104, 24)
        Me.btnSelectPicture.TabIndex = 7
        Me.btnSelectPicture.Text = "Load Logo"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(16, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(696, 72)
        Me.Panel1.TabIndex = 12
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(680, 56)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnRemove.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnRemove.Location = New System.Drawing.Point(496, 112)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(104, 24)
        Me.btnRemove.TabIndex = 8
        Me.btnRemove.Text = "Delete Logo"
        '
        'PPrinter
        '
        Me.PPrinter.Controls.Add(Me.GroupBox1)
        Me.PPrinter.Controls.Add(Me.lblTitle)
        Me.PPrinter.Controls.Add(Me.grpTable)
        Me.PPrinter.Controls.Add(Me.btnExit)
        Me.PPrinter.Location = New System.Drawing.Point(16, 16)
        Me.PPrinter.Name = "PPrinter"
        Me.PPrinter.Size = New System.Drawing.Size(504, 360)
        Me.PPrinter.TabIndex = 23
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RichTextBox1)
        Me.GroupBox1.Controls.Add(Me.btnBold)
        Me.GroupBox1.Controls.Add(Me.cboFooterSize)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cboFooterFont)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.GroupBox1.Location = New System.Drawing.Point(24, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 160)
        Me.GroupBox1.TabIndex = 81
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Footer"
        '
        'btnBold
        '
        Me.btnBold.BackColor = System.Drawing.SystemColors.Control
        Me.btnBold.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBold.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnBold.Location = New System.Drawing.Point(424, 160)
        Me.btnBold.Name = "btnBold"
        Me.btnBold.Size = New System.Drawing.Size(96, 24)
        Me.btnBold.TabIndex = 76
        Me.btnBold.Text = "Bold"
        Me.btnBold.Visible = False
        '
        'cboFooterSize
        '
        Me.cboFooterSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFooterSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12"})
        Me.cboFooterSize.Location = New System.Drawing.Point(112, 160)
        Me.cboFooterSize.Name = "cboFooterSize"
        Me.cboFooterSize.Size = New System.Drawing.Size(72, 21)
        Me.cboFooterSize.TabIndex = 77
        Me.cboFooterSize.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(40, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 24)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "Font Size"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(216, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 24)
        Me.Label2.TabIndex = 79
        Me.Label2.Text = "Font"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'cboFooterFont
        '
        Me.cboFooterFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFooterFont.Items.AddRange(New Object() {"Arial", "Courier", "Times New Roman"})
        Me.cboFooterFont.Location = New System.Drawing.Point(264, 160)
        Me.cboFooterFont.Name = "cboFooterFont"
        Me.cboFooterFont.Size = New System.Drawing.Size(144, 21)
        Me.cboFooterFont.TabIndex = 80
        Me.cboFooterFont.Visible = False
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTitle.Location = New System.Drawing.Point(168, 32)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(144, 24)
        Me.lblTitle.TabIndex = 72
        Me.lblTitle.Text = "Receipt Format Setup"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(208, 280)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(72, 24)
        Me.btnExit.TabIndex = 74
        Me.btnExit.Text = "Exit"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(32, 32)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(392, 96)
        Me.RichTextBox1.TabIndex = 81
        Me.RichTextBox1.Text = ""
        '
        'frmRptSetting
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(538, 391)
        Me.Controls.Add(Me.PPrinter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRptSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grpTable.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PPrinter.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
