Partial Class frmRptDaySum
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents PDate As System.Windows.Forms.Panel
    Friend WithEvents DateTimeTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents DateTimeFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents grpRptMessage As System.Windows.Forms.GroupBox
    Friend WithEvents pgbReport As System.Windows.Forms.ProgressBar
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnAll As VistaButtonTest.VistaButton
    Friend WithEvents btnCredit As VistaButtonTest.VistaButton
    Friend WithEvents btnExit As VistaButtonTest.VistaButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRptDaySum))
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.PDate = New System.Windows.Forms.Panel
        Me.DateTimeTo = New System.Windows.Forms.DateTimePicker
        Me.lblTo = New System.Windows.Forms.Label
        Me.DateTimeFrom = New System.Windows.Forms.DateTimePicker
        Me.lblFrom = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnPrint = New System.Windows.Forms.Button
        Me.pgbReport = New System.Windows.Forms.ProgressBar
        Me.grpRptMessage = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblMessage = New System.Windows.Forms.Label
        Me.pMain = New System.Windows.Forms.Panel
        Me.btnExit = New VistaButtonTest.VistaButton
        Me.btnCredit = New VistaButtonTest.VistaButton
        Me.btnAll = New VistaButtonTest.VistaButton
        Me.PDate.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpRptMessage.SuspendLayout()
        Me.pMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.AllowDrop = True
        Me.CrystalReportViewer1.AutoScroll = True
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(88, 16)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.ShowCloseButton = False
        Me.CrystalReportViewer1.ShowGotoPageButton = False
        Me.CrystalReportViewer1.ShowGroupTreeButton = False
        Me.CrystalReportViewer1.ShowParameterPanelButton = False
        Me.CrystalReportViewer1.ShowZoomButton = False
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(400, 712)
        Me.CrystalReportViewer1.TabIndex = 0
        Me.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
        '
        'PDate
        '
        Me.PDate.Controls.Add(Me.DateTimeTo)
        Me.PDate.Controls.Add(Me.lblTo)
        Me.PDate.Controls.Add(Me.DateTimeFrom)
        Me.PDate.Controls.Add(Me.lblFrom)
        Me.PDate.Location = New System.Drawing.Point(40, 32)
        Me.PDate.Name = "PDate"
        Me.PDate.Size = New System.Drawing.Size(328, 96)
        Me.PDate.TabIndex = 15
        '
        'DateTimeTo
        '
        Me.DateTimeTo.CustomFormat = ""
        Me.DateTimeTo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimeTo.Location = New System.Drawing.Point(64, 56)
        Me.DateTimeTo.Name = "DateTimeTo"
        Me.DateTimeTo.Size = New System.Drawing.Size(256, 26)
        Me.DateTimeTo.TabIndex = 8
        '
        'lblTo
        '
        Me.lblTo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTo.Location = New System.Drawing.Point(8, 56)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(48, 24)
        Me.lblTo.TabIndex = 7
        Me.lblTo.Text = "To"
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateTimeFrom
        '
        Me.DateTimeFrom.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimeFrom.Location = New System.Drawing.Point(64, 8)
        Me.DateTimeFrom.Name = "DateTimeFrom"
        Me.DateTimeFrom.Size = New System.Drawing.Size(256, 26)
        Me.DateTimeFrom.TabIndex = 6
        '
        'lblFrom
        '
        Me.lblFrom.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrom.Location = New System.Drawing.Point(8, 8)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(48, 23)
        Me.lblFrom.TabIndex = 5
        Me.lblFrom.Text = "From"
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PDate)
        Me.GroupBox1.Location = New System.Drawing.Point(547, 49)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(408, 152)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.LightGray
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPrint.Location = New System.Drawing.Point(598, 591)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(88, 72)
        Me.btnPrint.TabIndex = 28
        Me.btnPrint.Text = "Print"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPrint.UseVisualStyleBackColor = False
        Me.btnPrint.Visible = False
        '
        'pgbReport
        '
        Me.pgbReport.Location = New System.Drawing.Point(8, 32)
        Me.pgbReport.Name = "pgbReport"
        Me.pgbReport.Size = New System.Drawing.Size(384, 23)
        Me.pgbReport.TabIndex = 25
        '
        'grpRptMessage
        '
        Me.grpRptMessage.Controls.Add(Me.pgbReport)
        Me.grpRptMessage.Controls.Add(Me.Label4)
        Me.grpRptMessage.Location = New System.Drawing.Point(552, 808)
        Me.grpRptMessage.Name = "grpRptMessage"
        Me.grpRptMessage.Size = New System.Drawing.Size(400, 64)
        Me.grpRptMessage.TabIndex = 26
        Me.grpRptMessage.TabStop = False
        Me.grpRptMessage.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(208, 23)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Loading Report, Please wait..."
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Firebrick
        Me.lblMessage.Location = New System.Drawing.Point(555, 17)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(400, 24)
        Me.lblMessage.TabIndex = 27
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.SystemColors.Control
        Me.pMain.Controls.Add(Me.btnExit)
        Me.pMain.Controls.Add(Me.btnCredit)
        Me.pMain.Controls.Add(Me.btnAll)
        Me.pMain.Controls.Add(Me.CrystalReportViewer1)
        Me.pMain.Controls.Add(Me.lblMessage)
        Me.pMain.Controls.Add(Me.GroupBox1)
        Me.pMain.Controls.Add(Me.btnPrint)
        Me.pMain.Location = New System.Drawing.Point(0, 0)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(1016, 752)
        Me.pMain.TabIndex = 28
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.Control
        Me.btnExit.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnExit.ButtonColor = System.Drawing.Color.White
        Me.btnExit.ButtonText = "EXIT"
        Me.btnExit.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExit.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnExit.Location = New System.Drawing.Point(763, 210)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(120, 80)
        Me.btnExit.TabIndex = 77
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnCredit
        '
        Me.btnCredit.BackColor = System.Drawing.Color.Transparent
        Me.btnCredit.BaseColor = System.Drawing.Color.Transparent
        Me.btnCredit.ButtonColor = System.Drawing.Color.Transparent
        Me.btnCredit.ButtonStyle = VistaButtonTest.VistaButton.Style.Flat
        Me.btnCredit.ButtonText = "CREDIT CARD"
        Me.btnCredit.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCredit.ForeColor = System.Drawing.Color.Black
        Me.btnCredit.Image = CType(resources.GetObject("btnCredit.Image"), System.Drawing.Image)
        Me.btnCredit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCredit.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnCredit.Location = New System.Drawing.Point(547, 348)
        Me.btnCredit.Name = "btnCredit"
        Me.btnCredit.Size = New System.Drawing.Size(144, 112)
        Me.btnCredit.TabIndex = 75
        Me.btnCredit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCredit.Visible = False
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.SystemColors.Control
        Me.btnAll.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnAll.ButtonColor = System.Drawing.Color.White
        Me.btnAll.ButtonText = "Show Report"
        Me.btnAll.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.ForeColor = System.Drawing.Color.Black
        Me.btnAll.Image = CType(resources.GetObject("btnAll.Image"), System.Drawing.Image)
        Me.btnAll.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAll.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnAll.Location = New System.Drawing.Point(626, 210)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(120, 80)
        Me.btnAll.TabIndex = 71
        Me.btnAll.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'frmRptDaySum
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ControlBox = False
        Me.Controls.Add(Me.pMain)
        Me.Controls.Add(Me.grpRptMessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRptDaySum"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PDate.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.grpRptMessage.ResumeLayout(False)
        Me.pMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
