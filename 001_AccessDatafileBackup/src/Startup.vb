Imports System.Windows.Forms
Public Class Startup

    <STAThread()> _
    Public Shared Sub Main()
        'Make sure we don't allow more than one instance of this app to start
        Dim AppName As String = "AccessDatafileBackup"

        ' The count includes this process, so more than one means another copy is already running.
        Dim Copies As Integer = Process.GetProcessesByName(AppName).Length
        ' Under Mono the other copies are named after the runtime; they are known by the program file they loaded.
        For Each p As Process In Process.GetProcessesByName("mono-sgen")
            For Each m As ProcessModule In p.Modules
                If m.ModuleName = AppName & ".exe" Then Copies += 1
            Next
        Next
        If Copies > 1 Then
            MessageBox.Show("You already have an instance of this application running.  You cannot open another!", "Backup Already Running!", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        'Create our objects
        Dim frmBackup As New frmMain
        ' The log location depends on tbDest already holding the destination path once the form is
        ' constructed.
        Dim clsLogFile As New clsLogging(frmBackup.tbDest.Text)
        clsLogFile.NewSession()
        clsLogFile.NewLogEntry(Now, "Application started.")
        clsLogFile = Nothing

        'Start application
        Application.Run(frmBackup)

    End Sub

End Class
