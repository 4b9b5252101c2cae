Partial Public Class frmQuickInput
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

    Friend WithEvents grpMonifyer As System.Windows.Forms.GroupBox
    Friend WithEvents Btn0 As System.Windows.Forms.Button
    Friend WithEvents Btn1 As System.Windows.Forms.Button
    Friend WithEvents Btn2 As System.Windows.Forms.Button
    Friend WithEvents Btn3 As System.Windows.Forms.Button
    Friend WithEvents Btn4 As System.Windows.Forms.Button
    Friend WithEvents Btn5 As System.Windows.Forms.Button
    Friend WithEvents Btn6 As System.Windows.Forms.Button
    Friend WithEvents Btn7 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents Btn75 As System.Windows.Forms.Button
    Friend WithEvents Btn74 As System.Windows.Forms.Button
    Friend WithEvents Btn80 As System.Windows.Forms.Button
    Friend WithEvents Btn79 As System.Windows.Forms.Button
    Friend WithEvents Btn73 As System.Windows.Forms.Button
    Friend WithEvents Btn85 As System.Windows.Forms.Button
    Friend WithEvents Btn78 As System.Windows.Forms.Button
    Friend WithEvents Btn72 As System.Windows.Forms.Button
    Friend WithEvents Btn66 As System.Windows.Forms.Button
    Friend WithEvents Btn86 As System.Windows.Forms.Button
    Friend WithEvents Btn71 As System.Windows.Forms.Button
    Friend WithEvents Btn70 As System.Windows.Forms.Button
    Friend WithEvents Btn84 As System.Windows.Forms.Button
    Friend WithEvents Btn82 As System.Windows.Forms.Button
    Friend WithEvents Btn67 As System.Windows.Forms.Button
    Friend WithEvents Btn88 As System.Windows.Forms.Button
    Friend WithEvents Btn90 As System.Windows.Forms.Button
    Friend WithEvents Btn68 As System.Windows.Forms.Button
    Friend WithEvents Btn83 As System.Windows.Forms.Button
    Friend WithEvents Btn65 As System.Windows.Forms.Button
    Friend WithEvents Btn69 As System.Windows.Forms.Button
    Friend WithEvents Btn87 As System.Windows.Forms.Button
    Friend WithEvents Btn81 As System.Windows.Forms.Button
    Friend WithEvents Btn76 As System.Windows.Forms.Button
    Friend WithEvents Btn77 As System.Windows.Forms.Button
    Friend WithEvents btn89 As System.Windows.Forms.Button
    Friend WithEvents btnUpperCase As System.Windows.Forms.Button
    Friend WithEvents btnSpace As System.Windows.Forms.Button
    Friend WithEvents txtBarCode As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents btnCancel As VistaButtonTest.VistaButton
    Friend WithEvents btnEnter As VistaButtonTest.VistaButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmQuickInput))
        Me.grpMonifyer = New System.Windows.Forms.GroupBox()
        Me.btnCancel = New VistaButtonTest.VistaButton()
        Me.btnEnter = New VistaButtonTest.VistaButton()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnSpace = New System.Windows.Forms.Button()
        Me.btnUpperCase = New System.Windows.Forms.Button()
        Me.Btn75 = New System.Windows.Forms.Button()
        Me.Btn74 = New System.Windows.Forms.Button()
        Me.Btn80 = New System.Windows.Forms.Button()
        Me.Btn79 = New System.Windows.Forms.Button()
        Me.Btn73 = New System.Windows.Forms.Button()
        Me.Btn85 = New System.Windows.Forms.Button()
        Me.Btn78 = New System.Windows.Forms.Button()
        Me.Btn72 = New System.Windows.Forms.Button()
        Me.btn89 = New System.Windows.Forms.Button()
        Me.Btn66 = New System.Windows.Forms.Button()
        Me.Btn86 = New System.Windows.Forms.Button()
        Me.Btn71 = New System.Windows.Forms.Button()
        Me.Btn70 = New System.Windows.Forms.Button()
        Me.Btn84 = New System.Windows.Forms.Button()
        Me.Btn82 = New System.Windows.Forms.Button()
        Me.Btn67 = New System.Windows.Forms.Button()
        Me.Btn88 = New System.Windows.Forms.Button()
        Me.Btn90 = New System.Windows.Forms.Button()
        Me.Btn68 = New System.Windows.Forms.Button()
        Me.Btn83 = New System.Windows.Forms.Button()
        Me.Btn65 = New System.Windows.Forms.Button()
        Me.Btn69 = New System.Windows.Forms.Button()
        Me.Btn87 = New System.Windows.Forms.Button()
        Me.Btn81 = New System.Windows.Forms.Button()
        Me.Btn1 = New System.Windows.Forms.Button()
        Me.Btn2 = New System.Windows.Forms.Button()
        Me.Btn3 = New System.Windows.Forms.Button()
        Me.Btn4 = New System.Windows.Forms.Button()
        Me.Btn5 = New System.Windows.Forms.Button()
        Me.Btn6 = New System.Windows.Forms.Button()
        Me.Btn7 = New System.Windows.Forms.Button()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.Btn0 = New System.Windows.Forms.Button()
        Me.Btn76 = New System.Windows.Forms.Button()
        Me.Btn77 = New System.Windows.Forms.Button()
        Me.txtBarCode = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.grpMonifyer.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpMonifyer
        '
        Me.grpMonifyer.BackColor = System.Drawing.SystemColors.Control
        Me.grpMonifyer.Controls.Add(Me.btnCancel)
        Me.grpMonifyer.Controls.Add(Me.btnEnter)
        Me.grpMonifyer.Controls.Add(Me.lblCode)
        Me.grpMonifyer.Controls.Add(Me.btnBack)
        Me.grpMonifyer.Controls.Add(Me.btnSpace)
        Me.grpMonifyer.Controls.Add(Me.btnUpperCase)
        Me.grpMonifyer.Controls.Add(Me.Btn75)
        Me.grpMonifyer.Controls.Add(Me.Btn74)
        Me.grpMonifyer.Controls.Add(Me.Btn80)
        Me.grpMonifyer.Controls.Add(Me.Btn79)
        Me.grpMonifyer.Controls.Add(Me.Btn73)
        Me.grpMonifyer.Controls.Add(Me.Btn85)
        Me.grpMonifyer.Controls.Add(Me.Btn78)
        Me.grpMonifyer.Controls.Add(Me.Btn72)
        Me.grpMonifyer.Controls.Add(Me.btn89)
        Me.grpMonifyer.Controls.Add(Me.Btn66)
        Me.grpMonifyer.Controls.Add(Me.Btn86)
        Me.grpMonifyer.Controls.Add(Me.Btn71)
        Me.grpMonifyer.Controls.Add(Me.Btn70)
        Me.grpMonifyer.Controls.Add(Me.Btn84)
        Me.grpMonifyer.Controls.Add(Me.Btn82)
        Me.grpMonifyer.Controls.Add(Me.Btn67)
        Me.grpMonifyer.Controls.Add(Me.Btn88)
        Me.grpMonifyer.Controls.Add(Me.Btn90)
        Me.grpMonifyer.Controls.Add(Me.Btn68)
        Me.grpMonifyer.Controls.Add(Me.Btn83)
        Me.grpMonifyer.Controls.Add(Me.Btn65)
        Me.grpMonifyer.Controls.Add(Me.Btn69)
        Me.grpMonifyer.Controls.Add(Me.Btn87)
        Me.grpMonifyer.Controls.Add(Me.Btn81)
        Me.grpMonifyer.Controls.Add(Me.Btn1)
        Me.grpMonifyer.Controls.Add(Me.Btn2)
        Me.grpMonifyer.Controls.Add(Me.Btn3)
        Me.grpMonifyer.Controls.Add(Me.Btn4)
        Me.grpMonifyer.Controls.Add(Me.Btn5)
        Me.grpMonifyer.Controls.Add(Me.Btn6)
        Me.grpMonifyer.Controls.Add(Me.Btn7)
        Me.grpMonifyer.Controls.Add(Me.btn8)
        Me.grpMonifyer.Controls.Add(Me.btn9)
        Me.grpMonifyer.Controls.Add(Me.Btn0)
        Me.grpMonifyer.Controls.Add(Me.Btn76)
        Me.grpMonifyer.Controls.Add(Me.Btn77)
        Me.grpMonifyer.Controls.Add(Me.txtBarCode)
        Me.grpMonifyer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMonifyer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grpMonifyer.Location = New System.Drawing.Point(8, 32)
        Me.grpMonifyer.Name = "grpMonifyer"
        Me.grpMonifyer.Size = New System.Drawing.Size(648, 664)
        Me.grpMonifyer.TabIndex = 8
        Me.grpMonifyer.TabStop = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.BaseColor = System.Drawing.Color.Transparent
        Me.btnCancel.ButtonColor = System.Drawing.Color.Transparent
        Me.btnCancel.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
        Me.btnCancel.ButtonText = "CANCEL"
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.ImageSize = New System.Drawing.Size(90, 73)
        Me.btnCancel.Location = New System.Drawing.Point(480, 176)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 112)
        Me.btnCancel.TabIndex = 168
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnEnter
        '
        Me.btnEnter.BackColor = System.Drawing.Color.Transparent
        Me.btnEnter.BaseColor = System.Drawing.Color.Transparent
        Me.btnEnter.ButtonColor = System.Drawing.Color.Transparent
        Me.btnEnter.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
        Me.btnEnter.ButtonText = "DONE"
        Me.btnEnter.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter.ForeColor = System.Drawing.Color.Black
        Me.btnEnter.Image = CType(resources.GetObject("btnEnter.Image"), System.Drawing.Image)
        Me.btnEnter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEnter.ImageSize = New System.Drawing.Size(90, 73)
        Me.btnEnter.Location = New System.Drawing.Point(480, 48)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(88, 112)
        Me.btnEnter.TabIndex = 167
        Me.btnEnter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(144, 152)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(72, 40)
        Me.lblCode.TabIndex = 160
        Me.lblCode.Text = "Code"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.Black
        Me.btnBack.BackgroundImage = CType(resources.GetObject("btnBack.BackgroundImage"), System.Drawing.Image)
        Me.btnBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(520, 520)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(122, 58)
        Me.btnBack.TabIndex = 159
        Me.btnBack.Text = "<= Back"
        '
        'btnSpace
        '
        Me.btnSpace.BackColor = System.Drawing.Color.Black
        Me.btnSpace.BackgroundImage = CType(resources.GetObject("btnSpace.BackgroundImage"), System.Drawing.Image)
        Me.btnSpace.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpace.ForeColor = System.Drawing.Color.White
        Me.btnSpace.Location = New System.Drawing.Point(456, 520)
        Me.btnSpace.Name = "btnSpace"
        Me.btnSpace.Size = New System.Drawing.Size(58, 58)
        Me.btnSpace.TabIndex = 157
        Me.btnSpace.Text = "Space"
        '
        'btnUpperCase
        '
        Me.btnUpperCase.BackColor = System.Drawing.Color.Black
        Me.btnUpperCase.BackgroundImage = CType(resources.GetObject("btnUpperCase.BackgroundImage"), System.Drawing.Image)
        Me.btnUpperCase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpperCase.ForeColor = System.Drawing.Color.White
        Me.btnUpperCase.Location = New System.Drawing.Point(8, 456)
        Me.btnUpperCase.Name = "btnUpperCase"
        Me.btnUpperCase.Size = New System.Drawing.Size(58, 58)
        Me.btnUpperCase.TabIndex = 155
        Me.btnUpperCase.Text = "Caps Lock"
        '
        'Btn75
        '
        Me.Btn75.BackColor = System.Drawing.Color.Black
        Me.Btn75.BackgroundImage = CType(resources.GetObject("Btn75.BackgroundImage"), System.Drawing.Image)
        Me.Btn75.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn75.ForeColor = System.Drawing.Color.White
        Me.Btn75.Location = New System.Drawing.Point(520, 456)
        Me.Btn75.Name = "Btn75"
        Me.Btn75.Size = New System.Drawing.Size(58, 58)
        Me.Btn75.TabIndex = 150
        Me.Btn75.Text = "K"
        '
        'Btn74
        '
        Me.Btn74.BackColor = System.Drawing.Color.Black
        Me.Btn74.BackgroundImage = CType(resources.GetObject("Btn74.BackgroundImage"), System.Drawing.Image)
        Me.Btn74.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn74.ForeColor = System.Drawing.Color.White
        Me.Btn74.Location = New System.Drawing.Point(456, 456)
        Me.Btn74.Name = "Btn74"
        Me.Btn74.Size = New System.Drawing.Size(58, 58)
        Me.Btn74.TabIndex = 149
        Me.Btn74.Text = "J"
        '
        'Btn80
        '
        Me.Btn80.BackColor = System.Drawing.Color.Black
        Me.Btn80.BackgroundImage = CType(resources.GetObject("Btn80.BackgroundImage"), System.Drawing.Image)
        Me.Btn80.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn80.ForeColor = System.Drawing.Color.White
        Me.Btn80.Location = New System.Drawing.Point(584, 392)
        Me.Btn80.Name = "Btn80"
        Me.Btn80.Size = New System.Drawing.Size(58, 58)
        Me.Btn80.TabIndex = 148
        Me.Btn80.Text = "P"
        '
        'Btn79
        '
        Me.Btn79.BackColor = System.Drawing.Color.Black
        Me.Btn79.BackgroundImage = CType(resources.GetObject("Btn79.BackgroundImage"), System.Drawing.Image)
        Me.Btn79.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn79.ForeColor = System.Drawing.Color.White
        Me.Btn79.Location = New System.Drawing.Point(520, 392)
        Me.Btn79.Name = "Btn79"
        Me.Btn79.Size = New System.Drawing.Size(58, 58)
        Me.Btn79.TabIndex = 147
        Me.Btn79.Text = "O"
        '
        'Btn73
        '
        Me.Btn73.BackColor = System.Drawing.Color.Black
        Me.Btn73.BackgroundImage = CType(resources.GetObject("Btn73.BackgroundImage"), System.Drawing.Image)
        Me.Btn73.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn73.ForeColor = System.Drawing.Color.White
        Me.Btn73.Location = New System.Drawing.Point(456, 392)
        Me.Btn73.Name = "Btn73"
        Me.Btn73.Size = New System.Drawing.Size(58, 58)
        Me.Btn73.TabIndex = 146
        Me.Btn73.Text = "I"
        '
        'Btn85
        '
        Me.Btn85.BackColor = System.Drawing.Color.Black
        Me.Btn85.BackgroundImage = CType(resources.GetObject("Btn85.BackgroundImage"), System.Drawing.Image)
        Me.Btn85.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn85.ForeColor = System.Drawing.Color.White
        Me.Btn85.Location = New System.Drawing.Point(392, 392)
        Me.Btn85.Name = "Btn85"
        Me.Btn85.Size = New System.Drawing.Size(58, 58)
        Me.Btn85.TabIndex = 145
        Me.Btn85.Text = "U"
        '
        'Btn78
        '
        Me.Btn78.BackColor = System.Drawing.Color.Black
        Me.Btn78.BackgroundImage = CType(resources.GetObject("Btn78.BackgroundImage"), System.Drawing.Image)
        Me.Btn78.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn78.ForeColor = System.Drawing.Color.White
        Me.Btn78.Location = New System.Drawing.Point(328, 520)
        Me.Btn78.Name = "Btn78"
        Me.Btn78.Size = New System.Drawing.Size(58, 58)
        Me.Btn78.TabIndex = 144
        Me.Btn78.Text = "N"
        '
        'Btn72
        '
        Me.Btn72.BackColor = System.Drawing.Color.Black
        Me.Btn72.BackgroundImage = CType(resources.GetObject("Btn72.BackgroundImage"), System.Drawing.Image)
        Me.Btn72.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn72.ForeColor = System.Drawing.Color.White
        Me.Btn72.Location = New System.Drawing.Point(392, 456)
        Me.Btn72.Name = "Btn72"
        Me.Btn72.Size = New System.Drawing.Size(58, 58)
        Me.Btn72.TabIndex = 143
        Me.Btn72.Text = "H"
        '
        'btn89
        '
        Me.btn89.BackColor = System.Drawing.Color.Black
        Me.btn89.BackgroundImage = CType(resources.GetObject("btn89.BackgroundImage"), System.Drawing.Image)
        Me.btn89.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn89.ForeColor = System.Drawing.Color.White
        Me.btn89.Location = New System.Drawing.Point(328, 392)
        Me.btn89.Name = "btn89"
        Me.btn89.Size = New System.Drawing.Size(58, 58)
        Me.btn89.TabIndex = 142
        Me.btn89.Text = "Y"
        '
        'Btn66
        '
        Me.Btn66.BackColor = System.Drawing.Color.Black
        Me.Btn66.BackgroundImage = CType(resources.GetObject("Btn66.BackgroundImage"), System.Drawing.Image)
        Me.Btn66.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn66.ForeColor = System.Drawing.Color.White
        Me.Btn66.Location = New System.Drawing.Point(264, 520)
        Me.Btn66.Name = "Btn66"
        Me.Btn66.Size = New System.Drawing.Size(58, 58)
        Me.Btn66.TabIndex = 140
        Me.Btn66.Text = "B"
        '
        'Btn86
        '
        Me.Btn86.BackColor = System.Drawing.Color.Black
        Me.Btn86.BackgroundImage = CType(resources.GetObject("Btn86.BackgroundImage"), System.Drawing.Image)
        Me.Btn86.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn86.ForeColor = System.Drawing.Color.White
        Me.Btn86.Location = New System.Drawing.Point(200, 520)
        Me.Btn86.Name = "Btn86"
        Me.Btn86.Size = New System.Drawing.Size(58, 58)
        Me.Btn86.TabIndex = 139
        Me.Btn86.Text = "V"
        '
        'Btn71
        '
        Me.Btn71.BackColor = System.Drawing.Color.Black
        Me.Btn71.BackgroundImage = CType(resources.GetObject("Btn71.BackgroundImage"), System.Drawing.Image)
        Me.Btn71.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn71.ForeColor = System.Drawing.Color.White
        Me.Btn71.Location = New System.Drawing.Point(328, 456)
        Me.Btn71.Name = "Btn71"
        Me.Btn71.Size = New System.Drawing.Size(58, 58)
        Me.Btn71.TabIndex = 138
        Me.Btn71.Text = "G"
        '
        'Btn70
        '
        Me.Btn70.BackColor = System.Drawing.Color.Black
        Me.Btn70.BackgroundImage = CType(resources.GetObject("Btn70.BackgroundImage"), System.Drawing.Image)
        Me.Btn70.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn70.ForeColor = System.Drawing.Color.White
        Me.Btn70.Location = New System.Drawing.Point(264, 456)
        Me.Btn70.Name = "Btn70"
        Me.Btn70.Size = New System.Drawing.Size(58, 58)
        Me.Btn70.TabIndex = 137
        Me.Btn70.Text = "F"
        '
        'Btn84
        '
        Me.Btn84.BackColor = System.Drawing.Color.Black
        Me.Btn84.BackgroundImage = CType(resources.GetObject("Btn84.BackgroundImage"), System.Drawing.Image)
        Me.Btn84.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn84.ForeColor = System.Drawing.Color.White
        Me.Btn84.Location = New System.Drawing.Point(264, 392)
        Me.Btn84.Name = "Btn84"
        Me.Btn84.Size = New System.Drawing.Size(58, 58)
        Me.Btn84.TabIndex = 136
        Me.Btn84.Text = "T"
        '
        'Btn82
        '
        Me.Btn82.BackColor = System.Drawing.Color.Black
        Me.Btn82.BackgroundImage = CType(resources.GetObject("Btn82.BackgroundImage"), System.Drawing.Image)
        Me.Btn82.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn82.ForeColor = System.Drawing.Color.White
        Me.Btn82.Location = New System.Drawing.Point(200, 392)
        Me.Btn82.Name = "Btn82"
        Me.Btn82.Size = New System.Drawing.Size(58, 58)
        Me.Btn82.TabIndex = 135
        Me.Btn82.Text = "R"
        '
        'Btn67
        '
        Me.Btn67.BackColor = System.Drawing.Color.Black
        Me.Btn67.BackgroundImage = CType(resources.GetObject("Btn67.BackgroundImage"), System.Drawing.Image)
        Me.Btn67.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn67.ForeColor = System.Drawing.Color.White
        Me.Btn67.Location = New System.Drawing.Point(136, 520)
        Me.Btn67.Name = "Btn67"
        Me.Btn67.Size = New System.Drawing.Size(58, 58)
        Me.Btn67.TabIndex = 133
        Me.Btn67.Text = "C"
        '
        'Btn88
        '
        Me.Btn88.BackColor = System.Drawing.Color.Black
        Me.Btn88.BackgroundImage = CType(resources.GetObject("Btn88.BackgroundImage"), System.Drawing.Image)
        Me.Btn88.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn88.ForeColor = System.Drawing.Color.White
        Me.Btn88.Location = New System.Drawing.Point(72, 520)
        Me.Btn88.Name = "Btn88"
        Me.Btn88.Size = New System.Drawing.Size(58, 58)
        Me.Btn88.TabIndex = 132
        Me.Btn88.Text = "X"
        '
        'Btn90
        '
        Me.Btn90.BackColor = System.Drawing.Color.Black
        Me.Btn90.BackgroundImage = CType(resources.GetObject("Btn90.BackgroundImage"), System.Drawing.Image)
        Me.Btn90.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn90.ForeColor = System.Drawing.Color.White
        Me.Btn90.Location = New System.Drawing.Point(8, 520)
        Me.Btn90.Name = "Btn90"
        Me.Btn90.Size = New System.Drawing.Size(58, 58)
        Me.Btn90.TabIndex = 131
        Me.Btn90.Text = "Z"
        '
        'Btn68
        '
        Me.Btn68.BackColor = System.Drawing.Color.Black
        Me.Btn68.BackgroundImage = CType(resources.GetObject("Btn68.BackgroundImage"), System.Drawing.Image)
        Me.Btn68.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn68.ForeColor = System.Drawing.Color.White
        Me.Btn68.Location = New System.Drawing.Point(200, 456)
        Me.Btn68.Name = "Btn68"
        Me.Btn68.Size = New System.Drawing.Size(58, 58)
        Me.Btn68.TabIndex = 130
        Me.Btn68.Text = "D"
        '
        'Btn83
        '
        Me.Btn83.BackColor = System.Drawing.Color.Black
        Me.Btn83.BackgroundImage = CType(resources.GetObject("Btn83.BackgroundImage"), System.Drawing.Image)
        Me.Btn83.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn83.ForeColor = System.Drawing.Color.White
        Me.Btn83.Location = New System.Drawing.Point(136, 456)
        Me.Btn83.Name = "Btn83"
        Me.Btn83.Size = New System.Drawing.Size(58, 58)
        Me.Btn83.TabIndex = 129
        Me.Btn83.Text = "S"
        '
        'Btn65
        '
        Me.Btn65.BackColor = System.Drawing.Color.Black
        Me.Btn65.BackgroundImage = CType(resources.GetObject("Btn65.BackgroundImage"), System.Drawing.Image)
        Me.Btn65.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn65.ForeColor = System.Drawing.Color.White
        Me.Btn65.Location = New System.Drawing.Point(72, 456)
        Me.Btn65.Name = "Btn65"
        Me.Btn65.Size = New System.Drawing.Size(58, 58)
        Me.Btn65.TabIndex = 128
        Me.Btn65.Text = "A"
        '
        'Btn69
        '
        Me.Btn69.BackColor = System.Drawing.Color.Black
        Me.Btn69.BackgroundImage = CType(resources.GetObject("Btn69.BackgroundImage"), System.Drawing.Image)
        Me.Btn69.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn69.ForeColor = System.Drawing.Color.White
        Me.Btn69.Location = New System.Drawing.Point(136, 392)
        Me.Btn69.Name = "Btn69"
        Me.Btn69.Size = New System.Drawing.Size(58, 58)
        Me.Btn69.TabIndex = 127
        Me.Btn69.Text = "E"
        '
        'Btn87
        '
        Me.Btn87.BackColor = System.Drawing.Color.Black
        Me.Btn87.BackgroundImage = CType(resources.GetObject("Btn87.BackgroundImage"), System.Drawing.Image)
        Me.Btn87.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn87.ForeColor = System.Drawing.Color.White
        Me.Btn87.Location = New System.Drawing.Point(72, 392)
        Me.Btn87.Name = "Btn87"
        Me.Btn87.Size = New System.Drawing.Size(58, 58)
        Me.Btn87.TabIndex = 126
        Me.Btn87.Text = "W"
        '
        'Btn81
        '
        Me.Btn81.BackColor = System.Drawing.Color.Black
        Me.Btn81.BackgroundImage = CType(resources.GetObject("Btn81.BackgroundImage"), System.Drawing.Image)
        Me.Btn81.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn81.ForeColor = System.Drawing.Color.White
        Me.Btn81.Location = New System.Drawing.Point(8, 392)
        Me.Btn81.Name = "Btn81"
        Me.Btn81.Size = New System.Drawing.Size(58, 58)
        Me.Btn81.TabIndex = 125
        Me.Btn81.Text = "Q"
        '
        'Btn1
        '
        Me.Btn1.BackColor = System.Drawing.Color.Black
        Me.Btn1.BackgroundImage = CType(resources.GetObject("Btn1.BackgroundImage"), System.Drawing.Image)
        Me.Btn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn1.ForeColor = System.Drawing.Color.White
        Me.Btn1.Location = New System.Drawing.Point(8, 328)
        Me.Btn1.Name = "Btn1"
        Me.Btn1.Size = New System.Drawing.Size(58, 58)
        Me.Btn1.TabIndex = 123
        Me.Btn1.Text = "1"
        '
        'Btn2
        '
        Me.Btn2.BackColor = System.Drawing.Color.Black
        Me.Btn2.BackgroundImage = CType(resources.GetObject("Btn2.BackgroundImage"), System.Drawing.Image)
        Me.Btn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2.ForeColor = System.Drawing.Color.White
        Me.Btn2.Location = New System.Drawing.Point(72, 328)
        Me.Btn2.Name = "Btn2"
        Me.Btn2.Size = New System.Drawing.Size(58, 58)
        Me.Btn2.TabIndex = 122
        Me.Btn2.Text = "2"
        '
        'Btn3
        '
        Me.Btn3.BackColor = System.Drawing.Color.Black
        Me.Btn3.BackgroundImage = CType(resources.GetObject("Btn3.BackgroundImage"), System.Drawing.Image)
        Me.Btn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn3.ForeColor = System.Drawing.Color.White
        Me.Btn3.Location = New System.Drawing.Point(136, 328)
        Me.Btn3.Name = "Btn3"
        Me.Btn3.Size = New System.Drawing.Size(58, 58)
        Me.Btn3.TabIndex = 121
        Me.Btn3.Text = "3"
        '
        'Btn4
        '
        Me.Btn4.BackColor = System.Drawing.Color.Black
        Me.Btn4.BackgroundImage = CType(resources.GetObject("Btn4.BackgroundImage"), System.Drawing.Image)
        Me.Btn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn4.ForeColor = System.Drawing.Color.White
        Me.Btn4.Location = New System.Drawing.Point(200, 328)
        Me.Btn4.Name = "Btn4"
        Me.Btn4.Size = New System.Drawing.Size(58, 58)
        Me.Btn4.TabIndex = 120
        Me.Btn4.Text = "4"
        '
        'Btn5
        '
        Me.Btn5.BackColor = System.Drawing.Color.Black
        Me.Btn5.BackgroundImage = CType(resources.GetObject("Btn5.BackgroundImage"), System.Drawing.Image)
        Me.Btn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn5.ForeColor = System.Drawing.Color.White
        Me.Btn5.Location = New System.Drawing.Point(264, 328)
        Me.Btn5.Name = "Btn5"
        Me.Btn5.Size = New System.Drawing.Size(58, 58)
        Me.Btn5.TabIndex = 119
        Me.Btn5.Text = "5"
        '
        'Btn6
        '
        Me.Btn6.BackColor = System.Drawing.Color.Black
        Me.Btn6.BackgroundImage = CType(resources.GetObject("Btn6.BackgroundImage"), System.Drawing.Image)
        Me.Btn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn6.ForeColor = System.Drawing.Color.White
        Me.Btn6.Location = New System.Drawing.Point(328, 328)
        Me.Btn6.Name = "Btn6"
        Me.Btn6.Size = New System.Drawing.Size(58, 58)
        Me.Btn6.TabIndex = 118
        Me.Btn6.Text = "6"
        '
        'Btn7
        '
        Me.Btn7.BackColor = System.Drawing.Color.Black
        Me.Btn7.BackgroundImage = CType(resources.GetObject("Btn7.BackgroundImage"), System.Drawing.Image)
        Me.Btn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn7.ForeColor = System.Drawing.Color.White
        Me.Btn7.Location = New System.Drawing.Point(392, 328)
        Me.Btn7.Name = "Btn7"
        Me.Btn7.Size = New System.Drawing.Size(58, 58)
        Me.Btn7.TabIndex = 117
        Me.Btn7.Text = "7"
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.Color.Black
        Me.btn8.BackgroundImage = CType(resources.GetObject("btn8.BackgroundImage"), System.Drawing.Image)
        Me.btn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.ForeColor = System.Drawing.Color.White
        Me.btn8.Location = New System.Drawing.Point(456, 328)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(58, 58)
        Me.btn8.TabIndex = 116
        Me.btn8.Text = "8"
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.Color.Black
        Me.btn9.BackgroundImage = CType(resources.GetObject("btn9.BackgroundImage"), System.Drawing.Image)
        Me.btn9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.ForeColor = System.Drawing.Color.White
        Me.btn9.Location = New System.Drawing.Point(520, 328)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(58, 58)
        Me.btn9.TabIndex = 115
        Me.btn9.Text = "9"
        '
        'Btn0
        '
        Me.Btn0.BackColor = System.Drawing.Color.Black
        Me.Btn0.BackgroundImage = CType(resources.GetObject("Btn0.BackgroundImage"), System.Drawing.Image)
        Me.Btn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn0.ForeColor = System.Drawing.Color.White
        Me.Btn0.Location = New System.Drawing.Point(584, 328)
        Me.Btn0.Name = "Btn0"
        Me.Btn0.Size = New System.Drawing.Size(58, 58)
        Me.Btn0.TabIndex = 124
        Me.Btn0.Text = "0"
        '
        'Btn76
        '
        Me.Btn76.BackColor = System.Drawing.Color.Black
        Me.Btn76.BackgroundImage = CType(resources.GetObject("Btn76.BackgroundImage"), System.Drawing.Image)
        Me.Btn76.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn76.ForeColor = System.Drawing.Color.White
        Me.Btn76.Location = New System.Drawing.Point(584, 456)
        Me.Btn76.Name = "Btn76"
        Me.Btn76.Size = New System.Drawing.Size(58, 58)
        Me.Btn76.TabIndex = 151
        Me.Btn76.Text = "L"
        '
        'Btn77
        '
        Me.Btn77.BackColor = System.Drawing.Color.Black
        Me.Btn77.BackgroundImage = CType(resources.GetObject("Btn77.BackgroundImage"), System.Drawing.Image)
        Me.Btn77.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn77.ForeColor = System.Drawing.Color.White
        Me.Btn77.Location = New System.Drawing.Point(392, 520)
        Me.Btn77.Name = "Btn77"
        Me.Btn77.Size = New System.Drawing.Size(58, 58)
        Me.Btn77.TabIndex = 152
        Me.Btn77.Text = "M"
        '
        'txtBarCode
        '
        Me.txtBarCode.BackColor = System.Drawing.Color.Yellow
        Me.txtBarCode.Location = New System.Drawing.Point(232, 160)
        Me.txtBarCode.Name = "txtBarCode"
        Me.txtBarCode.Size = New System.Drawing.Size(208, 21)
        Me.txtBarCode.TabIndex = 0
        Me.txtBarCode.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 400
        '
        'frmQuickInput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(664, 720)
        Me.Controls.Add(Me.grpMonifyer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(352, 20)
        Me.Name = "frmQuickInput"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "sauceId"
        Me.grpMonifyer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
