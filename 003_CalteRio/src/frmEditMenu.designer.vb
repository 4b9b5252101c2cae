<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditMenu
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Keyboardcontrol1 As KeyboardClassLibrary.Keyboardcontrol
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtEnglish As System.Windows.Forms.TextBox
    Friend WithEvents txtChinese As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents grpModifier As System.Windows.Forms.GroupBox
    Friend WithEvents pnlModifier As CalteRio.FlowLayout.PanelFlowLayout
    Friend WithEvents lblMenu As System.Windows.Forms.Label
    Friend WithEvents lblEnglish As System.Windows.Forms.Label
    Friend WithEvents lblChinese As System.Windows.Forms.Label
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents btnCancel As VistaButtonTest.VistaButton
    Friend WithEvents btnFinish As VistaButtonTest.VistaButton
    Friend WithEvents btnRemove As VistaButtonTest.VistaButton
    Friend WithEvents chkTaxNo As System.Windows.Forms.RadioButton
    Friend WithEvents chkTaxYES As System.Windows.Forms.RadioButton
    Friend WithEvents lblTax As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditMenu))
        Me.grpModifier = New System.Windows.Forms.GroupBox
        Me.chkTaxNo = New System.Windows.Forms.RadioButton
        Me.chkTaxYES = New System.Windows.Forms.RadioButton
        Me.lblTax = New System.Windows.Forms.Label
        Me.Keyboardcontrol1 = New KeyboardClassLibrary.Keyboardcontrol
        Me.btnRemove = New VistaButtonTest.VistaButton
        Me.btnCancel = New VistaButtonTest.VistaButton
        Me.btnFinish = New VistaButtonTest.VistaButton
        Me.lblPrice = New System.Windows.Forms.Label
        Me.lblChinese = New System.Windows.Forms.Label
        Me.lblEnglish = New System.Windows.Forms.Label
        Me.lblMenu = New System.Windows.Forms.Label
        Me.pnlModifier = New CalteRio.FlowLayout.PanelFlowLayout
        Me.btnAdd = New System.Windows.Forms.Button
        Me.txtChinese = New System.Windows.Forms.TextBox
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.txtEnglish = New System.Windows.Forms.TextBox
        Me.grpModifier.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpModifier
        '
        Me.grpModifier.BackColor = System.Drawing.SystemColors.Control
        Me.grpModifier.Controls.Add(Me.chkTaxNo)
        Me.grpModifier.Controls.Add(Me.chkTaxYES)
        Me.grpModifier.Controls.Add(Me.lblTax)
        Me.grpModifier.Controls.Add(Me.Keyboardcontrol1)
        Me.grpModifier.Controls.Add(Me.btnRemove)
        Me.grpModifier.Controls.Add(Me.btnCancel)
        Me.grpModifier.Controls.Add(Me.btnFinish)
        Me.grpModifier.Controls.Add(Me.lblPrice)
        Me.grpModifier.Controls.Add(Me.lblChinese)
        Me.grpModifier.Controls.Add(Me.lblEnglish)
        Me.grpModifier.Controls.Add(Me.lblMenu)
        Me.grpModifier.Controls.Add(Me.pnlModifier)
        Me.grpModifier.Controls.Add(Me.btnAdd)
        Me.grpModifier.Controls.Add(Me.txtChinese)
        Me.grpModifier.Controls.Add(Me.txtPrice)
        Me.grpModifier.Controls.Add(Me.txtEnglish)
        Me.grpModifier.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpModifier.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grpModifier.Location = New System.Drawing.Point(12, 12)
        Me.grpModifier.Name = "grpModifier"
        Me.grpModifier.Size = New System.Drawing.Size(898, 677)
        Me.grpModifier.TabIndex = 9
        Me.grpModifier.TabStop = False
        '
        'chkTaxNo
        '
        Me.chkTaxNo.AutoSize = True
        Me.chkTaxNo.ForeColor = System.Drawing.Color.Teal
        Me.chkTaxNo.Location = New System.Drawing.Point(485, 115)
        Me.chkTaxNo.Name = "chkTaxNo"
        Me.chkTaxNo.Size = New System.Drawing.Size(40, 19)
        Me.chkTaxNo.TabIndex = 359
        Me.chkTaxNo.TabStop = True
        Me.chkTaxNo.Text = "No"
        Me.chkTaxNo.UseVisualStyleBackColor = True
        '
        'chkTaxYES
        '
        Me.chkTaxYES.AutoSize = True
        Me.chkTaxYES.ForeColor = System.Drawing.Color.Teal
        Me.chkTaxYES.Location = New System.Drawing.Point(274, 113)
        Me.chkTaxYES.Name = "chkTaxYES"
        Me.chkTaxYES.Size = New System.Drawing.Size(45, 19)
        Me.chkTaxYES.TabIndex = 358
        Me.chkTaxYES.TabStop = True
        Me.chkTaxYES.Text = "Yes"
        Me.chkTaxYES.UseVisualStyleBackColor = True
        '
        'lblTax
        '
        Me.lblTax.ForeColor = System.Drawing.Color.Teal
        Me.lblTax.Location = New System.Drawing.Point(135, 111)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(120, 23)
        Me.lblTax.TabIndex = 355
        Me.lblTax.Text = "Tax"
        Me.lblTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Keyboardcontrol1
        '
        Me.Keyboardcontrol1.KeyboardType = KeyboardClassLibrary.BoW.Low
        Me.Keyboardcontrol1.Location = New System.Drawing.Point(18, 370)
        Me.Keyboardcontrol1.Name = "Keyboardcontrol1"
        Me.Keyboardcontrol1.Size = New System.Drawing.Size(864, 291)
        Me.Keyboardcontrol1.TabIndex = 353
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnRemove.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnRemove.ButtonColor = System.Drawing.Color.White
        Me.btnRemove.ButtonText = "Delete"
        Me.btnRemove.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.ForeColor = System.Drawing.Color.Black
        Me.btnRemove.Image = CType(resources.GetObject("btnRemove.Image"), System.Drawing.Image)
        Me.btnRemove.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRemove.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnRemove.Location = New System.Drawing.Point(779, 147)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(80, 80)
        Me.btnRemove.TabIndex = 175
        Me.btnRemove.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnCancel.ButtonColor = System.Drawing.Color.White
        Me.btnCancel.ButtonText = "Exit"
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnCancel.Location = New System.Drawing.Point(779, 251)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 80)
        Me.btnCancel.TabIndex = 174
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnFinish
        '
        Me.btnFinish.BackColor = System.Drawing.SystemColors.Control
        Me.btnFinish.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnFinish.ButtonColor = System.Drawing.Color.White
        Me.btnFinish.ButtonText = "Done"
        Me.btnFinish.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinish.ForeColor = System.Drawing.Color.Black
        Me.btnFinish.Image = CType(resources.GetObject("btnFinish.Image"), System.Drawing.Image)
        Me.btnFinish.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFinish.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnFinish.Location = New System.Drawing.Point(779, 48)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(80, 80)
        Me.btnFinish.TabIndex = 173
        Me.btnFinish.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblPrice
        '
        Me.lblPrice.ForeColor = System.Drawing.Color.Teal
        Me.lblPrice.Location = New System.Drawing.Point(138, 76)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(120, 23)
        Me.lblPrice.TabIndex = 172
        Me.lblPrice.Text = "Additional Cost"
        Me.lblPrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblChinese
        '
        Me.lblChinese.ForeColor = System.Drawing.Color.Teal
        Me.lblChinese.Location = New System.Drawing.Point(6, 144)
        Me.lblChinese.Name = "lblChinese"
        Me.lblChinese.Size = New System.Drawing.Size(63, 23)
        Me.lblChinese.TabIndex = 171
        Me.lblChinese.Text = "Second Language"
        Me.lblChinese.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblChinese.Visible = False
        '
        'lblEnglish
        '
        Me.lblEnglish.ForeColor = System.Drawing.Color.Teal
        Me.lblEnglish.Location = New System.Drawing.Point(138, 35)
        Me.lblEnglish.Name = "lblEnglish"
        Me.lblEnglish.Size = New System.Drawing.Size(120, 23)
        Me.lblEnglish.TabIndex = 170
        Me.lblEnglish.Text = "English"
        Me.lblEnglish.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMenu
        '
        Me.lblMenu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMenu.Location = New System.Drawing.Point(146, 147)
        Me.lblMenu.Name = "lblMenu"
        Me.lblMenu.Size = New System.Drawing.Size(496, 23)
        Me.lblMenu.TabIndex = 167
        Me.lblMenu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlModifier
        '
        Me.pnlModifier.AllowDrop = True
        Me.pnlModifier.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.pnlModifier.AutoScroll = True
        Me.pnlModifier.BackColor = System.Drawing.SystemColors.Window
        Me.pnlModifier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlModifier.LayoutStyle = CalteRio.FlowLayout.LayoutStyle.FlowLayout
        Me.pnlModifier.Location = New System.Drawing.Point(149, 173)
        Me.pnlModifier.Name = "pnlModifier"
        Me.pnlModifier.Size = New System.Drawing.Size(493, 158)
        Me.pnlModifier.TabIndex = 166
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnAdd.Location = New System.Drawing.Point(562, 67)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(80, 40)
        Me.btnAdd.TabIndex = 163
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'txtChinese
        '
        Me.txtChinese.BackColor = System.Drawing.SystemColors.Window
        Me.txtChinese.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChinese.ForeColor = System.Drawing.Color.Black
        Me.txtChinese.Location = New System.Drawing.Point(18, 113)
        Me.txtChinese.MaxLength = 30
        Me.txtChinese.Name = "txtChinese"
        Me.txtChinese.Size = New System.Drawing.Size(51, 22)
        Me.txtChinese.TabIndex = 161
        Me.txtChinese.Visible = False
        '
        'txtPrice
        '
        Me.txtPrice.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrice.ForeColor = System.Drawing.Color.Black
        Me.txtPrice.Location = New System.Drawing.Point(274, 76)
        Me.txtPrice.MaxLength = 8
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(256, 22)
        Me.txtPrice.TabIndex = 3
        '
        'txtEnglish
        '
        Me.txtEnglish.BackColor = System.Drawing.SystemColors.Window
        Me.txtEnglish.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnglish.ForeColor = System.Drawing.Color.Black
        Me.txtEnglish.Location = New System.Drawing.Point(274, 35)
        Me.txtEnglish.MaxLength = 30
        Me.txtEnglish.Name = "txtEnglish"
        Me.txtEnglish.Size = New System.Drawing.Size(256, 22)
        Me.txtEnglish.TabIndex = 1
        '
        'frmEditMenu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(922, 701)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpModifier)
        Me.Location = New System.Drawing.Point(352, 20)
        Me.Name = "frmEditMenu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Menu"
        Me.grpModifier.ResumeLayout(False)
        Me.grpModifier.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
