Imports System.IO
Imports System.Reflection

Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Declarations "

    Private clsReg As clsReg
    Private clsLog As clsLogging
    Private icoMe As System.Drawing.Icon
    Private fLoadingSettings As Boolean = False
    Dim strSrcFile As String
    Dim strDestFile As String
    Dim datBackupTime As Date
    Dim fAppVisible As Boolean = True
    Dim datLastBackupDate As Date
    ''' <summary>
    ''' Keeps track of whether the user has turned off the backups.
    ''' </summary>
    Dim fBackupsPaused As Boolean = False
    Dim fBackedUp As Boolean = False
    Dim fBackupErrors As Boolean = False

#End Region

#Region " Properties "

    Private Property AppVisible() As Boolean
        Get
            Return fAppVisible
        End Get
        Set(ByVal Value As Boolean)
            fAppVisible = Value
            If fAppVisible = True Then
                ' Opacity runs from 0 to 1, and larger values are treated as fully opaque.
                Me.Opacity = 100 'Show the window.
                Me.ShowInTaskbar = True 'Put it back on the taskbar.
                icoSysTray.Visible = False 'Hide the system tray icon.
                mnuShowHide.Text = "Hide" 'Put "Hide" in the system tray menu.
            Else
                ' The window is made invisible rather than hidden, and it stays open behind the
                ' tray icon.
                Me.Opacity = 0 'Hide the window.
                Me.ShowInTaskbar = False 'Hide it from the taskbar.
                icoSysTray.Visible = True 'Show the system tray icon.
                mnuShowHide.Text = "Show" 'Put "Show" in the system tray menu.
            End If
        End Set
    End Property

    Private WriteOnly Property SrcPath() As String
        Set(ByVal Value As String)
            Me.strSrcFile = Value
            tbSource.Text = strSrcFile
            clsReg.SourcePath = strSrcFile
            ' Changing the source clears the error flag so the next tick tries again. The file
            ' name in strDestFile stays the same until the date folder is rebuilt or a destination
            ' is picked again.
            Me.fBackupErrors = False 'Reset this to false.  Options changed.
        End Set
    End Property

    Private WriteOnly Property DestPath() As String
        Set(ByVal Value As String)
            Me.strDestFile = Value
            tbDest.Text = strDestFile
            clsReg.DestPath = strDestFile
            ' Clearing the flag lets a destination that failed before be tried on the next tick.
            Me.fBackupErrors = False 'Reset this to false.  Options changed.
        End Set
    End Property

    Private WriteOnly Property BackupTime() As Date
        Set(ByVal Value As Date)
            datBackupTime = Value

            'Set the backed up flag to false if we have backed up already,
            'but are changing the backup time in the future.  We don't want
            'it to backup again, but we want it to backup tomorrow.
            If datBackupTime.TimeOfDay.Ticks > Now.TimeOfDay.Ticks Then
                ' The new time is still ahead today, so both guards are cleared and a copy will
                ' run today. A time that has already passed leaves the guards alone, so a finished
                ' backup is not repeated today.
                fBackedUp = False
                datLastBackupDate = Nothing 'Set it to nothing.  It's irrelevant until it gets a value again.
            End If

            clsReg.BackupTime = datBackupTime
        End Set
    End Property

#End Region

#Region " Methods "

    Public Sub New()
        MyBase.New()

        ' While this is True, the TextChanged and SelectedIndexChanged handlers return at once.
        ' Setting the controls during startup therefore does not write the time back to the
        ' registry.
        fLoadingSettings = True
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Dim assemThis = [Assembly].GetExecutingAssembly
        ' This name must match the embedded resource exactly, including its namespace prefix.
        icoMe = New System.Drawing.Icon(assemThis.GetManifestResourceStream("AccessDatafileBackup.backup.ico"))
        Me.Icon = icoMe
        icoSysTray.Icon = icoMe

        clsReg = New clsReg
        strSrcFile = clsReg.SourcePath
        strDestFile = clsReg.DestPath
        datBackupTime = clsReg.BackupTime
        clsLog = New clsLogging(strDestFile)

        tbSource.Text = strSrcFile
        tbDest.Text = strDestFile
        ' This raises the time and AM/PM change events, which fLoadingSettings suppresses.
        SetTimeControls(datBackupTime)


        'This tells it to do the settings changes.
        fLoadingSettings = False

        ' This overrides the designer, which starts with the tray icon shown and no taskbar entry.
        AppVisible = True
    End Sub

    Private Sub SetTimeControls(ByVal datTime As Date)
        ' ToShortTimeString is expected to end in " AM" or " PM". For example, 9:30 PM becomes
        ' "9:30 PM", and removing the last three characters leaves "9:30".
        Dim strTime As String = datTime.ToShortTimeString

        'Set the AM/PM portion of the time.
        If datTime.Hour < 12 Then cbAmPm.SelectedItem = "AM" Else cbAmPm.SelectedItem = "PM"

        'This removes the AM/PM from the textbox.
        strTime = strTime.Remove(strTime.Length - 3, 3)
        tbBackupTime.Text = strTime
    End Sub

#End Region

#Region " Handlers "

    Private Sub bStopBackups_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bStopBackups.Click
        ' Stopping the timer is the whole pause. Restarting it does not clear datLastBackupDate,
        ' so a backup already made today is not repeated.
        If fBackupsPaused = False Then
            'Stop the timer from the dialog and change the settings.
            timBackupTimer.Stop()
            fBackupsPaused = True
            bStopBackups.Text = "Restart Backups"
            bStopBackups.ForeColor = Color.DarkBlue

            'Post our change in the log.
            clsLog.NewLogEntry(Now, "Backups were turned off manually.")
        Else
            'Restart the timer and set it back up to its original state.
            timBackupTimer.Start()
            fBackupsPaused = False
            bStopBackups.Text = "Stop Backups"
            bStopBackups.ForeColor = Color.Red

            'Post our change in the log.
            clsLog.NewLogEntry(Now, "Backups were turned back on manually.")
        End If
    End Sub

    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        'Write a log entry about closing the application.
        clsLog.NewLogEntry(Now, "Backup application closed manually.")
        'Close the application.
        Application.Exit()
    End Sub

    Private Sub mnuShowHide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuShowHide.Click
        If AppVisible = True Then
            AppVisible = False
        Else
            AppVisible = True
        End If
    End Sub

    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'Keeps the system from updating registry settings during the closing process.
        '(The time string gets changed and backup time is lost.)
        fLoadingSettings = True

        'This makes sure we don't get the icon staying in the system tray
        '(even though it isn't showing) after the application unexpectedly closes.
        'It happens when you minimize and close with alt+F4 or the Exit option on the File menu in VB.
        icoSysTray.Dispose()
    End Sub

    Private Sub bBrowse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bBrowse1.Click
        'Sets the initial directory for the browsing dialog.
        dlgSrcBrowse.InitialDirectory = Path.GetDirectoryName(strSrcFile)
        dlgSrcBrowse.ShowDialog()
    End Sub

    Private Sub dlgSrcBrowse_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dlgSrcBrowse.FileOk
        'Manages the new source file name.
        Dim strPath As String = dlgSrcBrowse.FileName
        SrcPath = strPath

        'Post our change in the log, turn off the flag (if necessary) and allow backups to continue.
        clsLog.NewLogEntry(Now, "Source path changed.")
    End Sub

    ''' <summary>
    ''' Elapsed runs on the form's thread because the designer sets SynchronizingObject to this
    ''' form, and the interval is 10000 ms, so this is checked every 10 seconds. The timer is
    ''' stopped first so that a MessageBox or a long copy never lets a second tick start. Every exit
    ''' path below must call Start again, or backups end until the user restarts them.
    ''' </summary>
    Private Sub timBackupTimer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles timBackupTimer.Elapsed
        'Stop the timer and see whether it's time to back up.
        'Then turn it back on.
        timBackupTimer.Stop()

        'Previously, the date was cleared out when the backups had been manually stopped by the user.
        'Now that has been changed to a check of the date.  If they match up, it has backed
        'up already.  If not, then either one was manually batched or the application has been
        'turned off and on.  It should back up in that case.
        If datLastBackupDate.Date = Now.Date Then
            timBackupTimer.Start()
            Exit Sub
        End If

        'Check and see if the date has changed in the Destination Path.
        'If so, update the Destination Path.
        Dim strDir As String = New DirectoryInfo(Path.GetDirectoryName(strDestFile)).Name
        ' The date folder name is month-day-year with no zero padding. For example, month 3 and
        ' day 7 give "3-7-" followed by the four-digit year.
        If strDir <> Now.Month.ToString & "-" & Now.Day.ToString & "-" & Now.Year.ToString Then
            ' This assumes strDestFile is always main folder\date folder\file. It keeps the main
            ' folder, swaps in today's date folder and takes the file name from the current
            ' source.
            Dim strNewDest As String = New DirectoryInfo(Path.GetDirectoryName(Me.strDestFile)).Parent.FullName & "\" & Now.Month.ToString & "-" & Now.Day.ToString & "-" & Now.Year.ToString & "\" & Path.GetFileName(Me.strSrcFile)
            ' This is assigned directly rather than through DestPath, so tbDest and the registry
            ' keep the earlier date folder. Later ticks work from this field.
            strDestFile = strNewDest

            'Turn off the backed up and the error flag (if necessary).
            If fBackedUp = True Then fBackedUp = False
            If fBackupErrors = True Then fBackupErrors = False
        End If

        'These are both date objects.  It here checks to see whether the DATE is working,
        'not the TIME.  Since the time is equal, regardless of the date, they should
        'always be less (Less in the case that the backup is at the same time.  To stop
        'the backup process when less than or equal, leave the greater than or equal in.
        'If we use TimeOfDay.Ticks instead, we don't have to worry about dates.
        If Now.TimeOfDay.Ticks > datBackupTime.TimeOfDay.Ticks Then
            'IsTime is true when the datBackupTime has been reached
            'and passed since the start of the day.
            'We back up in this case.

            'Check to see if we have backed up.  If so, don't back up.
            If fBackedUp = True Then
                timBackupTimer.Start()
                Exit Sub
            End If

            'Check for errors.  If so, don't back up.
            If fBackupErrors Then
                timBackupTimer.Start()
                Exit Sub
            End If
            clsLog.NewLogEntry(Now, "Backup started.")

            'Check to see if the file (source) exists.
            If Not IO.File.Exists(strSrcFile) Then
                ' fBackupErrors keeps this message from coming back every 10 seconds.
                fBackupErrors = True 'Stop backups from occurring.
                clsLog.NewLogEntry(Now, "BACKUP ERROR! Source file not found!")
                'Can't backup!
                'Display a message.
                MessageBox.Show("An error occurred.  The Source File was not found at time of backup.", Application.ProductName & " - No Database File Found!", MessageBoxButtons.OK, MessageBoxIcon.Error)

                'Restart the timer and exit this procedure.
                timBackupTimer.Start()
                Exit Sub
            End If

            'Make sure the Destination Path exists.
            If Not Directory.Exists(Path.GetDirectoryName(strDestFile)) Then
                Dim diDest As DirectoryInfo
                'Create a DirectoryInfo for the destination folder.
                diDest = New DirectoryInfo(Path.GetDirectoryName(strDestFile))

                'Check to see if the main backup directory exists.
                If Not Directory.Exists(diDest.Parent.FullName) Then
                    'Create a log entry (Backup can't happen if there isn't a main backup directory.)
                    clsLog.NewLogEntry(Now, "BACKUP ERROR! Main backup directory not found; destination path invalid!")

                    'Since we set fBackupErrors = True, the next block doesn't throw two errors.
                    fBackupErrors = True

                    MessageBox.Show("No main backup directory found.  Destination path invalid.", Application.ProductName & " - Destination Path Invalid!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    timBackupTimer.Start()
                    Exit Sub
                Else 'If so, create it.
                    'Create the new directory.
                    diDest.Create()
                    'Release the handle on the directory.
                    diDest = Nothing
                End If
            End If

            'Detect whether the file is locked.
            Dim fsTest As System.IO.FileStream
            ' File.Open with only a FileMode asks for read/write access with no sharing. It fails
            ' if any other process has the database open, and that failure is treated as a lock.
            Try
                'Try to open up the file.
                fsTest = System.IO.File.Open(strSrcFile, IO.FileMode.Open)
                'Close the handle if it works.
                fsTest.Close()
                'Drop the handle.
                fsTest = Nothing
            Catch ex As Exception
                ' Any exception here is reported as a lock. fBackupErrors then blocks retries
                ' until a path changes or the date folder rolls over.
                fBackupErrors = True 'Stop backups from occurring.
                clsLog.NewLogEntry(Now, "BACKUP ERROR! Database file locked; could not be copied!")
                'Couldn't open it; file is locked.
                'Display a message in this case.
                MessageBox.Show("The database file is locked and cannot be copied!", Application.ProductName & " - Cannot Backup File!", MessageBoxButtons.OK, MessageBoxIcon.Error)

                'Restart the timer and exit this procedure.
                timBackupTimer.Start()
                Exit Sub
            End Try

            'Create a new instance of the frmBackup dialog
            'so that we can show how far along the progress is.
            Dim frmBackup As New frmBackupNotice
            Dim fsSrc As IO.FileStream = Nothing
            Dim fsDest As IO.FileStream = Nothing

            'Perform the file copy process.
            Try
                'Have to do the backup with a streaming operation (instead of simple File.Copy)
                'since we wanted to include an Explorer updated progress bar, which is not standard.
                'Display the backup progress dialog.
                frmBackup.Show()
                'By updating the dialog, we allow the text to show immediately.
                frmBackup.Refresh()

                'Create file streams.
                'Create a FileInfo object for the source file.
                Dim fiSrc As New FileInfo(Me.strSrcFile)
                'Create a stream to the source file and open it.

                ' OpenRead shares the file for reading, so the lock test above is the only check
                ' that no one is writing to it.
                fsSrc = fiSrc.OpenRead

                'Delete the destination file if it exists.
                'We don't have an error if the destination file exists;
                'we are just going to overwrite it.  The only reason this
                'should happen is from a batched, manual backup on the
                'same day.
                If IO.File.Exists(strDestFile) Then
                    Try
                        IO.File.Delete(strDestFile)
                    Catch ex As Exception
                        fsSrc.Close()
                        frmBackup.Close()

                        fBackupErrors = True
                        clsLog.NewLogEntry(Now, "BACKUP ERROR! Error deleting file that was to be overwritten!")
                        MessageBox.Show("An error occurred while deleting a file that was to be overwritten.  This backup cannot continue.", "Backup Failed!", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        'Restart the timer and exit this procedure.
                        timBackupTimer.Start()
                        Exit Sub
                    End Try
                End If


                'Create a stream to the destination file and open it.
                ' File.Create opens the new file for writing right away.
                fsDest = IO.File.Create(strDestFile) '.Create() automatically opens the stream.

                ' The copy runs a byte at a time, and the loop ends when the destination length
                ' reaches the source length. A zero-length source skips the loop, which also
                ' avoids dividing by zero below.
                Do Until fsDest.Length = fsSrc.Length
                    'Write the new file at each point the old one is read.
                    fsDest.WriteByte(fsSrc.ReadByte)
                    'Update the progress bar to show the full progress of the file
                    'size, not percentage.  (Due to the large file size, my OS kept
                    'saying "an hour to go," and I figured if I made it true a 
                    'percentage it would help compensate.)
                    'These can always just be changed back to Position and Length, respectively, if they are wanted.
                    frmBackup.barCopyProgress.Value = fsSrc.Position / fsSrc.Length * 100

                    'Update the bar right after having set its value.  If we let VB handle the updating,
                    'it will wait until it is done with what its doing before trying to update the bar
                    'visually.  This results in simply rendering the final value and missing the
                    'animation.
                    frmBackup.barCopyProgress.Update()
                Loop

                'Close the files.
                fsDest.Close()
                fsSrc.Close()

                'Release the source file information.
                fiSrc = Nothing

                'Unload the Backup In Progress dialog.
                'It seems a little dodgy that we do it this way instead of putting
                'the window into a separate thread and passing messages back and forth.
                'However, that is an answer if this isn't enough.
                'I've heard of the way that I do it working, namely, it locks up the
                'GUI while the code is still running and doesn't update information
                'on the form.  However, since I have it updating as we go, it doesn't 
                'seem to have these problems.
                frmBackup.Close()
            Catch ex As Exception
                If fsDest IsNot Nothing Then fsDest.Close()
                If fsSrc IsNot Nothing Then fsSrc.Close()
                'Unload the Backup In Progress dialog.
                'It seems a little dodgy that we do it this way instead of putting
                'the window into a separate thread and passing messages back and forth.
                'However, that is an answer if this isn't enough.
                'I've heard of the way that I do it working, namely, it locks up the
                'GUI while the code is still running and doesn't update information
                'on the form.  However, since I have it updating as we go, it doesn't 
                'seem to have these problems.
                frmBackup.Close()

                ' A failed copy blocks further attempts the same way a missing source or a locked
                ' file does.
                fBackupErrors = True 'Stop backups from occurring.
                clsLog.NewLogEntry(Now, "BACKUP ERROR! Error copying file to destination directory!")

                'An error copying the file happened.  Alert the user.
                MessageBox.Show("An error has occurred while copying the file.  Backup cannot continue!", Application.ProductName & " - Error Backing Up File!", MessageBoxButtons.OK, MessageBoxIcon.Error)

                'Restart the timer and exit this procedure.
                timBackupTimer.Start()
                Exit Sub
            End Try

            'Set the last backup flag to true and write it to a registry setting that persists after closing.
            'We can use the OnLoad registry setting to put it into a variable at startup that tells
            'whether or not we need to back up again (to prevent two automatic backups in
            'a day for the same backed up time; i.e., backup gets put every 12:00 PM [persistent], and we
            'have a backup that gets put overnight if we turn the machine back on with the
            'current code [not persistent].
            'On second thought, it is infinitely more efficient to just make sure we
            'write a log entry some where and check it as we go.

            'Make this auto-backup stop happen.
            'A wee bit more discussion on this flag:
            'It just tracks whether the backup has taken place today.
            'This gives the program the leeway to allow unlimited backups, whenever the backup
            'needs to take place today.  Having a backup time change and/or manually turned
            'off backups will turn this bolean flag back to false so that the program will
            'back up again today.
            fBackedUp = True
            ' This sets the guard that the date check at the top of this handler reads on
            ' every later tick today.
            datLastBackupDate = Now

            'Log our sucess.
            clsLog.NewLogEntry(Now, "Backup successfully completed from '" & strSrcFile & "' to '" & strDestFile & "'!")

            'Timers are always run on an interval the same time each day.
            'As a result, it would be impossible to backup in the same instance
            'more than once, due to how computers wait for their times.
            'Therefore, we don't need separate flags for when the pause backup
            'feature is implemented and users change the backup time to a time
            'that has already passed.
            timBackupTimer.Start()

            'Show that the backup was completed.
            MessageBox.Show("Backup for " & Now.ToShortDateString & " completed at " & Now.ToShortTimeString & ".", Application.ProductName & " - Backup Completed!", MessageBoxButtons.OK)
        Else
            'Not time yet; keep checking.
            timBackupTimer.Start()
        End If
    End Sub

    Private Sub bBrowseDirs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bBrowseDirs.Click
        dlgDestBrowse.ShowDialog()
        ' If the dialog is cancelled, SelectedPath keeps any earlier choice. The routine returns
        ' only when no folder has ever been chosen, since VB treats Nothing and "" as equal here.
        If dlgDestBrowse.SelectedPath = Nothing Then Exit Sub
        ' This builds the same main\date\file layout that the timer handler depends on when it
        ' changes the date folder.
        Dim strDest As String = dlgDestBrowse.SelectedPath & "\" & Now.Month.ToString & "-" & Now.Day.ToString & "-" & Now.Year.ToString & "\" & Path.GetFileName(Me.strSrcFile)
        DestPath = strDest

        'Post our change in the log, turn off the flag (if necessary) and allow backups to continue.
        clsLog.NewLogEntry(Now, "Destination path changed.")
    End Sub

    Private Sub tbBackupTime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbBackupTime.TextChanged
        ' Also skipped after Closing sets the flag.
        If fLoadingSettings = True Then Exit Sub

        'Manages a new backup time.
        'This uses a date object to convert the string
        'into the right format.  It can be converted against the OnLoad
        'object setting caught in the Load state of the application (in paren
        'above) to make sure it doesn't write the time in every time we open.
        'This is how we solve our OnClose object writing with a DateTime object
        'to be used with string comparison.

        Dim strDate As String = tbBackupTime.Text & " " & cbAmPm.SelectedItem

        'Make sure we can create a DateTime object out of the string.
        Try
            ' This runs on every keystroke, so it sees partly typed text as well as complete
            ' times.
            Dim datTester As Date = CDate(strDate)
        Catch ex As Exception
            'We need the time in a different format.
            'Just drop it here.  The user is notified when
            'leaving the box and can type in the correct format.
            tbBackupTime.Focus()
            Exit Sub
        End Try

        'Compare it.  If it is different, push the new time.
        If strDate <> datBackupTime.ToShortTimeString Then
            ' CDate of a time-only string gives that time on the minimum date. Only its TimeOfDay
            ' is used later.
            BackupTime = CDate(strDate)

            'Post our change in the log.
            clsLog.NewLogEntry(Now, "Backup time changed.")
        End If
    End Sub

    Private Sub tbBackupTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbBackupTime.Leave
        If fLoadingSettings = True Then Exit Sub
        If Not IsDate(tbBackupTime.Text & " " & cbAmPm.SelectedItem) Then
            MessageBox.Show("The time you entered is incorrect.  Please make sure it is in the format of ##:##.", "Incorrect Date Format!", MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub cbAmPm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAmPm.SelectedIndexChanged
        If fLoadingSettings = True Then Exit Sub

        'Manages a new backup time.
        'This uses a date object to convert the string
        'into the right format.  It can be converted against the OnLoad
        'object setting caught in the Load state of the application (in paren
        'above) to make sure it doesn't write the time in every time we open.
        'This is how we solve our OnClose object writing with a DateTime object
        'to be used with string comparison.

        Dim strDate As String = tbBackupTime.Text & " " & cbAmPm.SelectedItem

        'Compare it.  If it is different, push the new time.
        If IsDate(strDate) AndAlso strDate <> datBackupTime.ToShortDateString Then
            ' Unlike the text box handler, this writes no log entry.
            BackupTime = CDate(strDate)
        End If
    End Sub

#End Region

End Class
