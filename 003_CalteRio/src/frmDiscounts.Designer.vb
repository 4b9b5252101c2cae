Partial Class frmDiscounts
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    Friend WithEvents btnCashDis As System.Windows.Forms.Button
    Friend WithEvents btnDiscOrder As System.Windows.Forms.Button
    Friend WithEvents btnDiscItem As System.Windows.Forms.Button
    Friend WithEvents btnCancel As VistaButtonTest.VistaButton
    Friend WithEvents btnDelTicketDisc As VistaButtonTest.VistaButton
    Friend WithEvents btnDelItemDisc As VistaButtonTest.VistaButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDiscounts))
        Me.btnCancel = New VistaButtonTest.VistaButton
        Me.btnDiscItem = New System.Windows.Forms.Button
        Me.btnCashDis = New System.Windows.Forms.Button
        Me.btnDiscOrder = New System.Windows.Forms.Button
        Me.btnDelTicketDisc = New VistaButtonTest.VistaButton
        Me.btnDelItemDisc = New VistaButtonTest.VistaButton
        Me.SuspendLayout()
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
        Me.btnCancel.Location = New System.Drawing.Point(491, 346)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 80)
        Me.btnCancel.TabIndex = 101
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnDiscItem
        '
        Me.btnDiscItem.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnDiscItem.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiscItem.ForeColor = System.Drawing.Color.Black
        Me.btnDiscItem.Location = New System.Drawing.Point(95, 260)
        Me.btnDiscItem.Name = "btnDiscItem"
        Me.btnDiscItem.Size = New System.Drawing.Size(227, 63)
        Me.btnDiscItem.TabIndex = 100
        Me.btnDiscItem.Text = "Item Discount"
        Me.btnDiscItem.UseVisualStyleBackColor = True
        '
        'btnCashDis
        '
        Me.btnCashDis.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCashDis.ForeColor = System.Drawing.Color.Black
        Me.btnCashDis.Location = New System.Drawing.Point(59, 581)
        Me.btnCashDis.Name = "btnCashDis"
        Me.btnCashDis.Size = New System.Drawing.Size(110, 57)
        Me.btnCashDis.TabIndex = 99
        Me.btnCashDis.Text = "Season Discount"
        Me.btnCashDis.UseVisualStyleBackColor = True
        Me.btnCashDis.Visible = False
        '
        'btnDiscOrder
        '
        Me.btnDiscOrder.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnDiscOrder.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiscOrder.ForeColor = System.Drawing.Color.Black
        Me.btnDiscOrder.Location = New System.Drawing.Point(95, 174)
        Me.btnDiscOrder.Name = "btnDiscOrder"
        Me.btnDiscOrder.Size = New System.Drawing.Size(227, 63)
        Me.btnDiscOrder.TabIndex = 98
        Me.btnDiscOrder.Text = "Whole Ticket  Discount"
        Me.btnDiscOrder.UseVisualStyleBackColor = True
        '
        'btnDelTicketDisc
        '
        Me.btnDelTicketDisc.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelTicketDisc.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnDelTicketDisc.ButtonColor = System.Drawing.Color.White
        Me.btnDelTicketDisc.ButtonText = "Delete Ticket Discount"
        Me.btnDelTicketDisc.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelTicketDisc.ForeColor = System.Drawing.Color.Black
        Me.btnDelTicketDisc.Image = CType(resources.GetObject("btnDelTicketDisc.Image"), System.Drawing.Image)
        Me.btnDelTicketDisc.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnDelTicketDisc.Location = New System.Drawing.Point(344, 174)
        Me.btnDelTicketDisc.Name = "btnDelTicketDisc"
        Me.btnDelTicketDisc.Size = New System.Drawing.Size(227, 63)
        Me.btnDelTicketDisc.TabIndex = 102
        Me.btnDelTicketDisc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDelItemDisc
        '
        Me.btnDelItemDisc.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelItemDisc.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnDelItemDisc.ButtonColor = System.Drawing.Color.White
        Me.btnDelItemDisc.ButtonText = "Delete Item Discount"
        Me.btnDelItemDisc.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelItemDisc.ForeColor = System.Drawing.Color.Black
        Me.btnDelItemDisc.Image = CType(resources.GetObject("btnDelItemDisc.Image"), System.Drawing.Image)
        Me.btnDelItemDisc.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnDelItemDisc.Location = New System.Drawing.Point(344, 260)
        Me.btnDelItemDisc.Name = "btnDelItemDisc"
        Me.btnDelItemDisc.Size = New System.Drawing.Size(227, 63)
        Me.btnDelItemDisc.TabIndex = 103
        Me.btnDelItemDisc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmDiscounts
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(655, 716)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnDelItemDisc)
        Me.Controls.Add(Me.btnDelTicketDisc)
        Me.Controls.Add(Me.btnDiscItem)
        Me.Controls.Add(Me.btnDiscOrder)
        Me.Controls.Add(Me.btnCashDis)
        Me.Controls.Add(Me.btnCancel)
        Me.Location = New System.Drawing.Point(352, 20)
        Me.MaximumSize = New System.Drawing.Size(671, 732)
        Me.Name = "frmDiscounts"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
