Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' Each job of the backup utility run through frmMain, clsReg and clsLogging, in a temp folder,
''' with the settings the test needs written to the per-user registry first and removed after.
''' </summary>
Public Class BackupTests
    Implements IDisposable

    ''' <summary>
    ''' Each instance of the class gets its own temp folder, so no test sees another's backups, log
    ''' or dated folders; Dispose deletes it.
    ''' </summary>
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "adb-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly MainDir As String = Path.Combine(Root, "bk")
    Private ReadOnly Source As String = Path.Combine(Root, "db", "CalteRioDB.mdb")
    ''' <summary>
    ''' Month, day and year without leading zeros, joined by hyphens: the dated folder name the
    ''' tests expect the form to build under the main folder.
    ''' </summary>
    Private ReadOnly Today As String = Now.Month & "-" & Now.Day & "-" & Now.Year
    ''' <summary>
    ''' The settings the constructor writes here are the ones the assertions read back to see what
    ''' the form stored.
    ''' </summary>
    Private ReadOnly Reg As RegistryKey = Application.UserAppDataRegistry
    'Captions of the message boxes answered so far.
    Private ReadOnly Answered As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer ticks through whatever message loop is running on this thread,
    ''' including the modal loop of an open message box, so it can close that box while the test is
    ''' blocked in the handler that opened it.
    ''' </summary>
    Private WithEvents Answer As Timer
    Private frm As frmMain

    ''' <summary>
    ''' The seeded bytes give a source with fixed content that a copy can be compared with byte for
    ''' byte.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(MainDir)
        Directory.CreateDirectory(Path.GetDirectoryName(Source))
        Dim bytes(4999) As Byte
        Call New Random(7).NextBytes(bytes)
        File.WriteAllBytes(Source, bytes)
        Reg.SetValue("SourcePath", Source)
        ' The stored destination names an old dated folder, which the form is expected to replace
        ' with today's (see Job1 and the rollover rule).
        Reg.SetValue("DestPath", MainDir & "\1-1-2000\CalteRioDB.mdb")
        ' Midnight has already passed at any time of day, so the first Tick finds the backup due.
        Reg.SetValue("BackupTime", "12:00 AM")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The backup timer is stopped before the form is disposed so no Elapsed arrives during or
        ' after disposal.
        If frm IsNot Nothing Then StopTimer() : frm.Dispose()
        If Answer IsNot Nothing Then Answer.Dispose()
        For Each name In {"SourcePath", "DestPath", "BackupTime"}
            ' With False, a value that is already gone raises no error.
            Reg.DeleteValue(name, False)
        Next
        Directory.Delete(Root, True)
    End Sub

