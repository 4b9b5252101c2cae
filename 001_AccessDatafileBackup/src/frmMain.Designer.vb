Partial Class frmMain
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.tbSource = New System.Windows.Forms.TextBox
        Me.bBrowse1 = New System.Windows.Forms.Button
        Me.bBrowseDirs = New System.Windows.Forms.Button
        Me.tbDest = New System.Windows.Forms.TextBox
        Me.lbl1 = New System.Windows.Forms.Label
        Me.tbBackupTime = New System.Windows.Forms.TextBox
        Me.cbAmPm = New System.Windows.Forms.ComboBox
        Me.bStopBackups = New System.Windows.Forms.Button
        Me.icoSysTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cntxSysTray = New System.Windows.Forms.ContextMenu
        Me.mnuShowHide = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.dlgSrcBrowse = New System.Windows.Forms.OpenFileDialog
        Me.dlgDestBrowse = New System.Windows.Forms.FolderBrowserDialog
        Me.timBackupTimer = New System.Timers.Timer
        CType(Me.timBackupTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbSource
        '
        Me.tbSource.Enabled = False
        Me.tbSource.Location = New System.Drawing.Point(6, 9)
        Me.tbSource.Name = "tbSource"
        Me.tbSource.Size = New System.Drawing.Size(274, 20)
        Me.tbSource.TabIndex = 0
        Me.tbSource.Text = "(Source Path)"
        '
        'bBrowse1
        '
        Me.bBrowse1.Location = New System.Drawing.Point(285, 8)
        Me.bBrowse1.Name = "bBrowse1"
        Me.bBrowse1.Size = New System.Drawing.Size(75, 23)
        Me.bBrowse1.TabIndex = 1
        Me.bBrowse1.Text = "Browse"
        '
        'bBrowseDirs
        '
        Me.bBrowseDirs.Location = New System.Drawing.Point(285, 50)
        Me.bBrowseDirs.Name = "bBrowseDirs"
        Me.bBrowseDirs.Size = New System.Drawing.Size(75, 23)
        Me.bBrowseDirs.TabIndex = 3
        Me.bBrowseDirs.Text = "Browse"
        '
        'tbDest
        '
        Me.tbDest.Enabled = False
        Me.tbDest.Location = New System.Drawing.Point(6, 51)
        Me.tbDest.Name = "tbDest"
        Me.tbDest.Size = New System.Drawing.Size(274, 20)
        Me.tbDest.TabIndex = 2
        Me.tbDest.Text = "(Destination Path)"
        '
        'lbl1
        '
        Me.lbl1.Location = New System.Drawing.Point(9, 90)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(106, 23)
        Me.lbl1.TabIndex = 4
        Me.lbl1.Text = "Backup file daily at:"
        '
        'tbBackupTime
        '
        Me.tbBackupTime.Location = New System.Drawing.Point(122, 91)
        Me.tbBackupTime.Name = "tbBackupTime"
        Me.tbBackupTime.Size = New System.Drawing.Size(39, 20)
        Me.tbBackupTime.TabIndex = 5
        Me.tbBackupTime.Text = "12:00"
        '
        'cbAmPm
        '
        Me.cbAmPm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAmPm.Items.AddRange(New Object() {"AM", "PM"})
        Me.cbAmPm.Location = New System.Drawing.Point(161, 91)
        Me.cbAmPm.Name = "cbAmPm"
        Me.cbAmPm.Size = New System.Drawing.Size(45, 21)
        Me.cbAmPm.TabIndex = 6
        '
        'bStopBackups
        '
        Me.bStopBackups.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bStopBackups.ForeColor = System.Drawing.Color.Red
        Me.bStopBackups.Location = New System.Drawing.Point(257, 118)
        Me.bStopBackups.Name = "bStopBackups"
        Me.bStopBackups.Size = New System.Drawing.Size(107, 34)
        Me.bStopBackups.TabIndex = 8
        Me.bStopBackups.Text = "Stop Backups"
        '
        'icoSysTray
        '
        Me.icoSysTray.ContextMenu = Me.cntxSysTray
        Me.icoSysTray.Text = "Database Backup Utility"
        Me.icoSysTray.Visible = True
        '
        'cntxSysTray
        '
        Me.cntxSysTray.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuShowHide, Me.mnuExit})
        '
        'mnuShowHide
        '
        Me.mnuShowHide.DefaultItem = True
        Me.mnuShowHide.Index = 0
        Me.mnuShowHide.Text = "Show App"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 1
        Me.mnuExit.Text = "Exit (Stop Backups)"
        '
        'dlgSrcBrowse
        '
        Me.dlgSrcBrowse.DefaultExt = "mdb"
        Me.dlgSrcBrowse.Filter = "Access Databases|*.mdb"
        Me.dlgSrcBrowse.Title = "Select Database"
        '
        'dlgDestBrowse
        '
        Me.dlgDestBrowse.Description = "Select Main Backup Directory"
        '
        'timBackupTimer
        '
        Me.timBackupTimer.Enabled = True
        Me.timBackupTimer.Interval = 10000
        Me.timBackupTimer.SynchronizingObject = Me
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(366, 154)
        Me.ContextMenu = Me.cntxSysTray
        Me.Controls.Add(Me.bStopBackups)
        Me.Controls.Add(Me.cbAmPm)
        Me.Controls.Add(Me.tbBackupTime)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.bBrowseDirs)
        Me.Controls.Add(Me.tbDest)
        Me.Controls.Add(Me.bBrowse1)
        Me.Controls.Add(Me.tbSource)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(382, 192)
        Me.Name = "frmMain"
        Me.ShowInTaskbar = False
        Me.Text = "Database Backup"
        CType(Me.timBackupTimer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tbSource As System.Windows.Forms.TextBox
    Friend WithEvents bBrowse1 As System.Windows.Forms.Button
    Friend WithEvents tbDest As System.Windows.Forms.TextBox
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents tbBackupTime As System.Windows.Forms.TextBox
    Friend WithEvents cbAmPm As System.Windows.Forms.ComboBox
    Friend WithEvents bBrowseDirs As System.Windows.Forms.Button
    Friend WithEvents bStopBackups As System.Windows.Forms.Button
    Friend WithEvents icoSysTray As System.Windows.Forms.NotifyIcon
    Friend WithEvents cntxSysTray As System.Windows.Forms.ContextMenu 'This is so the icon has a context menu in the system tray.
    Friend WithEvents mnuShowHide As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents dlgSrcBrowse As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgDestBrowse As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents timBackupTimer As System.Timers.Timer

End Class
