<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackupNotice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblBackingUp As System.Windows.Forms.Label
    Friend WithEvents barCopyProgress As System.Windows.Forms.ProgressBar

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblBackingUp = New System.Windows.Forms.Label
        Me.barCopyProgress = New System.Windows.Forms.ProgressBar
        Me.SuspendLayout()
        '
        'lblBackingUp
        '
        Me.lblBackingUp.Location = New System.Drawing.Point(7, 7)
        Me.lblBackingUp.Name = "lblBackingUp"
        Me.lblBackingUp.Size = New System.Drawing.Size(218, 32)
        Me.lblBackingUp.TabIndex = 0
        Me.lblBackingUp.Text = "Please wait while the Backup Utility copies your database file..."
        '
        'barCopyProgress
        '
        Me.barCopyProgress.Location = New System.Drawing.Point(9, 43)
        Me.barCopyProgress.Name = "barCopyProgress"
        Me.barCopyProgress.Size = New System.Drawing.Size(212, 23)
        Me.barCopyProgress.TabIndex = 1
        '
        'frmBackupNotice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(231, 76)
        Me.ControlBox = False
        Me.Controls.Add(Me.barCopyProgress)
        Me.Controls.Add(Me.lblBackingUp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmBackupNotice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Copying File"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
End Class
