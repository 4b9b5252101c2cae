<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRptSales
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

    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents DateTimeTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents DateTimeFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lblSort As System.Windows.Forms.Label
    Friend WithEvents btnQty As System.Windows.Forms.Button
    Friend WithEvents btnAmt As System.Windows.Forms.Button
    Friend WithEvents btnPrev As VistaButtonTest.VistaButton
    Friend WithEvents btnNext As VistaButtonTest.VistaButton
    Friend WithEvents btnExit As VistaButtonTest.VistaButton
    Friend WithEvents btnShow As VistaButtonTest.VistaButton
    Friend WithEvents btnToday As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRptSales))
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.DateTimeTo = New System.Windows.Forms.DateTimePicker
        Me.lblTo = New System.Windows.Forms.Label
        Me.DateTimeFrom = New System.Windows.Forms.DateTimePicker
        Me.lblFrom = New System.Windows.Forms.Label
        Me.pMain = New System.Windows.Forms.Panel
        Me.btnToday = New System.Windows.Forms.Button
        Me.btnShow = New VistaButtonTest.VistaButton
        Me.btnPrev = New VistaButtonTest.VistaButton
        Me.btnNext = New VistaButtonTest.VistaButton
        Me.btnExit = New VistaButtonTest.VistaButton
        Me.btnAmt = New System.Windows.Forms.Button
        Me.btnQty = New System.Windows.Forms.Button
        Me.lblSort = New System.Windows.Forms.Label
        Me.lblMessage = New System.Windows.Forms.Label
        Me.pMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.AllowDrop = True
        Me.CrystalReportViewer1.AutoScroll = True
        Me.CrystalReportViewer1.BackColor = System.Drawing.SystemColors.Control
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrystalReportViewer1.DisplayBackgroundEdge = False
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(368, 24)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.ShowCloseButton = False
        Me.CrystalReportViewer1.ShowGotoPageButton = False
        Me.CrystalReportViewer1.ShowGroupTreeButton = False
        Me.CrystalReportViewer1.ShowParameterPanelButton = False
        Me.CrystalReportViewer1.ShowZoomButton = False
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(368, 696)
        Me.CrystalReportViewer1.TabIndex = 5
        Me.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
        '
        'DateTimeTo
        '
        Me.DateTimeTo.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimeTo.Location = New System.Drawing.Point(136, 256)
        Me.DateTimeTo.Name = "DateTimeTo"
        Me.DateTimeTo.Size = New System.Drawing.Size(192, 29)
        Me.DateTimeTo.TabIndex = 13
        '
        'lblTo
        '
        Me.lblTo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTo.Location = New System.Drawing.Point(64, 256)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(72, 32)
        Me.lblTo.TabIndex = 12
        Me.lblTo.Text = "To"
        '
        'DateTimeFrom
        '
        Me.DateTimeFrom.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimeFrom.Location = New System.Drawing.Point(136, 184)
        Me.DateTimeFrom.Name = "DateTimeFrom"
        Me.DateTimeFrom.Size = New System.Drawing.Size(192, 29)
        Me.DateTimeFrom.TabIndex = 11
        '
        'lblFrom
        '
        Me.lblFrom.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrom.Location = New System.Drawing.Point(64, 184)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(72, 32)
        Me.lblFrom.TabIndex = 10
        Me.lblFrom.Text = "From"
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.SystemColors.Control
        Me.pMain.Controls.Add(Me.btnToday)
        Me.pMain.Controls.Add(Me.btnShow)
        Me.pMain.Controls.Add(Me.btnPrev)
        Me.pMain.Controls.Add(Me.btnNext)
        Me.pMain.Controls.Add(Me.btnExit)
        Me.pMain.Controls.Add(Me.btnAmt)
        Me.pMain.Controls.Add(Me.btnQty)
        Me.pMain.Controls.Add(Me.lblSort)
        Me.pMain.Controls.Add(Me.lblMessage)
        Me.pMain.Controls.Add(Me.CrystalReportViewer1)
        Me.pMain.Controls.Add(Me.DateTimeFrom)
        Me.pMain.Controls.Add(Me.lblFrom)
        Me.pMain.Controls.Add(Me.lblTo)
        Me.pMain.Controls.Add(Me.DateTimeTo)
        Me.pMain.Location = New System.Drawing.Point(0, 0)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(1016, 736)
        Me.pMain.TabIndex = 25
        '
        'btnToday
        '
        Me.btnToday.Location = New System.Drawing.Point(784, 592)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(75, 23)
        Me.btnToday.TabIndex = 85
        Me.btnToday.Text = "Button1"
        Me.btnToday.Visible = False
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.Transparent
        Me.btnShow.BaseColor = System.Drawing.Color.Transparent
        Me.btnShow.ButtonColor = System.Drawing.Color.Transparent
        Me.btnShow.ButtonStyle = VistaButtonTest.VistaButton.Style.TextUnderIcon
        Me.btnShow.ButtonText = "SHOW"
        Me.btnShow.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShow.ForeColor = System.Drawing.Color.Black
        Me.btnShow.Image = CType(resources.GetObject("btnShow.Image"), System.Drawing.Image)
        Me.btnShow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShow.ImageSize = New System.Drawing.Size(90, 72)
        Me.btnShow.Location = New System.Drawing.Point(136, 352)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(144, 112)
        Me.btnShow.TabIndex = 84
        Me.btnShow.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.BaseColor = System.Drawing.Color.Transparent
        Me.btnPrev.ButtonColor = System.Drawing.Color.Transparent
        Me.btnPrev.ButtonStyle = VistaButtonTest.VistaButton.Style.TextUnderIcon
        Me.btnPrev.ButtonText = "PRE DATE"
        Me.btnPrev.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrev.ForeColor = System.Drawing.Color.Black
        Me.btnPrev.Image = CType(resources.GetObject("btnPrev.Image"), System.Drawing.Image)
        Me.btnPrev.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPrev.ImageSize = New System.Drawing.Size(90, 90)
        Me.btnPrev.Location = New System.Drawing.Point(784, 176)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(144, 112)
        Me.btnPrev.TabIndex = 83
        Me.btnPrev.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BaseColor = System.Drawing.Color.Transparent
        Me.btnNext.ButtonColor = System.Drawing.Color.Transparent
        Me.btnNext.ButtonStyle = VistaButtonTest.VistaButton.Style.TextUnderIcon
        Me.btnNext.ButtonText = "NEXT DATE"
        Me.btnNext.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.Black
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNext.ImageSize = New System.Drawing.Size(90, 90)
        Me.btnNext.Location = New System.Drawing.Point(784, 304)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(144, 112)
        Me.btnNext.TabIndex = 82
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.BaseColor = System.Drawing.Color.Transparent
        Me.btnExit.ButtonColor = System.Drawing.Color.Transparent
        Me.btnExit.ButtonStyle = VistaButtonTest.VistaButton.Style.TextUnderIcon
        Me.btnExit.ButtonText = "EXIT"
        Me.btnExit.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExit.ImageSize = New System.Drawing.Size(90, 72)
        Me.btnExit.Location = New System.Drawing.Point(784, 432)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(144, 112)
        Me.btnExit.TabIndex = 81
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnAmt
        '
        Me.btnAmt.BackColor = System.Drawing.Color.LightGray
        Me.btnAmt.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAmt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAmt.Location = New System.Drawing.Point(152, 632)
        Me.btnAmt.Name = "btnAmt"
        Me.btnAmt.Size = New System.Drawing.Size(160, 56)
        Me.btnAmt.TabIndex = 23
        Me.btnAmt.Text = "Amount"
        Me.btnAmt.UseVisualStyleBackColor = False
        Me.btnAmt.Visible = False
        '
        'btnQty
        '
        Me.btnQty.BackColor = System.Drawing.Color.LightGray
        Me.btnQty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQty.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnQty.Location = New System.Drawing.Point(152, 568)
        Me.btnQty.Name = "btnQty"
        Me.btnQty.Size = New System.Drawing.Size(160, 56)
        Me.btnQty.TabIndex = 22
        Me.btnQty.Text = "Quantity"
        Me.btnQty.UseVisualStyleBackColor = False
        Me.btnQty.Visible = False
        '
        'lblSort
        '
        Me.lblSort.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSort.Location = New System.Drawing.Point(16, 576)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.Size = New System.Drawing.Size(104, 40)
        Me.lblSort.TabIndex = 21
        Me.lblSort.Text = "Sort By"
        Me.lblSort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSort.Visible = False
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Firebrick
        Me.lblMessage.Location = New System.Drawing.Point(136, 136)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(192, 23)
        Me.lblMessage.TabIndex = 20
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmRptSales
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ControlBox = False
        Me.Controls.Add(Me.pMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRptSales"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
