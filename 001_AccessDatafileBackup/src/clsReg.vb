' Keeps the backup source file path, destination path and daily backup time in the application's
' per-user registry key, loading them on construction. On first use, default values are written
' before reading. The stored destination is moved to a folder named for today's date, then saved
' back. Setters write to the registry only when their checks pass.
Option Strict On

Imports System.io
Imports Microsoft.win32

Public Class clsReg

    'The application's registry key under HKEY_USERS
    Dim AppRegKey As RegistryKey = System.Windows.Forms.Application.UserAppDataRegistry
    'Registry subkey path to look in or store new values
    Dim strSrcPath As String
    Dim strDestPath As String
    Dim datBackupTime As Date

    Public Property SourcePath() As String
        Get
            Return strSrcPath
        End Get
        Set(ByVal Value As String)
            ' A path to a file that does not exist is silently ignored, and the previous value is
            ' kept.
            If File.Exists(Value) Then
                strSrcPath = Value
                AppRegKey.SetValue("SourcePath", strSrcPath)
            End If
        End Set
    End Property

    Public Property DestPath() As String
        Get
            Return strDestPath
        End Get
        Set(ByVal Value As String)
            Dim DestDir As New DirectoryInfo(Path.GetDirectoryName(Value))
            ' The dated folder itself need not exist yet; only the backup folder above it must, or
            ' the value is dropped.
            If Directory.Exists(DestDir.Parent.FullName) Then
                strDestPath = Value
                AppRegKey.SetValue("DestPath", strDestPath)
            End If
        End Set
    End Property

    Public Property BackupTime() As Date
        Get
            Return datBackupTime
        End Get
        Set(ByVal Value As Date)
            datBackupTime = Value
            AppRegKey.SetValue("BackupTime", datBackupTime.ToLongTimeString)
        End Set
    End Property

    Sub New()
        GetRegSettings()
    End Sub

    Private Sub GetRegSettings()
        'If the app registry key was just created populate it
        If AppRegKey.ValueCount < 3 Then
            CreateRegVals()
        End If

        'Read the values
        strSrcPath = CStr(AppRegKey.GetValue("SourcePath"))
        strDestPath = CStr(AppRegKey.GetValue("DestPath"))
        Dim RightNow As String = "\" & Now.Month & "-" & Now.Day & "-" & Now.Year & "\" & Path.GetFileName(strSrcPath)
        Dim DestDir As New DirectoryInfo(Path.GetDirectoryName(strDestPath))
        strDestPath = DestDir.Parent.FullName & RightNow
        ' Going through the property repeats the folder check and stores the new dated path. The
        ' field already holds that path even if the check fails.
        DestPath = strDestPath
        Dim BackupTime As Date = CDate(AppRegKey.GetValue("BackupTime"))
        datBackupTime = BackupTime
    End Sub

    Private Sub CreateRegVals()
        With AppRegKey
            .SetValue("SourcePath", "C:\Program Files\Salons Pos Software\Database\CalteRioDB.mdb")
            .SetValue("DestPath", "C:\Program Files\Salons Pos Software\Backup\" & Now.Month & "-" & Now.Day & "-" & Now.Year & "\CalteRioDB.mdb")
            .SetValue("BackupTime", "12:00 AM")
        End With
    End Sub

End Class
