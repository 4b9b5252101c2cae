Imports System.IO
Imports System.Security.AccessControl

Public Enum CreditCardTypeType
	Visa
	MasterCard
	Discover
	Amex
	''' <summary>
	''' Brackets are needed because Switch is a Visual Basic keyword.
	''' </summary>
	[Switch]
	Solo

End Enum

Module Util

''' <summary>
''' Appends a timestamped line to a per-year log file in a Logs folder beside the executable;
''' "START" adds a divider above the line and "END" adds two below, and any error jumps to L1.
''' </summary>
Public Sub LogFile(ByVal s As String)
        On Error GoTo L1
        Dim strLogFile As String = ""
        Dim strPath As String
        Dim strEOL As String
        Dim strLine As String
        Dim strDivider As String
        Dim strType As String = ""
        Dim strErr As String = ""

        strPath = RemoveFileName() & "\Logs"
        Dim Account As String = ""
        Dim sWindows As String = ""
        Dim sDir As New DirectoryInfo(strPath)
        ' Create does nothing when the folder already exists, so this runs safely on every call.
        sDir.Create()
        Dim sFirst As System.Security.Principal.IdentityReference = sDir.GetAccessControl.GetOwner(GetType(System.Security.Principal.NTAccount))


        Account = sFirst.ToString
        sWindows = Environment.OSVersion.ToString

        ' OS version strings containing "NT 5.1" get the rule for CREATOR OWNER; every other
        ' version gets it for Everyone.
        If InStr(1, sWindows, "NT 5.1") > 0 Then
            Account = "CREATOR OWNER"
        Else
            Account = "Everyone"
        End If

        AddDirectorySecurity(strPath, Account, System.Security.AccessControl.FileSystemRights.FullControl, System.Security.AccessControl.AccessControlType.Allow)

        strType = "Dec"
        ' The name is the current year followed by "_Dec_Log.txt", so all entries of one year
        ' share one file.
        strLogFile = strPath & "\" & Date.Now.Year & "_" & strType & "_Log.txt"

        Dim fi As New FileInfo(strLogFile)
        ' Create returns an open stream; closing it at once releases the file for the access
        ' change and the StreamWriter below.
        If Not fi.Exists Then
            'Create a new file
            fi.Create().Close()
        End If

        AddDirectorySecurity(strLogFile, Account, System.Security.AccessControl.FileSystemRights.FullControl, System.Security.AccessControl.AccessControlType.Allow)

        ' True opens in append mode, so earlier entries are kept.
        Dim oWrite As StreamWriter = New StreamWriter(strLogFile, True)

        strEOL = ""
        strLine = ""
        strDivider = ""
        strEOL = oWrite.NewLine
        strDivider = "---------------------------------------------------------------------"

        If s = "START" Then
            strLine = strDivider
            strLine = strLine & strEOL
            ' Time parts are not zero-padded, so 9:05:07 is written as 9:5:7; Date.Now.Date
            ' formats per the current culture.
            strLine = strLine & Date.Now.Date & " " & Date.Now.Hour & ":" & Date.Now.Minute & ":" & Date.Now.Second
        Else
            strLine = Date.Now.Date & " " & Date.Now.Hour & ":" & Date.Now.Minute & ":" & Date.Now.Second
        End If

        strLine = strLine & " - " & s

        strLine = strLine & strEOL
        ' "END" yields line end, divider, line end, divider, and WriteLine then ends the last
        ' divider.
        If s = "END" Then
            strLine = strLine & strDivider
            strLine = strLine & strEOL
            strLine = strLine & strDivider
        End If

        oWrite.WriteLine(strLine)
        oWrite.Close()
        Exit Sub
' Reached on any error; the writer is closed if it had been opened and the message is not written.
L1:
        strErr = "LogFile - " & Err.Number & " " & Err.Description
        CloseWriter(oWrite)

    End Sub

    ''' <summary>
    ''' Errors from Close are swallowed so the error path itself cannot raise.
    ''' </summary>
    Private Sub CloseWriter(ByVal w As StreamWriter)
        If w Is Nothing Then Return
        Try
            w.Close()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reads the current access list, adds the rule for the account and writes the list back; a
    ''' file path works as well since DirectoryInfo is only used for its access control.
    ''' </summary>
    Public Sub AddDirectorySecurity(ByVal FileName As String, ByVal Account As String, _
                                ByVal Rights As System.Security.AccessControl.FileSystemRights, ByVal ControlType As System.Security.AccessControl.AccessControlType)
        ' Create a new DirectoryInfo object.
        Dim dInfo As New DirectoryInfo(FileName)

        ' Get a DirectorySecurity object that represents the 
        ' current security settings.
        Dim dSecurity As DirectorySecurity = dInfo.GetAccessControl()

        ' Add the FileSystemAccessRule to the security settings. 
        dSecurity.AddAccessRule(New FileSystemAccessRule(Account, Rights, ControlType))

        ' Set the new access settings.
        dInfo.SetAccessControl(dSecurity)

    End Sub 'AddDirectorySecurity


    ''' <summary>
    ''' Reverses AddDirectorySecurity by removing a rule with the same account, rights and control
    ''' type.
    ''' </summary>
    Public Sub RemoveDirectorySecurity(ByVal FileName As String, ByVal Account As String, _
                                      ByVal Rights As System.Security.AccessControl.FileSystemRights, ByVal ControlType As System.Security.AccessControl.AccessControlType)

        ' Create a new DirectoryInfo object.
        Dim dInfo As New DirectoryInfo(FileName)
        ' Get a DirectorySecurity object that represents the 
        ' current security settings.
        Dim dSecurity As DirectorySecurity = dInfo.GetAccessControl()

        ' Remove the FileSystemAccessRule from the security settings. 
        dSecurity.RemoveAccessRule(New FileSystemAccessRule(Account, Rights, ControlType))

        ' Set the new access settings.
        dInfo.SetAccessControl(dSecurity)
    End Sub
    ''' <summary>
    ''' Starts at the last "." and walks left until a backslash, returning the text before it: for
    ''' C:\App\Cal.exe, InStrRev gives 11, the scan reaches the "\" at index 6 and returns "C:\App".
    ''' </summary>
    Public Function RemoveFileName() As String
        Dim strExePath = Application.ExecutablePath
        Dim iPos As Integer = 0
        Dim i As Integer = 0
        iPos = InStrRev(strExePath, ".")
        For i = 0 To strExePath.Length
            Select Case strExePath.Substring(iPos - 1, 1)
                Case "\"
                    Return Application.ExecutablePath.Substring(0, iPos - 1)
                Case Else
                    iPos -= 1
            End Select
        Next
    End Function
End Module