#Region " Helpers "

    'Closes each message box (or dialog) that opens on this thread, noting its caption.
    Private Sub Answering()
        Answer = New Timer With {.Interval = 100}
        Answer.Start()
    End Sub

    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles Answer.Tick
        ' The list is copied first because closing a form changes Application.OpenForms while it
        ' is being walked.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
            Answered.Add(f.Text)
            f.Close()
        Next
    End Sub

    Private Sub Open()
        ' The answering timer runs before the form exists, so any box a handler shows later is
        ' closed. The form's own backup timer is stopped at once, so only Tick drives backups.
        Answering()
        frm = New frmMain
        StopTimer()
    End Sub

    'The 10-second timer is driven by hand here.
    Private Sub StopTimer()
        ' Only Stop is called; later asserts read Enabled to see whether the form turned the timer
        ' back on.
        Ctl(Of Timers.Timer)("timBackupTimer").Stop()
    End Sub

    Private Function Ctl(Of T)(name As String) As T
        ' Controls are read as non-public instance properties by name; a misspelt name makes
        ' GetProperty return Nothing and the call fails with a NullReferenceException.
        Return CType(GetType(frmMain).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), T)
    End Function

    Private Function Field(name As String) As Object
        Return GetType(frmMain).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
    End Function

    Private Sub SetField(name As String, value As Object)
        GetType(frmMain).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, value)
    End Sub

    Private Sub Handler(name As String, Optional e As EventArgs = Nothing)
        ' Calls the private handler with a Nothing sender; an exception inside it reaches the test
        ' wrapped in a TargetInvocationException.
        GetType(frmMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, e})
    End Sub

    'One tick of the backup timer.
    Private Sub Tick()
        ' The handler runs synchronously on the test thread, so the copy, the log line and any
        ' message box are finished before the next assertion.
        Handler("timBackupTimer_Elapsed")
    End Sub

    Private Sub SetBackupTime(time As Date)
        ' The tests pass values based on Date.MinValue, so only the time of day matters; for
        ' example, MinValue.AddSeconds(1) is 12:00:01 AM.
        GetType(frmMain).GetProperty("BackupTime", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, time)
    End Sub

    Private Sub ChooseSource(file As String)
        Ctl(Of OpenFileDialog)("dlgSrcBrowse").FileName = file
        ' The dialog is never shown; its FileName is preset and its FileOk handler is raised
        ' directly, with Cancel left False.
        Handler("dlgSrcBrowse_FileOk", New ComponentModel.CancelEventArgs)
    End Sub

    Private Function Log() As String
        ' The log is kept in the main backup folder, not in a dated one.
        Return File.ReadAllText(Path.Combine(MainDir, "BackupLog.log"))
    End Function

    Private Function Copy() As String
        Return Path.Combine(MainDir, Today, "CalteRioDB.mdb")
    End Function

    Private Sub AssertAnswered(ParamArray captions() As String)
        ' The count must match exactly. Captions are compared in the order they were closed, by
        ' ending only, since the shown captions carry text before the part given here.
        Assert.Equal(captions.Length, Answered.Count)
        For i = 0 To captions.Length - 1
            Assert.EndsWith(captions(i), Answered(i))
        Next
    End Sub

    Private Sub CloseMain(sender As Object, e As EventArgs)
        ' The handler removes itself so it runs only on the first Idle of the loop that
        ' Startup.Main starts. Closing the form ends that loop, so Main returns to the test.
        RemoveHandler Application.Idle, AddressOf CloseMain
        ' Single fails unless Startup made exactly one frmMain; keeping it in frm lets Ctl and
        ' Dispose reach it.
        frm = Application.OpenForms.OfType(Of frmMain).Single()
        StopTimer()
        frm.Close()
    End Sub

    Private Sub ChooseExit(sender As Object, e As EventArgs)
        ' The handler removes itself first so the Exit click is made only once, from inside the
        ' loop that Application.Run starts.
        RemoveHandler Application.Idle, AddressOf ChooseExit
        Handler("mnuExit_Click", EventArgs.Empty)
    End Sub

#End Region

