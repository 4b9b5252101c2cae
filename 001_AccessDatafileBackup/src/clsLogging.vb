Option Strict On

Imports System.io

Public Class clsLogging

    'Log file
    Private txtLog As FileInfo
    Private strLogFile As String

    Public Sub New(ByVal strDestPath As String)
        CheckLogFile(strDestPath)
    End Sub

    Private Sub CheckLogFile(ByVal strDestPath As String)
        'Check to see if log file exists, if not create it.  Make sure the directory exists first.

        'Get backup directory
        Dim DestDir As New DirectoryInfo(Path.GetDirectoryName(strDestPath))

        'Get the parent directory so that the log file is not created in the dated backup directory.
        Dim BackupDir As String = DestDir.Parent.FullName

        ' If the backup folder is missing, txtLog stays Nothing, so NewLogEntry and NewSession do
        ' nothing.
        If Not Directory.Exists(BackupDir) Then
            Exit Sub
        End If

        ' The log sits beside the dated folders, so one log covers every day's backups.
        strLogFile = BackupDir & "\BackupLog.log"

        If Not File.Exists(strLogFile) Then
            Dim txtLogFile As TextWriter = File.CreateText(strLogFile)
            txtLogFile.WriteLine("BACKUP LOG FOR ACCESS DATAFILE BACKUP UTILITY")
            txtLogFile.WriteLine("CREATED " & Now.ToShortDateString & " AT " & Now.ToShortTimeString)
            txtLogFile.WriteLine("-----------------------------------")
            ' Writing NewLine with WriteLine leaves two line breaks after the header.
            txtLogFile.WriteLine(txtLogFile.NewLine)
            txtLogFile.Close()
            txtLogFile = Nothing
        End If

        txtLog = New FileInfo(strLogFile)

    End Sub

    Public Sub NewLogEntry(ByVal datDateTime As Date, ByVal strEntry As String)
        'Make sure the text log file was set up successfully
        If txtLog Is Nothing OrElse Not txtLog.Directory.Exists Then
            Exit Sub
        End If

        ' The file is opened and closed for each entry, so it is never held open between writes.
        Dim w As TextWriter = txtLog.AppendText()

        w.WriteLine(datDateTime.ToShortDateString & " " & datDateTime.ToShortTimeString & " -- " & strEntry)
        w.Close()
    End Sub

    Public Sub NewSession()
        'Add blank line to log
        If Not txtLog Is Nothing Then
            Dim w As TextWriter = txtLog.AppendText()
            w.WriteLine("")
            w.Close()
        End If

    End Sub

End Class
