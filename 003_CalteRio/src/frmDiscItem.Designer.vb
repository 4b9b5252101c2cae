<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiscItem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDiscItem))
        Me.btnDisc3 = New System.Windows.Forms.Button()
        Me.btnDisc2 = New System.Windows.Forms.Button()
        Me.btnDisc1 = New System.Windows.Forms.Button()
        Me.btnDisc4 = New System.Windows.Forms.Button()
        Me.btnDisc19 = New System.Windows.Forms.Button()
        Me.btnDisc18 = New System.Windows.Forms.Button()
        Me.btnDisc17 = New System.Windows.Forms.Button()
        Me.btnDisc20 = New System.Windows.Forms.Button()
        Me.btnDisc15 = New System.Windows.Forms.Button()
        Me.btnDisc14 = New System.Windows.Forms.Button()
        Me.btnDisc13 = New System.Windows.Forms.Button()
        Me.btnDisc16 = New System.Windows.Forms.Button()
        Me.btnDisc11 = New System.Windows.Forms.Button()
        Me.btnDisc10 = New System.Windows.Forms.Button()
        Me.btnDisc9 = New System.Windows.Forms.Button()
        Me.btnDisc12 = New System.Windows.Forms.Button()
        Me.btnDisc7 = New System.Windows.Forms.Button()
        Me.btnDisc6 = New System.Windows.Forms.Button()
        Me.btnDisc5 = New System.Windows.Forms.Button()
        Me.btnDisc8 = New System.Windows.Forms.Button()
        Me.btnDisc23 = New System.Windows.Forms.Button()
        Me.btnDisc22 = New System.Windows.Forms.Button()
        Me.btnDisc21 = New System.Windows.Forms.Button()
        Me.btnDisc24 = New System.Windows.Forms.Button()
        Me.grpDiscount = New System.Windows.Forms.GroupBox()
        Me.btnDiscNext = New VistaButtonTest.VistaButton()
        Me.btnDiscPreview = New VistaButtonTest.VistaButton()
        Me.btnExit = New VistaButtonTest.VistaButton()
        Me.grpDiscount.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnDisc3
        '
        Me.btnDisc3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc3.ForeColor = System.Drawing.Color.Black
        Me.btnDisc3.Location = New System.Drawing.Point(256, 24)
        Me.btnDisc3.Name = "btnDisc3"
        Me.btnDisc3.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc3.TabIndex = 100
        Me.btnDisc3.UseVisualStyleBackColor = True
        '
        'btnDisc2
        '
        Me.btnDisc2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc2.ForeColor = System.Drawing.Color.Black
        Me.btnDisc2.Location = New System.Drawing.Point(136, 24)
        Me.btnDisc2.Name = "btnDisc2"
        Me.btnDisc2.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc2.TabIndex = 99
        Me.btnDisc2.UseVisualStyleBackColor = True
        '
        'btnDisc1
        '
        Me.btnDisc1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc1.ForeColor = System.Drawing.Color.Black
        Me.btnDisc1.Location = New System.Drawing.Point(16, 24)
        Me.btnDisc1.Name = "btnDisc1"
        Me.btnDisc1.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc1.TabIndex = 98
        Me.btnDisc1.UseVisualStyleBackColor = True
        '
        'btnDisc4
        '
        Me.btnDisc4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc4.ForeColor = System.Drawing.Color.Black
        Me.btnDisc4.Location = New System.Drawing.Point(376, 24)
        Me.btnDisc4.Name = "btnDisc4"
        Me.btnDisc4.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc4.TabIndex = 97
        Me.btnDisc4.UseVisualStyleBackColor = True
        '
        'btnDisc19
        '
        Me.btnDisc19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc19.ForeColor = System.Drawing.Color.Black
        Me.btnDisc19.Location = New System.Drawing.Point(256, 440)
        Me.btnDisc19.Name = "btnDisc19"
        Me.btnDisc19.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc19.TabIndex = 96
        Me.btnDisc19.UseVisualStyleBackColor = True
        '
        'btnDisc18
        '
        Me.btnDisc18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc18.ForeColor = System.Drawing.Color.Black
        Me.btnDisc18.Location = New System.Drawing.Point(136, 440)
        Me.btnDisc18.Name = "btnDisc18"
        Me.btnDisc18.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc18.TabIndex = 95
        Me.btnDisc18.UseVisualStyleBackColor = True
        '
        'btnDisc17
        '
        Me.btnDisc17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc17.ForeColor = System.Drawing.Color.Black
        Me.btnDisc17.Location = New System.Drawing.Point(16, 440)
        Me.btnDisc17.Name = "btnDisc17"
        Me.btnDisc17.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc17.TabIndex = 94
        Me.btnDisc17.UseVisualStyleBackColor = True
        '
        'btnDisc20
        '
        Me.btnDisc20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc20.ForeColor = System.Drawing.Color.Black
        Me.btnDisc20.Location = New System.Drawing.Point(376, 440)
        Me.btnDisc20.Name = "btnDisc20"
        Me.btnDisc20.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc20.TabIndex = 93
        Me.btnDisc20.UseVisualStyleBackColor = True
        '
        'btnDisc15
        '
        Me.btnDisc15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc15.ForeColor = System.Drawing.Color.Black
        Me.btnDisc15.Location = New System.Drawing.Point(256, 336)
        Me.btnDisc15.Name = "btnDisc15"
        Me.btnDisc15.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc15.TabIndex = 92
        Me.btnDisc15.UseVisualStyleBackColor = True
        '
        'btnDisc14
        '
        Me.btnDisc14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc14.ForeColor = System.Drawing.Color.Black
        Me.btnDisc14.Location = New System.Drawing.Point(136, 336)
        Me.btnDisc14.Name = "btnDisc14"
        Me.btnDisc14.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc14.TabIndex = 91
        Me.btnDisc14.UseVisualStyleBackColor = True
        '
        'btnDisc13
        '
        Me.btnDisc13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc13.ForeColor = System.Drawing.Color.Black
        Me.btnDisc13.Location = New System.Drawing.Point(16, 336)
        Me.btnDisc13.Name = "btnDisc13"
        Me.btnDisc13.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc13.TabIndex = 90
        Me.btnDisc13.UseVisualStyleBackColor = True
        '
        'btnDisc16
        '
        Me.btnDisc16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc16.ForeColor = System.Drawing.Color.Black
        Me.btnDisc16.Location = New System.Drawing.Point(376, 336)
        Me.btnDisc16.Name = "btnDisc16"
        Me.btnDisc16.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc16.TabIndex = 89
        Me.btnDisc16.UseVisualStyleBackColor = True
        '
        'btnDisc11
        '
        Me.btnDisc11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc11.ForeColor = System.Drawing.Color.Black
        Me.btnDisc11.Location = New System.Drawing.Point(256, 232)
        Me.btnDisc11.Name = "btnDisc11"
        Me.btnDisc11.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc11.TabIndex = 88
        Me.btnDisc11.UseVisualStyleBackColor = True
        '
        'btnDisc10
        '
        Me.btnDisc10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc10.ForeColor = System.Drawing.Color.Black
        Me.btnDisc10.Location = New System.Drawing.Point(136, 232)
        Me.btnDisc10.Name = "btnDisc10"
        Me.btnDisc10.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc10.TabIndex = 87
        Me.btnDisc10.UseVisualStyleBackColor = True
        '
        'btnDisc9
        '
        Me.btnDisc9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc9.ForeColor = System.Drawing.Color.Black
        Me.btnDisc9.Location = New System.Drawing.Point(16, 232)
        Me.btnDisc9.Name = "btnDisc9"
        Me.btnDisc9.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc9.TabIndex = 86
        Me.btnDisc9.UseVisualStyleBackColor = True
        '
        'btnDisc12
        '
        Me.btnDisc12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc12.ForeColor = System.Drawing.Color.Black
        Me.btnDisc12.Location = New System.Drawing.Point(376, 232)
        Me.btnDisc12.Name = "btnDisc12"
        Me.btnDisc12.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc12.TabIndex = 85
        Me.btnDisc12.UseVisualStyleBackColor = True
        '
        'btnDisc7
        '
        Me.btnDisc7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc7.ForeColor = System.Drawing.Color.Black
        Me.btnDisc7.Location = New System.Drawing.Point(256, 128)
        Me.btnDisc7.Name = "btnDisc7"
        Me.btnDisc7.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc7.TabIndex = 84
        Me.btnDisc7.UseVisualStyleBackColor = True
        '
        'btnDisc6
        '
        Me.btnDisc6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc6.ForeColor = System.Drawing.Color.Black
        Me.btnDisc6.Location = New System.Drawing.Point(136, 128)
        Me.btnDisc6.Name = "btnDisc6"
        Me.btnDisc6.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc6.TabIndex = 83
        Me.btnDisc6.UseVisualStyleBackColor = True
        '
        'btnDisc5
        '
        Me.btnDisc5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc5.ForeColor = System.Drawing.Color.Black
        Me.btnDisc5.Location = New System.Drawing.Point(16, 128)
        Me.btnDisc5.Name = "btnDisc5"
        Me.btnDisc5.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc5.TabIndex = 82
        Me.btnDisc5.UseVisualStyleBackColor = True
        '
        'btnDisc8
        '
        Me.btnDisc8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc8.ForeColor = System.Drawing.Color.Black
        Me.btnDisc8.Location = New System.Drawing.Point(376, 128)
        Me.btnDisc8.Name = "btnDisc8"
        Me.btnDisc8.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc8.TabIndex = 81
        Me.btnDisc8.UseVisualStyleBackColor = True
        '
        'btnDisc23
        '
        Me.btnDisc23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc23.ForeColor = System.Drawing.Color.Black
        Me.btnDisc23.Location = New System.Drawing.Point(256, 544)
        Me.btnDisc23.Name = "btnDisc23"
        Me.btnDisc23.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc23.TabIndex = 68
        Me.btnDisc23.UseVisualStyleBackColor = True
        '
        'btnDisc22
        '
        Me.btnDisc22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc22.ForeColor = System.Drawing.Color.Black
        Me.btnDisc22.Location = New System.Drawing.Point(136, 544)
        Me.btnDisc22.Name = "btnDisc22"
        Me.btnDisc22.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc22.TabIndex = 67
        Me.btnDisc22.UseVisualStyleBackColor = True
        '
        'btnDisc21
        '
        Me.btnDisc21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc21.ForeColor = System.Drawing.Color.Black
        Me.btnDisc21.Location = New System.Drawing.Point(16, 544)
        Me.btnDisc21.Name = "btnDisc21"
        Me.btnDisc21.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc21.TabIndex = 66
        Me.btnDisc21.UseVisualStyleBackColor = True
        '
        'btnDisc24
        '
        Me.btnDisc24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDisc24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisc24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisc24.ForeColor = System.Drawing.Color.Black
        Me.btnDisc24.Location = New System.Drawing.Point(376, 544)
        Me.btnDisc24.Name = "btnDisc24"
        Me.btnDisc24.Size = New System.Drawing.Size(110, 90)
        Me.btnDisc24.TabIndex = 65
        Me.btnDisc24.UseVisualStyleBackColor = True
        '
        'grpDiscount
        '
        Me.grpDiscount.Controls.Add(Me.btnDisc3)
        Me.grpDiscount.Controls.Add(Me.btnDisc2)
        Me.grpDiscount.Controls.Add(Me.btnDisc1)
        Me.grpDiscount.Controls.Add(Me.btnDisc4)
        Me.grpDiscount.Controls.Add(Me.btnDisc19)
        Me.grpDiscount.Controls.Add(Me.btnDisc18)
        Me.grpDiscount.Controls.Add(Me.btnDisc17)
        Me.grpDiscount.Controls.Add(Me.btnDisc20)
        Me.grpDiscount.Controls.Add(Me.btnDisc15)
        Me.grpDiscount.Controls.Add(Me.btnDisc14)
        Me.grpDiscount.Controls.Add(Me.btnDisc13)
        Me.grpDiscount.Controls.Add(Me.btnDisc16)
        Me.grpDiscount.Controls.Add(Me.btnDisc11)
        Me.grpDiscount.Controls.Add(Me.btnDisc10)
        Me.grpDiscount.Controls.Add(Me.btnDisc9)
        Me.grpDiscount.Controls.Add(Me.btnDisc12)
        Me.grpDiscount.Controls.Add(Me.btnDisc7)
        Me.grpDiscount.Controls.Add(Me.btnDisc6)
        Me.grpDiscount.Controls.Add(Me.btnDisc5)
        Me.grpDiscount.Controls.Add(Me.btnDisc8)
        Me.grpDiscount.Controls.Add(Me.btnDisc23)
        Me.grpDiscount.Controls.Add(Me.btnDisc22)
        Me.grpDiscount.Controls.Add(Me.btnDisc21)
        Me.grpDiscount.Controls.Add(Me.btnDisc24)
        Me.grpDiscount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.grpDiscount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDiscount.ForeColor = System.Drawing.Color.Black
        Me.grpDiscount.Location = New System.Drawing.Point(24, 32)
        Me.grpDiscount.Name = "grpDiscount"
        Me.grpDiscount.Size = New System.Drawing.Size(504, 651)
        Me.grpDiscount.TabIndex = 7
        Me.grpDiscount.TabStop = False
        '
        'btnDiscNext
        '
        Me.btnDiscNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnDiscNext.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnDiscNext.ButtonColor = System.Drawing.Color.White
        Me.btnDiscNext.ButtonText = ""
        Me.btnDiscNext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiscNext.ForeColor = System.Drawing.Color.Black
        Me.btnDiscNext.Image = CType(resources.GetObject("btnDiscNext.Image"), System.Drawing.Image)
        Me.btnDiscNext.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDiscNext.ImageSize = New System.Drawing.Size(50, 50)
        Me.btnDiscNext.Location = New System.Drawing.Point(540, 586)
        Me.btnDiscNext.Name = "btnDiscNext"
        Me.btnDiscNext.Size = New System.Drawing.Size(80, 80)
        Me.btnDiscNext.TabIndex = 218
        Me.btnDiscNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnDiscPreview
        '
        Me.btnDiscPreview.BackColor = System.Drawing.Color.Transparent
        Me.btnDiscPreview.BaseColor = System.Drawing.Color.Transparent
        Me.btnDiscPreview.ButtonColor = System.Drawing.Color.Transparent
        Me.btnDiscPreview.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
        Me.btnDiscPreview.ButtonText = ""
        Me.btnDiscPreview.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiscPreview.ForeColor = System.Drawing.Color.Black
        Me.btnDiscPreview.Image = CType(resources.GetObject("btnDiscPreview.Image"), System.Drawing.Image)
        Me.btnDiscPreview.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDiscPreview.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnDiscPreview.Location = New System.Drawing.Point(540, 586)
        Me.btnDiscPreview.Name = "btnDiscPreview"
        Me.btnDiscPreview.Size = New System.Drawing.Size(96, 80)
        Me.btnDiscPreview.TabIndex = 217
        Me.btnDiscPreview.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.Control
        Me.btnExit.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnExit.ButtonColor = System.Drawing.Color.Transparent
        Me.btnExit.ButtonText = "Exit"
        Me.btnExit.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExit.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnExit.Location = New System.Drawing.Point(540, 56)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 80)
        Me.btnExit.TabIndex = 216
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'frmDiscItem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(648, 712)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnDiscNext)
        Me.Controls.Add(Me.btnDiscPreview)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grpDiscount)
        Me.Location = New System.Drawing.Point(352, 20)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(664, 728)
        Me.MinimizeBox = False
        Me.Name = "frmDiscItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.grpDiscount.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnDisc3 As System.Windows.Forms.Button
    Friend WithEvents btnDisc2 As System.Windows.Forms.Button
    Friend WithEvents btnDisc1 As System.Windows.Forms.Button
    Friend WithEvents btnDisc4 As System.Windows.Forms.Button
    Friend WithEvents btnDisc19 As System.Windows.Forms.Button
    Friend WithEvents btnDisc18 As System.Windows.Forms.Button
    Friend WithEvents btnDisc17 As System.Windows.Forms.Button
    Friend WithEvents btnDisc20 As System.Windows.Forms.Button
    Friend WithEvents btnDisc15 As System.Windows.Forms.Button
    Friend WithEvents btnDisc14 As System.Windows.Forms.Button
    Friend WithEvents btnDisc13 As System.Windows.Forms.Button
    Friend WithEvents btnDisc16 As System.Windows.Forms.Button
    Friend WithEvents btnDisc11 As System.Windows.Forms.Button
    Friend WithEvents btnDisc10 As System.Windows.Forms.Button
    Friend WithEvents btnDisc9 As System.Windows.Forms.Button
    Friend WithEvents btnDisc12 As System.Windows.Forms.Button
    Friend WithEvents btnDisc7 As System.Windows.Forms.Button
    Friend WithEvents btnDisc6 As System.Windows.Forms.Button
    Friend WithEvents btnDisc5 As System.Windows.Forms.Button
    Friend WithEvents btnDisc8 As System.Windows.Forms.Button
    Friend WithEvents btnDisc23 As System.Windows.Forms.Button
    Friend WithEvents btnDisc22 As System.Windows.Forms.Button
    Friend WithEvents btnDisc21 As System.Windows.Forms.Button
    Friend WithEvents btnDisc24 As System.Windows.Forms.Button
    Friend WithEvents grpDiscount As System.Windows.Forms.GroupBox
    Friend WithEvents btnDiscNext As VistaButtonTest.VistaButton
    Friend WithEvents btnDiscPreview As VistaButtonTest.VistaButton
    Friend WithEvents btnExit As VistaButtonTest.VistaButton
End Class