#Region " Jobs "

    <Fact>
    Public Sub Job1_Start_ReadsSettingsLogsStartAndWritesThemBack()
        Answering()
        AddHandler Application.Idle, AddressOf CloseMain
        ' Startup.Main blocks until CloseMain closes the form on the first Idle.
        Startup.Main()

        Assert.Equal(Source, Ctl(Of TextBox)("tbSource").Text)
        Assert.Contains("-- Application started.", Log())
        'The stored dated folder is replaced by today's and written back.
        Assert.Equal(MainDir & "\" & Today & "\CalteRioDB.mdb", Reg.GetValue("DestPath"))
        Assert.Empty(Answered)
    End Sub

    <Fact>
    Public Sub Job2_ChooseDatabaseFile_ShowsStoresAndLogsIt()
        Open()
        Dim other = Path.Combine(Root, "db", "Other.mdb")
        ' The chosen file only needs to exist; its content is never copied here.
        File.WriteAllText(other, "x")
        ChooseSource(other)

        Assert.Equal(other, Ctl(Of TextBox)("tbSource").Text)
        Assert.Equal(other, Reg.GetValue("SourcePath"))
        Assert.Contains("-- Source path changed.", Log())
    End Sub

    <Fact>
    Public Sub Job3_ChooseBackupFolder_BuildsDatedDestinationStoresAndLogsIt()
        Open()
        Dim main2 = Path.Combine(Root, "bk2")
        Directory.CreateDirectory(main2)
        ' The path is preset before the click. The answering timer closes the dialog the click
        ' opens, and the asserts expect the preset path to be used.
        Ctl(Of FolderBrowserDialog)("dlgDestBrowse").SelectedPath = main2
        Handler("bBrowseDirs_Click", EventArgs.Empty)

        Dim dest = main2 & "\" & Today & "\CalteRioDB.mdb"
        Assert.Equal(dest, Ctl(Of TextBox)("tbDest").Text)
        Assert.Equal(dest, Reg.GetValue("DestPath"))
        Assert.Contains("-- Destination path changed.", Log())
    End Sub

    <Fact>
    Public Sub Job4_SetDailyTime_StoresValidTimeAndRefusesText()
        Open()
        ' AM/PM is set before the text so the text change stores the time with PM: 11:30 and PM
        ' are stored as 11:30:00 PM.
        Ctl(Of ComboBox)("cbAmPm").SelectedItem = "PM"
        Ctl(Of TextBox)("tbBackupTime").Text = "11:30"
        Assert.Equal("11:30:00 PM", Reg.GetValue("BackupTime"))
        Assert.Contains("-- Backup time changed.", Log())

        Ctl(Of TextBox)("tbBackupTime").Text = "half past"
        Ctl(Of ComboBox)("cbAmPm").SelectedItem = "AM"
        Assert.Empty(Answered)
        ' Typing text that is not a time shows nothing (asserted just above); the check and its
        ' message come only on Leave, and the stored time stays as it was.
        Handler("tbBackupTime_Leave", EventArgs.Empty)
        AssertAnswered("Incorrect Date Format!")
        Assert.Equal("11:30:00 PM", Reg.GetValue("BackupTime"))
    End Sub

    <Fact>
    Public Sub Job5_DailyBackup_CopiesIntoTodaysFolderOnce()
        Open()
        Tick()

        Assert.Equal(File.ReadAllBytes(Source), File.ReadAllBytes(Copy()))
        Assert.Contains("-- Backup successfully completed from '" & Source & "'", Log())
        AssertAnswered(" - Backup Completed!")
        ' The form turns the timer back on itself after a backup, since the test stopped it.
        Assert.True(Ctl(Of Timers.Timer)("timBackupTimer").Enabled)
    End Sub

    <Fact>
    Public Sub Job6_StopAndRestartBackups()
        Open()
        Dim button = Ctl(Of Button)("bStopBackups")
        ' One handler toggles both ways; the button's caption and colour show which state it is
        ' in.
        Handler("bStopBackups_Click", EventArgs.Empty)
        Assert.Equal("Restart Backups", button.Text)
        Assert.Equal(Color.DarkBlue, button.ForeColor)
        Assert.False(Ctl(Of Timers.Timer)("timBackupTimer").Enabled)

        Handler("bStopBackups_Click", EventArgs.Empty)
        Assert.Equal("Stop Backups", button.Text)
        Assert.Equal(Color.Red, button.ForeColor)
        Assert.True(Ctl(Of Timers.Timer)("timBackupTimer").Enabled)
        Assert.Contains("-- Backups were turned off manually.", Log())
        Assert.Contains("-- Backups were turned back on manually.", Log())
    End Sub

    <Fact>
    Public Sub Job7_TrayHideShowAndExit()
        Open()
        Handler("mnuShowHide_Click", EventArgs.Empty)
        Assert.Equal("Show", Ctl(Of MenuItem)("mnuShowHide").Text)
        Assert.Equal(0.0, frm.Opacity)
        Assert.False(frm.ShowInTaskbar)
        Assert.True(Ctl(Of NotifyIcon)("icoSysTray").Visible)

        Handler("mnuShowHide_Click", EventArgs.Empty)
        Assert.Equal("Hide", Ctl(Of MenuItem)("mnuShowHide").Text)
        Assert.Equal(1.0, frm.Opacity)
        Assert.False(Ctl(Of NotifyIcon)("icoSysTray").Visible)

        AddHandler Application.Idle, AddressOf ChooseExit
        ' Application.Run gives the form a message loop, so the Exit click queued on Idle can
        ' close it and let Run return.
        Application.Run(frm)
        Assert.True(frm.IsDisposed)
        Assert.Contains("-- Backup application closed manually.", Log())
    End Sub

#End Region

#Region " Rules "

    <Fact>
    Public Sub DateFolder_RollsOverToTodayAndClearsYesterdaysFlags()
        Open()
        'As left by a run that began on an earlier day.
        SetField("strDestFile", MainDir & "\1-1-2000\CalteRioDB.mdb")
        ' A last backup from yesterday, with both flags set, must not block today's backup once
        ' the folder rolls over.
        SetField("datLastBackupDate", Now.AddDays(-1))
        SetField("fBackedUp", True)
        SetField("fBackupErrors", True)
        Tick()

        Assert.Equal(MainDir & "\" & Today & "\CalteRioDB.mdb", Field("strDestFile"))
        Assert.Equal(File.ReadAllBytes(Source), File.ReadAllBytes(Copy()))
        ' The old dated folder is only replaced in the path; it is never created.
        Assert.False(Directory.Exists(Path.Combine(MainDir, "1-1-2000")))
    End Sub

    <Fact>
    Public Sub AlreadyBackedUp_NoSecondCopyUntilTimeMovesLaterToday()
        Open()
        Tick()
        File.Delete(Copy())
        ' The second Tick makes no new copy, because today's backup counts as done even though its
        ' file was deleted.
        Tick()
        'A time already passed keeps today's backup as done.
        SetBackupTime(Date.MinValue.AddSeconds(1))
        Tick()
        Assert.False(File.Exists(Copy()))
        AssertAnswered(" - Backup Completed!")

        'A time still ahead today makes today's backup due again; before it the timer keeps checking.
        SetBackupTime(Date.MinValue.AddDays(1).AddSeconds(-1))
        Tick()
        Assert.True(Ctl(Of Timers.Timer)("timBackupTimer").Enabled)
        Assert.False(File.Exists(Copy()))
        SetBackupTime(Date.MinValue.AddSeconds(1))
        Tick()
        Assert.True(File.Exists(Copy()))
    End Sub

    <Fact>
    Public Sub Error_SourceMissing_ReportedOnceUntilSourceChosenAgain()
        Open()
        File.Move(Source, Source & ".away")
        Tick()
        AssertAnswered(" - No Database File Found!")
        Assert.Contains("-- BACKUP ERROR! Source file not found!", Log())

        File.Move(Source & ".away", Source)
        ' With the source back in place, the error flag still blocks copying and keeps a second
        ' message from showing; only choosing the source again clears it.
        Tick()
        AssertAnswered(" - No Database File Found!")
        Assert.False(File.Exists(Copy()))

        ChooseSource(Source)
        Tick()
        Assert.True(File.Exists(Copy()))
    End Sub

    <Fact>
    Public Sub Error_MainFolderMissing_ReportedOnceUntilDateFolderRollsOver()
        Open()
        Directory.Delete(MainDir, True)
        Tick()
        AssertAnswered(" - Destination Path Invalid!")
        Assert.True(Ctl(Of Timers.Timer)("timBackupTimer").Enabled)

        Directory.CreateDirectory(MainDir)
        Tick()
        AssertAnswered(" - Destination Path Invalid!")
        Assert.False(File.Exists(Copy()))

        ' An old dated folder in the path makes the next Tick roll over, which clears the error
        ' flag left by the missing folder.
        SetField("strDestFile", MainDir & "\1-1-2000\CalteRioDB.mdb")
        Tick()
        Assert.True(File.Exists(Copy()))
    End Sub

    <Fact>
    Public Sub Error_SourceLocked_ReportedOnceAndNotCopied()
        Open()
        ' The exclusive lock is held only for the first Tick; the second Tick runs after it is
        ' released and still makes no copy and shows no message.
        Using holder = File.Open(Source, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            Tick()
        End Using
        AssertAnswered(" - Cannot Backup File!")
        Assert.Contains("-- BACKUP ERROR! Database file locked; could not be copied!", Log())

        Tick()
        AssertAnswered(" - Cannot Backup File!")
        Assert.False(File.Exists(Copy()))
    End Sub

#End Region

End Class
