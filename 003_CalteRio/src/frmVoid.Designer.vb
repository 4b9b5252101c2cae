<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmVoid
#Region " Windows Form Designer generated code "
    Friend WithEvents btnBlvd As System.Windows.Forms.Button
    Friend WithEvents btnSt As System.Windows.Forms.Button
    Friend WithEvents btnAv As System.Windows.Forms.Button
    Friend WithEvents btnSL As System.Windows.Forms.Button
    Friend WithEvents btnPc As System.Windows.Forms.Button
    Friend WithEvents btnUpperCase As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnDall As System.Windows.Forms.Button
    Friend WithEvents btnCom As System.Windows.Forms.Button
    Friend WithEvents btnSpace As System.Windows.Forms.Button
    Friend WithEvents Btn75 As System.Windows.Forms.Button
    Friend WithEvents Btn74 As System.Windows.Forms.Button
    Friend WithEvents Btn80 As System.Windows.Forms.Button
    Friend WithEvents Btn79 As System.Windows.Forms.Button
    Friend WithEvents Btn73 As System.Windows.Forms.Button
    Friend WithEvents Btn85 As System.Windows.Forms.Button
    Friend WithEvents Btn78 As System.Windows.Forms.Button
    Friend WithEvents Btn72 As System.Windows.Forms.Button
    Friend WithEvents btn89 As System.Windows.Forms.Button
    Friend WithEvents Btn66 As System.Windows.Forms.Button
    Friend WithEvents Btn86 As System.Windows.Forms.Button
    Friend WithEvents Btn71 As System.Windows.Forms.Button
    Friend WithEvents Btn70 As System.Windows.Forms.Button
    Friend WithEvents Btn84 As System.Windows.Forms.Button
    Friend WithEvents Btn82 As System.Windows.Forms.Button
    Friend WithEvents Btn67 As System.Windows.Forms.Button
    Friend WithEvents Btn88 As System.Windows.Forms.Button
    Friend WithEvents Btn68 As System.Windows.Forms.Button
    Friend WithEvents Btn83 As System.Windows.Forms.Button
    Friend WithEvents Btn69 As System.Windows.Forms.Button
    Friend WithEvents Btn87 As System.Windows.Forms.Button
    Friend WithEvents Btn1 As System.Windows.Forms.Button
    Friend WithEvents Btn2 As System.Windows.Forms.Button
    Friend WithEvents Btn3 As System.Windows.Forms.Button
    Friend WithEvents Btn4 As System.Windows.Forms.Button
    Friend WithEvents Btn5 As System.Windows.Forms.Button
    Friend WithEvents Btn6 As System.Windows.Forms.Button
    Friend WithEvents Btn7 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents Btn0 As System.Windows.Forms.Button
    Friend WithEvents Btn76 As System.Windows.Forms.Button
    Friend WithEvents Btn77 As System.Windows.Forms.Button
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents txtVoidReason As System.Windows.Forms.TextBox
    Friend WithEvents btnLeft As System.Windows.Forms.Button
    Friend WithEvents btnRight As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnPound As System.Windows.Forms.Button
    Friend WithEvents Btn81 As System.Windows.Forms.Button
    Friend WithEvents Btn65 As System.Windows.Forms.Button
    Friend WithEvents Btn90 As System.Windows.Forms.Button
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents btnExit As VistaButtonTest.VistaButton
    Friend WithEvents btnVoidAll As VistaButtonTest.VistaButton
    Friend WithEvents btnSelect As VistaButtonTest.VistaButton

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmVoid))
        Me.btnBlvd = New System.Windows.Forms.Button
        Me.btnSt = New System.Windows.Forms.Button
        Me.btnAv = New System.Windows.Forms.Button
        Me.btnSL = New System.Windows.Forms.Button
        Me.btnPc = New System.Windows.Forms.Button
        Me.btnUpperCase = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnDall = New System.Windows.Forms.Button
        Me.btnCom = New System.Windows.Forms.Button
        Me.btnSpace = New System.Windows.Forms.Button
        Me.Btn75 = New System.Windows.Forms.Button
        Me.Btn74 = New System.Windows.Forms.Button
        Me.Btn80 = New System.Windows.Forms.Button
        Me.Btn79 = New System.Windows.Forms.Button
        Me.Btn73 = New System.Windows.Forms.Button
        Me.Btn85 = New System.Windows.Forms.Button
        Me.Btn78 = New System.Windows.Forms.Button
        Me.Btn72 = New System.Windows.Forms.Button
        Me.btn89 = New System.Windows.Forms.Button
        Me.Btn66 = New System.Windows.Forms.Button
        Me.Btn86 = New System.Windows.Forms.Button
        Me.Btn71 = New System.Windows.Forms.Button
        Me.Btn70 = New System.Windows.Forms.Button
        Me.Btn84 = New System.Windows.Forms.Button
        Me.Btn82 = New System.Windows.Forms.Button
        Me.Btn67 = New System.Windows.Forms.Button
        Me.Btn88 = New System.Windows.Forms.Button
        Me.Btn68 = New System.Windows.Forms.Button
        Me.Btn83 = New System.Windows.Forms.Button
        Me.Btn69 = New System.Windows.Forms.Button
        Me.Btn87 = New System.Windows.Forms.Button
        Me.Btn1 = New System.Windows.Forms.Button
        Me.Btn2 = New System.Windows.Forms.Button
        Me.Btn3 = New System.Windows.Forms.Button
        Me.Btn4 = New System.Windows.Forms.Button
        Me.Btn5 = New System.Windows.Forms.Button
        Me.Btn6 = New System.Windows.Forms.Button
        Me.Btn7 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btn9 = New System.Windows.Forms.Button
        Me.Btn0 = New System.Windows.Forms.Button
        Me.Btn76 = New System.Windows.Forms.Button
        Me.Btn77 = New System.Windows.Forms.Button
        Me.Btn90 = New System.Windows.Forms.Button
        Me.Btn65 = New System.Windows.Forms.Button
        Me.Btn81 = New System.Windows.Forms.Button
        Me.lblCaption = New System.Windows.Forms.Label
        Me.txtVoidReason = New System.Windows.Forms.TextBox
        Me.btnLeft = New System.Windows.Forms.Button
        Me.btnRight = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnPound = New System.Windows.Forms.Button
        Me.pMain = New System.Windows.Forms.Panel
        Me.btnSelect = New VistaButtonTest.VistaButton
        Me.btnVoidAll = New VistaButtonTest.VistaButton
        Me.btnExit = New VistaButtonTest.VistaButton
        Me.pMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBlvd
        '
        Me.btnBlvd.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnBlvd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBlvd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBlvd.Location = New System.Drawing.Point(192, 616)
        Me.btnBlvd.Name = "btnBlvd"
        Me.btnBlvd.Size = New System.Drawing.Size(60, 60)
        Me.btnBlvd.TabIndex = 321
        Me.btnBlvd.Text = "BLVD"
        '
        'btnSt
        '
        Me.btnSt.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSt.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSt.Location = New System.Drawing.Point(256, 616)
        Me.btnSt.Name = "btnSt"
        Me.btnSt.Size = New System.Drawing.Size(60, 60)
        Me.btnSt.TabIndex = 320
        Me.btnSt.Text = "ST"
        '
        'btnAv
        '
        Me.btnAv.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAv.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAv.Location = New System.Drawing.Point(320, 616)
        Me.btnAv.Name = "btnAv"
        Me.btnAv.Size = New System.Drawing.Size(60, 60)
        Me.btnAv.TabIndex = 319
        Me.btnAv.Text = "AVE"
        '
        'btnSL
        '
        Me.btnSL.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSL.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSL.Location = New System.Drawing.Point(512, 616)
        Me.btnSL.Name = "btnSL"
        Me.btnSL.Size = New System.Drawing.Size(60, 60)
        Me.btnSL.TabIndex = 318
        Me.btnSL.Text = "-"
        '
        'btnPc
        '
        Me.btnPc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPc.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPc.Location = New System.Drawing.Point(704, 424)
        Me.btnPc.Name = "btnPc"
        Me.btnPc.Size = New System.Drawing.Size(60, 60)
        Me.btnPc.TabIndex = 315
        Me.btnPc.Text = "%"
        '
        'btnUpperCase
        '
        Me.btnUpperCase.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnUpperCase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpperCase.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpperCase.Location = New System.Drawing.Point(64, 616)
        Me.btnUpperCase.Name = "btnUpperCase"
        Me.btnUpperCase.Size = New System.Drawing.Size(124, 60)
        Me.btnUpperCase.TabIndex = 313
        Me.btnUpperCase.Text = "Upper Case"
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBack.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.Location = New System.Drawing.Point(640, 616)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(124, 60)
        Me.btnBack.TabIndex = 312
        Me.btnBack.Text = "Back"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClear.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(832, 616)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(124, 60)
        Me.btnClear.TabIndex = 311
        Me.btnClear.Text = "clear"
        '
        'btnDall
        '
        Me.btnDall.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDall.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDall.Location = New System.Drawing.Point(576, 552)
        Me.btnDall.Name = "btnDall"
        Me.btnDall.Size = New System.Drawing.Size(60, 60)
        Me.btnDall.TabIndex = 309
        Me.btnDall.Text = "$"
        '
        'btnCom
        '
        Me.btnCom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCom.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCom.Location = New System.Drawing.Point(512, 552)
        Me.btnCom.Name = "btnCom"
        Me.btnCom.Size = New System.Drawing.Size(60, 60)
        Me.btnCom.TabIndex = 308
        Me.btnCom.Text = "."
        '
        'btnSpace
        '
        Me.btnSpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSpace.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSpace.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpace.Location = New System.Drawing.Point(384, 616)
        Me.btnSpace.Name = "btnSpace"
        Me.btnSpace.Size = New System.Drawing.Size(124, 60)
        Me.btnSpace.TabIndex = 306
        Me.btnSpace.Text = "Space"
        '
        'Btn75
        '
        Me.Btn75.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn75.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn75.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn75.Location = New System.Drawing.Point(512, 488)
        Me.Btn75.Name = "Btn75"
        Me.Btn75.Size = New System.Drawing.Size(60, 60)
        Me.Btn75.TabIndex = 303
        Me.Btn75.Text = "K"
        '
        'Btn74
        '
        Me.Btn74.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn74.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn74.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn74.Location = New System.Drawing.Point(448, 488)
        Me.Btn74.Name = "Btn74"
        Me.Btn74.Size = New System.Drawing.Size(60, 60)
        Me.Btn74.TabIndex = 302
        Me.Btn74.Text = "J"
        '
        'Btn80
        '
        Me.Btn80.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn80.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn80.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn80.Location = New System.Drawing.Point(640, 424)
        Me.Btn80.Name = "Btn80"
        Me.Btn80.Size = New System.Drawing.Size(60, 60)
        Me.Btn80.TabIndex = 301
        Me.Btn80.Text = "P"
        '
        'Btn79
        '
        Me.Btn79.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn79.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn79.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn79.Location = New System.Drawing.Point(576, 424)
        Me.Btn79.Name = "Btn79"
        Me.Btn79.Size = New System.Drawing.Size(60, 60)
        Me.Btn79.TabIndex = 300
        Me.Btn79.Text = "O"
        '
        'Btn73
        '
        Me.Btn73.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn73.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn73.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn73.Location = New System.Drawing.Point(512, 424)
        Me.Btn73.Name = "Btn73"
        Me.Btn73.Size = New System.Drawing.Size(60, 60)
        Me.Btn73.TabIndex = 299
        Me.Btn73.Text = "I"
        '
        'Btn85
        '
        Me.Btn85.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn85.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn85.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn85.Location = New System.Drawing.Point(448, 424)
        Me.Btn85.Name = "Btn85"
        Me.Btn85.Size = New System.Drawing.Size(60, 60)
        Me.Btn85.TabIndex = 298
        Me.Btn85.Text = "U"
        '
        'Btn78
        '
        Me.Btn78.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn78.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn78.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn78.Location = New System.Drawing.Point(384, 552)
        Me.Btn78.Name = "Btn78"
        Me.Btn78.Size = New System.Drawing.Size(60, 60)
        Me.Btn78.TabIndex = 297
        Me.Btn78.Text = "N"
        '
        'Btn72
        '
        Me.Btn72.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn72.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn72.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn72.Location = New System.Drawing.Point(384, 488)
        Me.Btn72.Name = "Btn72"
        Me.Btn72.Size = New System.Drawing.Size(60, 60)
        Me.Btn72.TabIndex = 296
        Me.Btn72.Text = "H"
        '
        'btn89
        '
        Me.btn89.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn89.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn89.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn89.Location = New System.Drawing.Point(384, 424)
        Me.btn89.Name = "btn89"
        Me.btn89.Size = New System.Drawing.Size(60, 60)
        Me.btn89.TabIndex = 295
        Me.btn89.Text = "Y"
        '
        'Btn66
        '
        Me.Btn66.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn66.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn66.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn66.Location = New System.Drawing.Point(320, 552)
        Me.Btn66.Name = "Btn66"
        Me.Btn66.Size = New System.Drawing.Size(60, 60)
        Me.Btn66.TabIndex = 294
        Me.Btn66.Text = "B"
        '
        'Btn86
        '
        Me.Btn86.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn86.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn86.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn86.Location = New System.Drawing.Point(256, 552)
        Me.Btn86.Name = "Btn86"
        Me.Btn86.Size = New System.Drawing.Size(60, 60)
        Me.Btn86.TabIndex = 293
        Me.Btn86.Text = "V"
        '
        'Btn71
        '
        Me.Btn71.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn71.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn71.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn71.Location = New System.Drawing.Point(320, 488)
        Me.Btn71.Name = "Btn71"
        Me.Btn71.Size = New System.Drawing.Size(60, 60)
        Me.Btn71.TabIndex = 292
        Me.Btn71.Text = "G"
        '
        'Btn70
        '
        Me.Btn70.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn70.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn70.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn70.Location = New System.Drawing.Point(256, 488)
        Me.Btn70.Name = "Btn70"
        Me.Btn70.Size = New System.Drawing.Size(60, 60)
        Me.Btn70.TabIndex = 291
        Me.Btn70.Text = "F"
        '
        'Btn84
        '
        Me.Btn84.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn84.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn84.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn84.Location = New System.Drawing.Point(320, 424)
        Me.Btn84.Name = "Btn84"
        Me.Btn84.Size = New System.Drawing.Size(60, 60)
        Me.Btn84.TabIndex = 290
        Me.Btn84.Text = "T"
        '
        'Btn82
        '
        Me.Btn82.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn82.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn82.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn82.Location = New System.Drawing.Point(256, 424)
        Me.Btn82.Name = "Btn82"
        Me.Btn82.Size = New System.Drawing.Size(60, 60)
        Me.Btn82.TabIndex = 289
        Me.Btn82.Text = "R"
        '
        'Btn67
        '
        Me.Btn67.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn67.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn67.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn67.Location = New System.Drawing.Point(192, 552)
        Me.Btn67.Name = "Btn67"
        Me.Btn67.Size = New System.Drawing.Size(60, 60)
        Me.Btn67.TabIndex = 288
        Me.Btn67.Text = "C"
        '
        'Btn88
        '
        Me.Btn88.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn88.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn88.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn88.Location = New System.Drawing.Point(128, 552)
        Me.Btn88.Name = "Btn88"
        Me.Btn88.Size = New System.Drawing.Size(60, 60)
        Me.Btn88.TabIndex = 287
        Me.Btn88.Text = "X"
        '
        'Btn68
        '
        Me.Btn68.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn68.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn68.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn68.Location = New System.Drawing.Point(192, 488)
        Me.Btn68.Name = "Btn68"
        Me.Btn68.Size = New System.Drawing.Size(60, 60)
        Me.Btn68.TabIndex = 285
        Me.Btn68.Text = "D"
        '
        'Btn83
        '
        Me.Btn83.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn83.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn83.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn83.Location = New System.Drawing.Point(128, 488)
        Me.Btn83.Name = "Btn83"
        Me.Btn83.Size = New System.Drawing.Size(60, 60)
        Me.Btn83.TabIndex = 284
        Me.Btn83.Text = "S"
        '
        'Btn69
        '
        Me.Btn69.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn69.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn69.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn69.Location = New System.Drawing.Point(192, 424)
        Me.Btn69.Name = "Btn69"
        Me.Btn69.Size = New System.Drawing.Size(60, 60)
        Me.Btn69.TabIndex = 282
        Me.Btn69.Text = "E"
        '
        'Btn87
        '
        Me.Btn87.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn87.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn87.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn87.Location = New System.Drawing.Point(128, 424)
        Me.Btn87.Name = "Btn87"
        Me.Btn87.Size = New System.Drawing.Size(60, 60)
        Me.Btn87.TabIndex = 281
        Me.Btn87.Text = "W"
        '
        'Btn1
        '
        Me.Btn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn1.Location = New System.Drawing.Point(768, 552)
        Me.Btn1.Name = "Btn1"
        Me.Btn1.Size = New System.Drawing.Size(60, 60)
        Me.Btn1.TabIndex = 278
        Me.Btn1.Text = "1"
        '
        'Btn2
        '
        Me.Btn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2.Location = New System.Drawing.Point(832, 552)
        Me.Btn2.Name = "Btn2"
        Me.Btn2.Size = New System.Drawing.Size(60, 60)
        Me.Btn2.TabIndex = 277
        Me.Btn2.Text = "2"
        '
        'Btn3
        '
        Me.Btn3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn3.Location = New System.Drawing.Point(896, 552)
        Me.Btn3.Name = "Btn3"
        Me.Btn3.Size = New System.Drawing.Size(60, 60)
        Me.Btn3.TabIndex = 276
        Me.Btn3.Text = "3"
        '
        'Btn4
        '
        Me.Btn4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn4.Location = New System.Drawing.Point(768, 488)
        Me.Btn4.Name = "Btn4"
        Me.Btn4.Size = New System.Drawing.Size(60, 60)
        Me.Btn4.TabIndex = 275
        Me.Btn4.Text = "4"
        '
        'Btn5
        '
        Me.Btn5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn5.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn5.Location = New System.Drawing.Point(832, 488)
        Me.Btn5.Name = "Btn5"
        Me.Btn5.Size = New System.Drawing.Size(60, 60)
        Me.Btn5.TabIndex = 274
        Me.Btn5.Text = "5"
        '
        'Btn6
        '
        Me.Btn6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn6.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn6.Location = New System.Drawing.Point(896, 488)
        Me.Btn6.Name = "Btn6"
        Me.Btn6.Size = New System.Drawing.Size(60, 60)
        Me.Btn6.TabIndex = 273
        Me.Btn6.Text = "6"
        '
        'Btn7
        '
        Me.Btn7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn7.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn7.Location = New System.Drawing.Point(768, 424)
        Me.Btn7.Name = "Btn7"
        Me.Btn7.Size = New System.Drawing.Size(60, 60)
        Me.Btn7.TabIndex = 272
        Me.Btn7.Text = "7"
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn8.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Location = New System.Drawing.Point(832, 424)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(60, 60)
        Me.btn8.TabIndex = 271
        Me.btn8.Text = "8"
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn9.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Location = New System.Drawing.Point(896, 424)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(60, 60)
        Me.btn9.TabIndex = 270
        Me.btn9.Text = "9"
        '
        'Btn0
        '
        Me.Btn0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn0.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn0.Location = New System.Drawing.Point(768, 616)
        Me.Btn0.Name = "Btn0"
        Me.Btn0.Size = New System.Drawing.Size(60, 60)
        Me.Btn0.TabIndex = 279
        Me.Btn0.Text = "0"
        '
        'Btn76
        '
        Me.Btn76.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn76.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn76.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn76.Location = New System.Drawing.Point(576, 488)
        Me.Btn76.Name = "Btn76"
        Me.Btn76.Size = New System.Drawing.Size(60, 60)
        Me.Btn76.TabIndex = 304
        Me.Btn76.Text = "L"
        '
        'Btn77
        '
        Me.Btn77.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn77.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn77.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn77.Location = New System.Drawing.Point(448, 552)
        Me.Btn77.Name = "Btn77"
        Me.Btn77.Size = New System.Drawing.Size(60, 60)
        Me.Btn77.TabIndex = 305
        Me.Btn77.Text = "M"
        '
        'Btn90
        '
        Me.Btn90.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn90.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn90.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn90.Location = New System.Drawing.Point(64, 552)
        Me.Btn90.Name = "Btn90"
        Me.Btn90.Size = New System.Drawing.Size(60, 60)
        Me.Btn90.TabIndex = 325
        Me.Btn90.Text = "Z"
        '
        'Btn65
        '
        Me.Btn65.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn65.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn65.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn65.Location = New System.Drawing.Point(64, 488)
        Me.Btn65.Name = "Btn65"
        Me.Btn65.Size = New System.Drawing.Size(60, 60)
        Me.Btn65.TabIndex = 324
        Me.Btn65.Text = "A"
        '
        'Btn81
        '
        Me.Btn81.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn81.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn81.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn81.Location = New System.Drawing.Point(64, 424)
        Me.Btn81.Name = "Btn81"
        Me.Btn81.Size = New System.Drawing.Size(60, 60)
        Me.Btn81.TabIndex = 323
        Me.Btn81.Text = "Q"
        '
        'lblCaption
        '
        Me.lblCaption.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaption.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblCaption.Location = New System.Drawing.Point(72, 56)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(256, 64)
        Me.lblCaption.TabIndex = 329
        Me.lblCaption.Text = "Void Reason"
        '
        'txtVoidReason
        '
        Me.txtVoidReason.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoidReason.Location = New System.Drawing.Point(64, 136)
        Me.txtVoidReason.Multiline = True
        Me.txtVoidReason.Name = "txtVoidReason"
        Me.txtVoidReason.Size = New System.Drawing.Size(888, 232)
        Me.txtVoidReason.TabIndex = 1
        Me.txtVoidReason.Text = ""
        '
        'btnLeft
        '
        Me.btnLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnLeft.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLeft.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLeft.Image = CType(resources.GetObject("btnLeft.Image"), System.Drawing.Image)
        Me.btnLeft.Location = New System.Drawing.Point(640, 488)
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Size = New System.Drawing.Size(60, 60)
        Me.btnLeft.TabIndex = 334
        '
        'btnRight
        '
        Me.btnRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnRight.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRight.Image = CType(resources.GetObject("btnRight.Image"), System.Drawing.Image)
        Me.btnRight.Location = New System.Drawing.Point(704, 488)
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(60, 60)
        Me.btnRight.TabIndex = 335
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(640, 552)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(124, 60)
        Me.btnDelete.TabIndex = 336
        Me.btnDelete.Text = "Delete"
        '
        'btnPound
        '
        Me.btnPound.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPound.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPound.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPound.Location = New System.Drawing.Point(576, 616)
        Me.btnPound.Name = "btnPound"
        Me.btnPound.Size = New System.Drawing.Size(60, 60)
        Me.btnPound.TabIndex = 337
        Me.btnPound.Text = "#"
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.SystemColors.Control
        Me.pMain.Controls.Add(Me.btnSelect)
        Me.pMain.Controls.Add(Me.btnVoidAll)
        Me.pMain.Controls.Add(Me.btnExit)
        Me.pMain.Controls.Add(Me.lblCaption)
        Me.pMain.Controls.Add(Me.txtVoidReason)
        Me.pMain.Controls.Add(Me.btnCom)
        Me.pMain.Controls.Add(Me.Btn83)
        Me.pMain.Controls.Add(Me.Btn69)
        Me.pMain.Controls.Add(Me.Btn87)
        Me.pMain.Controls.Add(Me.Btn76)
        Me.pMain.Controls.Add(Me.Btn77)
        Me.pMain.Controls.Add(Me.Btn90)
        Me.pMain.Controls.Add(Me.Btn65)
        Me.pMain.Controls.Add(Me.Btn81)
        Me.pMain.Controls.Add(Me.btnPound)
        Me.pMain.Controls.Add(Me.btnRight)
        Me.pMain.Controls.Add(Me.btnBlvd)
        Me.pMain.Controls.Add(Me.btnDelete)
        Me.pMain.Controls.Add(Me.btnSt)
        Me.pMain.Controls.Add(Me.btnAv)
        Me.pMain.Controls.Add(Me.btnSL)
        Me.pMain.Controls.Add(Me.btnPc)
        Me.pMain.Controls.Add(Me.btnUpperCase)
        Me.pMain.Controls.Add(Me.btnBack)
        Me.pMain.Controls.Add(Me.btnDall)
        Me.pMain.Controls.Add(Me.btnLeft)
        Me.pMain.Controls.Add(Me.btnSpace)
        Me.pMain.Controls.Add(Me.Btn75)
        Me.pMain.Controls.Add(Me.Btn74)
        Me.pMain.Controls.Add(Me.Btn80)
        Me.pMain.Controls.Add(Me.Btn79)
        Me.pMain.Controls.Add(Me.Btn73)
        Me.pMain.Controls.Add(Me.Btn85)
        Me.pMain.Controls.Add(Me.Btn78)
        Me.pMain.Controls.Add(Me.Btn72)
        Me.pMain.Controls.Add(Me.btn89)
        Me.pMain.Controls.Add(Me.Btn66)
        Me.pMain.Controls.Add(Me.Btn86)
        Me.pMain.Controls.Add(Me.Btn71)
        Me.pMain.Controls.Add(Me.Btn70)
        Me.pMain.Controls.Add(Me.Btn84)
        Me.pMain.Controls.Add(Me.Btn82)
        Me.pMain.Controls.Add(Me.Btn67)
        Me.pMain.Controls.Add(Me.Btn88)
        Me.pMain.Controls.Add(Me.Btn68)
        Me.pMain.Controls.Add(Me.Btn1)
        Me.pMain.Controls.Add(Me.Btn2)
        Me.pMain.Controls.Add(Me.Btn3)
        Me.pMain.Controls.Add(Me.Btn4)
        Me.pMain.Controls.Add(Me.Btn5)
        Me.pMain.Controls.Add(Me.Btn6)
        Me.pMain.Controls.Add(Me.Btn7)
        Me.pMain.Controls.Add(Me.btn8)
        Me.pMain.Controls.Add(Me.btn9)
        Me.pMain.Controls.Add(Me.Btn0)
        Me.pMain.Controls.Add(Me.btnClear)
        Me.pMain.Location = New System.Drawing.Point(0, 0)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(1024, 736)
        Me.pMain.TabIndex = 338
        '
        'btnSelect
        '
        Me.btnSelect.BackColor = System.Drawing.Color.Transparent
        Me.btnSelect.BaseColor = System.Drawing.Color.Transparent
        Me.btnSelect.ButtonColor = System.Drawing.Color.Transparent
        Me.btnSelect.ButtonStyle = VistaButtonTest.VistaButton.Style.NoImage
        Me.btnSelect.ButtonText = "VOID SELECT"
        Me.btnSelect.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.ForeColor = System.Drawing.Color.Black
        Me.btnSelect.Image = CType(resources.GetObject("btnSelect.Image"), System.Drawing.Image)
        Me.btnSelect.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelect.ImageSize = New System.Drawing.Size(90, 73)
        Me.btnSelect.Location = New System.Drawing.Point(696, 8)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(128, 112)
        Me.btnSelect.TabIndex = 340
        Me.btnSelect.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnVoidAll
        '
        Me.btnVoidAll.BackColor = System.Drawing.Color.Transparent
        Me.btnVoidAll.BaseColor = System.Drawing.Color.Transparent
        Me.btnVoidAll.ButtonColor = System.Drawing.Color.Transparent
        Me.btnVoidAll.ButtonStyle = VistaButtonTest.VistaButton.Style.NoImage
        Me.btnVoidAll.ButtonText = "VOID ALL"
        Me.btnVoidAll.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVoidAll.ForeColor = System.Drawing.Color.Black
        Me.btnVoidAll.Image = CType(resources.GetObject("btnVoidAll.Image"), System.Drawing.Image)
        Me.btnVoidAll.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnVoidAll.ImageSize = New System.Drawing.Size(90, 73)
        Me.btnVoidAll.Location = New System.Drawing.Point(568, 8)
        Me.btnVoidAll.Name = "btnVoidAll"
        Me.btnVoidAll.Size = New System.Drawing.Size(112, 112)
        Me.btnVoidAll.TabIndex = 339
        Me.btnVoidAll.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.BaseColor = System.Drawing.Color.Transparent
        Me.btnExit.ButtonColor = System.Drawing.Color.Transparent
        Me.btnExit.ButtonStyle = VistaButtonTest.VistaButton.Style.NoImage
        Me.btnExit.ButtonText = "CANCEL"
        Me.btnExit.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExit.ImageSize = New System.Drawing.Size(90, 73)
        Me.btnExit.Location = New System.Drawing.Point(840, 8)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(104, 112)
        Me.btnExit.TabIndex = 338
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'frmVoid
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.pMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVoid"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
