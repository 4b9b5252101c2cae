Partial Class frmFindClient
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

    Friend WithEvents Keyboardcontrol1 As KeyboardClassLibrary.Keyboardcontrol
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnFind As VistaButtonTest.VistaButton
    Friend WithEvents btnExit As VistaButtonTest.VistaButton
    Friend WithEvents btnAdd As VistaButtonTest.VistaButton
    Friend WithEvents imgIcons As System.Windows.Forms.ImageList
    Friend WithEvents lstCustomer As gListviewControl.gListView
    Friend WithEvents gfristName As System.Windows.Forms.ColumnHeader
    Friend WithEvents glastName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnRemove As VistaButtonTest.VistaButton
    Friend WithEvents btnEdit As VistaButtonTest.VistaButton
    Friend WithEvents gId As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSales As VistaButtonTest.VistaButton
    Friend WithEvents gTel As System.Windows.Forms.ColumnHeader

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pMain As System.Windows.Forms.Panel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFindClient))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnSales = New VistaButtonTest.VistaButton
        Me.btnEdit = New VistaButtonTest.VistaButton
        Me.btnRemove = New VistaButtonTest.VistaButton
        Me.lstCustomer = New gListviewControl.gListView
        Me.gfristName = New System.Windows.Forms.ColumnHeader
        Me.glastName = New System.Windows.Forms.ColumnHeader
        Me.gTel = New System.Windows.Forms.ColumnHeader
        Me.gId = New System.Windows.Forms.ColumnHeader
        Me.btnAdd = New VistaButtonTest.VistaButton
        Me.btnFind = New VistaButtonTest.VistaButton
        Me.lblSearch = New System.Windows.Forms.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.btnExit = New VistaButtonTest.VistaButton
        Me.lblTitle = New System.Windows.Forms.Label
        Me.pMain = New System.Windows.Forms.Panel
        Me.Keyboardcontrol1 = New KeyboardClassLibrary.Keyboardcontrol
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.imgIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.pMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnSales)
        Me.GroupBox1.Controls.Add(Me.btnEdit)
        Me.GroupBox1.Controls.Add(Me.btnRemove)
        Me.GroupBox1.Controls.Add(Me.lstCustomer)
        Me.GroupBox1.Controls.Add(Me.btnAdd)
        Me.GroupBox1.Controls.Add(Me.btnFind)
        Me.GroupBox1.Controls.Add(Me.lblSearch)
        Me.GroupBox1.Controls.Add(Me.txtSearch)
        Me.GroupBox1.Controls.Add(Me.btnExit)
        Me.GroupBox1.Controls.Add(Me.lblTitle)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(15, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(991, 439)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnSales
        '
        Me.btnSales.BackColor = System.Drawing.SystemColors.Control
        Me.btnSales.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnSales.ButtonColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnSales.ButtonText = "Servers / Sales"
        Me.btnSales.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSales.ForeColor = System.Drawing.Color.Black
        Me.btnSales.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnSales.Location = New System.Drawing.Point(599, 30)
        Me.btnSales.Name = "btnSales"
        Me.btnSales.Size = New System.Drawing.Size(144, 70)
        Me.btnSales.TabIndex = 370
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnEdit.ButtonColor = System.Drawing.Color.White
        Me.btnEdit.ButtonText = "Edit Client"
        Me.btnEdit.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.ForeColor = System.Drawing.Color.Black
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnEdit.Location = New System.Drawing.Point(795, 268)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(144, 70)
        Me.btnEdit.TabIndex = 369
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnRemove.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnRemove.ButtonColor = System.Drawing.Color.White
        Me.btnRemove.ButtonText = "Del Client"
        Me.btnRemove.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.ForeColor = System.Drawing.Color.Black
        Me.btnRemove.Image = CType(resources.GetObject("btnRemove.Image"), System.Drawing.Image)
        Me.btnRemove.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnRemove.Location = New System.Drawing.Point(795, 192)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(144, 70)
        Me.btnRemove.TabIndex = 368
        Me.btnRemove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstCustomer
        '
        Me.lstCustomer.AutoScroll = gListviewControl.gListView.eAutoScroll.Vertical
        Me.lstCustomer.BackgroundImageTiled = True
        Me.lstCustomer.ColorRowA = System.Drawing.SystemColors.Info
        Me.lstCustomer.ColorRowB = System.Drawing.Color.Pink
        Me.lstCustomer.ColorRows = True
        Me.lstCustomer.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.gfristName, Me.glastName, Me.gTel, Me.gId})
        Me.lstCustomer.DropBarColor = System.Drawing.Color.Red
        Me.lstCustomer.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCustomer.FullRowSelect = True
        Me.lstCustomer.gCurrCursor = Nothing
        Me.lstCustomer.gCursorVisible = True
        Me.lstCustomer.Location = New System.Drawing.Point(23, 111)
        Me.lstCustomer.MatchFont = True
        Me.lstCustomer.Name = "lstCustomer"
        Me.lstCustomer.OwnerDraw = True
        Me.lstCustomer.Size = New System.Drawing.Size(740, 322)
        Me.lstCustomer.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstCustomer.TabIndex = 7
        Me.lstCustomer.UseCompatibleStateImageBehavior = False
        Me.lstCustomer.View = System.Windows.Forms.View.Details
        '
        'gfristName
        '
        Me.gfristName.Text = "First Name"
        Me.gfristName.Width = 260
        '
        'glastName
        '
        Me.glastName.Text = "Last Name"
        Me.glastName.Width = 260
        '
        'gTel
        '
        Me.gTel.Text = "Phone"
        Me.gTel.Width = 200
        '
        'gId
        '
        Me.gId.Width = 0
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnAdd.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnAdd.ButtonColor = System.Drawing.Color.White
        Me.btnAdd.ButtonText = "Add Client"
        Me.btnAdd.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Black
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnAdd.Location = New System.Drawing.Point(795, 116)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(144, 70)
        Me.btnAdd.TabIndex = 9
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnFind
        '
        Me.btnFind.BackColor = System.Drawing.SystemColors.Control
        Me.btnFind.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnFind.ButtonColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnFind.ButtonText = "Search"
        Me.btnFind.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFind.ForeColor = System.Drawing.Color.Black
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        Me.btnFind.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnFind.Location = New System.Drawing.Point(449, 30)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(144, 70)
        Me.btnFind.TabIndex = 8
        Me.btnFind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSearch
        '
        Me.lblSearch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch.ForeColor = System.Drawing.Color.Teal
        Me.lblSearch.Location = New System.Drawing.Point(20, 30)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(313, 23)
        Me.lblSearch.TabIndex = 3
        Me.lblSearch.Text = "Please enter last name or first name for search:"
        Me.lblSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSearch.Location = New System.Drawing.Point(23, 56)
        Me.txtSearch.MaxLength = 100
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(310, 22)
        Me.txtSearch.TabIndex = 1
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
        Me.btnExit.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnExit.Location = New System.Drawing.Point(795, 344)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(144, 70)
        Me.btnExit.TabIndex = 10
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Teal
        Me.lblTitle.Location = New System.Drawing.Point(20, 81)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(348, 23)
        Me.lblTitle.TabIndex = 367
        Me.lblTitle.Text = "Please click on the row to select a customer"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.SystemColors.Control
        Me.pMain.Controls.Add(Me.Keyboardcontrol1)
        Me.pMain.Controls.Add(Me.GroupBox1)
        Me.pMain.Location = New System.Drawing.Point(12, 12)
        Me.pMain.MaximumSize = New System.Drawing.Size(1024, 768)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(1024, 748)
        Me.pMain.TabIndex = 215
        '
        'Keyboardcontrol1
        '
        Me.Keyboardcontrol1.KeyboardType = KeyboardClassLibrary.BoW.Standard
        Me.Keyboardcontrol1.Location = New System.Drawing.Point(20, 461)
        Me.Keyboardcontrol1.Name = "Keyboardcontrol1"
        Me.Keyboardcontrol1.Size = New System.Drawing.Size(986, 270)
        Me.Keyboardcontrol1.TabIndex = 11
        '
        'imgIcons
        '
        Me.imgIcons.ImageStream = CType(resources.GetObject("imgIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcons.Images.SetKeyName(0, "")
        Me.imgIcons.Images.SetKeyName(1, "")
        Me.imgIcons.Images.SetKeyName(2, "")
        Me.imgIcons.Images.SetKeyName(3, "Shape1.jpg")
        '
        'frmFindClient
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(1047, 777)
        Me.ControlBox = False
        Me.Controls.Add(Me.pMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFindClient"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
