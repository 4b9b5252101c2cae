<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRptPer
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
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents btnAll As System.Windows.Forms.Button
    Friend WithEvents PDate As System.Windows.Forms.Panel
    Friend WithEvents DateTimeTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents DateTimeFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents grpRptMessage As System.Windows.Forms.GroupBox
    Friend WithEvents pgbReport As System.Windows.Forms.ProgressBar
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents grpServer As System.Windows.Forms.GroupBox
    Friend WithEvents btnServer1 As System.Windows.Forms.Button
    Friend WithEvents btnServer2 As System.Windows.Forms.Button
    Friend WithEvents btnServer3 As System.Windows.Forms.Button
    Friend WithEvents btnServer4 As System.Windows.Forms.Button
    Friend WithEvents btnServer5 As System.Windows.Forms.Button
    Friend WithEvents btnServer6 As System.Windows.Forms.Button
    Friend WithEvents btnExit As VistaButtonTest.VistaButton
    Friend WithEvents btnServerUp As VistaButtonTest.VistaButton
    Friend WithEvents btnServerDown As VistaButtonTest.VistaButton
    Friend WithEvents btnTickets As VistaButtonTest.VistaButton
    Friend WithEvents btnCommiSplit As VistaButtonTest.VistaButton


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRptPer))
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.PDate = New System.Windows.Forms.Panel
        Me.DateTimeTo = New System.Windows.Forms.DateTimePicker
        Me.lblTo = New System.Windows.Forms.Label
        Me.DateTimeFrom = New System.Windows.Forms.DateTimePicker
        Me.lblFrom = New System.Windows.Forms.Label
        Me.pgbReport = New System.Windows.Forms.ProgressBar
        Me.grpRptMessage = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.pMain = New System.Windows.Forms.Panel
        Me.btnAll = New System.Windows.Forms.Button
        Me.lblMessage = New System.Windows.Forms.Label
        Me.btnCommiSplit = New VistaButtonTest.VistaButton
        Me.btnTickets = New VistaButtonTest.VistaButton
        Me.btnServerDown = New VistaButtonTest.VistaButton
        Me.btnServerUp = New VistaButtonTest.VistaButton
        Me.btnExit = New VistaButtonTest.VistaButton
        Me.grpServer = New System.Windows.Forms.GroupBox
        Me.btnServer5 = New System.Windows.Forms.Button
        Me.btnServer6 = New System.Windows.Forms.Button
        Me.btnServer1 = New System.Windows.Forms.Button
        Me.btnServer2 = New System.Windows.Forms.Button
        Me.btnServer3 = New System.Windows.Forms.Button
        Me.btnServer4 = New System.Windows.Forms.Button
        Me.PDate.SuspendLayout()
        Me.grpRptMessage.SuspendLayout()
        Me.pMain.SuspendLayout()
        Me.grpServer.SuspendLayout()
        Me.SuspendLayout()
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.AllowDrop = True
        Me.CrystalReportViewer1.AutoScroll = True
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(12, 134)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.ShowCloseButton = False
        Me.CrystalReportViewer1.ShowGotoPageButton = False
        Me.CrystalReportViewer1.ShowGroupTreeButton = False
        Me.CrystalReportViewer1.ShowParameterPanelButton = False
        Me.CrystalReportViewer1.ShowRefreshButton = False
        Me.CrystalReportViewer1.ShowZoomButton = False
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(794, 563)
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
        Me.PDate.Location = New System.Drawing.Point(24, 28)
        Me.PDate.Name = "PDate"
        Me.PDate.Size = New System.Drawing.Size(469, 55)
        Me.PDate.TabIndex = 15
        '
        'DateTimeTo
        '
        Me.DateTimeTo.CustomFormat = ""
        Me.DateTimeTo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimeTo.Location = New System.Drawing.Point(289, 17)
        Me.DateTimeTo.Name = "DateTimeTo"
        Me.DateTimeTo.Size = New System.Drawing.Size(162, 26)
        Me.DateTimeTo.TabIndex = 8
        '
        'lblTo
        '
        Me.lblTo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTo.Location = New System.Drawing.Point(235, 19)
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
        Me.DateTimeFrom.Location = New System.Drawing.Point(57, 17)
        Me.DateTimeFrom.Name = "DateTimeFrom"
        Me.DateTimeFrom.Size = New System.Drawing.Size(162, 26)
        Me.DateTimeFrom.TabIndex = 6
        '
        'lblFrom
        '
        Me.lblFrom.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrom.Location = New System.Drawing.Point(3, 17)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(48, 23)
        Me.lblFrom.TabIndex = 5
        Me.lblFrom.Text = "From"
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.SystemColors.Control
        Me.pMain.Controls.Add(Me.btnAll)
        Me.pMain.Controls.Add(Me.lblMessage)
        Me.pMain.Controls.Add(Me.PDate)
        Me.pMain.Controls.Add(Me.btnCommiSplit)
        Me.pMain.Controls.Add(Me.btnTickets)
        Me.pMain.Controls.Add(Me.btnServerDown)
        Me.pMain.Controls.Add(Me.btnServerUp)
        Me.pMain.Controls.Add(Me.btnExit)
        Me.pMain.Controls.Add(Me.grpServer)
        Me.pMain.Controls.Add(Me.CrystalReportViewer1)
        Me.pMain.Location = New System.Drawing.Point(0, 0)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(1016, 752)
        Me.pMain.TabIndex = 28
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.btnAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.ForeColor = System.Drawing.Color.Black
        Me.btnAll.Location = New System.Drawing.Point(820, 555)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(160, 56)
        Me.btnAll.TabIndex = 104
        Me.btnAll.Text = "All"
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.Location = New System.Drawing.Point(24, 97)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(469, 23)
        Me.lblMessage.TabIndex = 91
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCommiSplit
        '
        Me.btnCommiSplit.BackColor = System.Drawing.Color.Transparent
        Me.btnCommiSplit.BaseColor = System.Drawing.Color.Cyan
        Me.btnCommiSplit.ButtonColor = System.Drawing.Color.MidnightBlue
        Me.btnCommiSplit.ButtonText = "Commission Split"
        Me.btnCommiSplit.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCommiSplit.GlowColor = System.Drawing.Color.White
        Me.btnCommiSplit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCommiSplit.ImageSize = New System.Drawing.Size(90, 72)
        Me.btnCommiSplit.Location = New System.Drawing.Point(697, 27)
        Me.btnCommiSplit.Name = "btnCommiSplit"
        Me.btnCommiSplit.Size = New System.Drawing.Size(169, 56)
        Me.btnCommiSplit.TabIndex = 87
        '
        'btnTickets
        '
        Me.btnTickets.BackColor = System.Drawing.Color.Transparent
        Me.btnTickets.BaseColor = System.Drawing.Color.Cyan
        Me.btnTickets.ButtonColor = System.Drawing.Color.MidnightBlue
        Me.btnTickets.ButtonText = "Tickets"
        Me.btnTickets.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTickets.GlowColor = System.Drawing.Color.White
        Me.btnTickets.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTickets.ImageSize = New System.Drawing.Size(90, 72)
        Me.btnTickets.Location = New System.Drawing.Point(512, 27)
        Me.btnTickets.Name = "btnTickets"
        Me.btnTickets.Size = New System.Drawing.Size(169, 56)
        Me.btnTickets.TabIndex = 86
        '
        'btnServerDown
        '
        Me.btnServerDown.BackColor = System.Drawing.SystemColors.Control
        Me.btnServerDown.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnServerDown.ButtonColor = System.Drawing.Color.Transparent
        Me.btnServerDown.ButtonText = ""
        Me.btnServerDown.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServerDown.ForeColor = System.Drawing.Color.Black
        Me.btnServerDown.Image = CType(resources.GetObject("btnServerDown.Image"), System.Drawing.Image)
        Me.btnServerDown.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnServerDown.ImageSize = New System.Drawing.Size(50, 50)
        Me.btnServerDown.Location = New System.Drawing.Point(906, 617)
        Me.btnServerDown.Name = "btnServerDown"
        Me.btnServerDown.Size = New System.Drawing.Size(80, 80)
        Me.btnServerDown.TabIndex = 85
        Me.btnServerDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnServerUp
        '
        Me.btnServerUp.BackColor = System.Drawing.SystemColors.Control
        Me.btnServerUp.BaseColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnServerUp.ButtonColor = System.Drawing.Color.Transparent
        Me.btnServerUp.ButtonText = ""
        Me.btnServerUp.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServerUp.ForeColor = System.Drawing.Color.Black
        Me.btnServerUp.Image = CType(resources.GetObject("btnServerUp.Image"), System.Drawing.Image)
        Me.btnServerUp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnServerUp.ImageSize = New System.Drawing.Size(50, 50)
        Me.btnServerUp.Location = New System.Drawing.Point(820, 617)
        Me.btnServerUp.Name = "btnServerUp"
        Me.btnServerUp.Size = New System.Drawing.Size(80, 80)
        Me.btnServerUp.TabIndex = 84
        Me.btnServerUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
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
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExit.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnExit.Location = New System.Drawing.Point(900, 12)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 80)
        Me.btnExit.TabIndex = 83
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'grpServer
        '
        Me.grpServer.Controls.Add(Me.btnServer5)
        Me.grpServer.Controls.Add(Me.btnServer6)
        Me.grpServer.Controls.Add(Me.btnServer1)
        Me.grpServer.Controls.Add(Me.btnServer2)
        Me.grpServer.Controls.Add(Me.btnServer3)
        Me.grpServer.Controls.Add(Me.btnServer4)
        Me.grpServer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpServer.Location = New System.Drawing.Point(812, 134)
        Me.grpServer.Name = "grpServer"
        Me.grpServer.Size = New System.Drawing.Size(183, 415)
        Me.grpServer.TabIndex = 43
        Me.grpServer.TabStop = False
        Me.grpServer.Text = "Employees"
        '
        'btnServer5
        '
        Me.btnServer5.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.btnServer5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServer5.ForeColor = System.Drawing.Color.Black
        Me.btnServer5.Location = New System.Drawing.Point(8, 280)
        Me.btnServer5.Name = "btnServer5"
        Me.btnServer5.Size = New System.Drawing.Size(160, 56)
        Me.btnServer5.TabIndex = 102
        Me.btnServer5.UseVisualStyleBackColor = False
        '
        'btnServer6
        '
        Me.btnServer6.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.btnServer6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServer6.ForeColor = System.Drawing.Color.Black
        Me.btnServer6.Location = New System.Drawing.Point(8, 344)
        Me.btnServer6.Name = "btnServer6"
        Me.btnServer6.Size = New System.Drawing.Size(160, 56)
        Me.btnServer6.TabIndex = 103
        Me.btnServer6.UseVisualStyleBackColor = False
        '
        'btnServer1
        '
        Me.btnServer1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.btnServer1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServer1.ForeColor = System.Drawing.Color.Black
        Me.btnServer1.Location = New System.Drawing.Point(8, 24)
        Me.btnServer1.Name = "btnServer1"
        Me.btnServer1.Size = New System.Drawing.Size(160, 56)
        Me.btnServer1.TabIndex = 98
        Me.btnServer1.UseVisualStyleBackColor = False
        '
        'btnServer2
        '
        Me.btnServer2.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.btnServer2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServer2.ForeColor = System.Drawing.Color.Black
        Me.btnServer2.Location = New System.Drawing.Point(8, 90)
        Me.btnServer2.Name = "btnServer2"
        Me.btnServer2.Size = New System.Drawing.Size(160, 56)
        Me.btnServer2.TabIndex = 99
        Me.btnServer2.UseVisualStyleBackColor = False
        '
        'btnServer3
        '
        Me.btnServer3.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.btnServer3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServer3.ForeColor = System.Drawing.Color.Black
        Me.btnServer3.Location = New System.Drawing.Point(8, 152)
        Me.btnServer3.Name = "btnServer3"
        Me.btnServer3.Size = New System.Drawing.Size(160, 56)
        Me.btnServer3.TabIndex = 100
        Me.btnServer3.UseVisualStyleBackColor = False
        '
        'btnServer4
        '
        Me.btnServer4.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.btnServer4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServer4.ForeColor = System.Drawing.Color.Black
        Me.btnServer4.Location = New System.Drawing.Point(8, 216)
        Me.btnServer4.Name = "btnServer4"
        Me.btnServer4.Size = New System.Drawing.Size(160, 56)
        Me.btnServer4.TabIndex = 97
        Me.btnServer4.UseVisualStyleBackColor = False
        '
        'frmRptPer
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
        Me.Name = "frmRptPer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PDate.ResumeLayout(False)
        Me.grpRptMessage.ResumeLayout(False)
        Me.pMain.ResumeLayout(False)
        Me.grpServer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
