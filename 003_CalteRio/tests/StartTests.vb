Imports System.IO
Imports System.Linq

''' <summary>
''' The start as the clerk meets it: Splash with the licence check (the stand-in refuses), Continue
''' to the main menu, the password screen, and the menu's language. Under the runner the program's
''' folder (Application.StartupPath) is the runner's: the pictures and schema the program loads from
''' there are laid in for each test and removed after.
''' </summary>
Public Class StartTests
    Implements IDisposable

    ''' <summary>
    ''' Only folders that this class created are listed, so Dispose removes them and leaves folders
    ''' that already existed.
    ''' </summary>
    Private ReadOnly sMade As New List(Of String)

    Public Sub New()
        For Each sFolder As String In {"Picture", "Database"}
            Dim sTo As String = Path.Combine(Application.StartupPath, sFolder)
            ' A folder that already exists is used as it is, and no files are copied into it.
            If Directory.Exists(sTo) Then Continue For
            sMade.Add(sTo)
            Directory.CreateDirectory(sTo)
            ' The files come from the folder of the same name under the test assembly's base
            ' directory.
            For Each sFile As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, sFolder))
                File.Copy(sFile, Path.Combine(sTo, Path.GetFileName(sFile)))
            Next
        Next
        NewDatabase()
        [Global].Language = "English"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' gsVersion is cleared after each test, along with the created folders.
        [Global].gsVersion = Nothing
        For Each sDir As String In sMade
            Directory.Delete(sDir, True)
        Next
    End Sub

    <Fact>
    Public Sub TrialContinueOpensTheMainMenuWithTheTrialsButtonsOff()
        Dim f As New Splash
        Dim hWnd As IntPtr = f.Handle ' as My.Application makes it, before Load starts the licence thread
        f.Show()
        Dim dEnd As Date = Now.AddSeconds(10)
        ' The loop waits up to 10 seconds, with DoEvents, for the licence check to show
        ' btnContinue. If time runs out, the assertions below fail.
        Do Until Ctl(f, "btnContinue").Visible Or Now > dEnd
            Application.DoEvents()
        Loop
        Assert.StartsWith("Trial Version", Ctl(f, "txtRegistrationStatus").Text)
        Assert.True(Ctl(f, "btnRegisterProduct").Visible And Ctl(f, "btnPurchase").Visible And Ctl(f, "btnExit").Visible)

        Dim bEnabled As Boolean() = Nothing
        ' The callback runs when frmLogin is shown. It records whether four buttons are enabled,
        ' then closes the form so that the click on Continue can return.
        OnShown("frmLogin", Sub(login)
                                bEnabled = {"btnReport", "btnCommission", "btnAppt", "btnManage"}.Select(Function(s) CBool(Ctl(login, s).Enabled)).ToArray()
                                login.Close()
                            End Sub)
        Ctl(f, "btnContinue").PerformClick()
        Application.DoEvents()
        ' After Continue, the first three buttons are off and btnManage is on.
        Assert.Equal({False, False, False, True}, bEnabled)
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "Database", "CalteRioDB.mdb")))
        Assert.Equal("POS1", [Global].sgWSName)
    End Sub

    <Fact>
    Public Sub PasswordLetsTheDemoUserInAndTellsWhyOthersAreNot()
        ' This employee has password 2, with bConfig False and bReport True.
        Exec("INSERT INTO Employee(Name,Passwd,bConfig,bReport) VALUES('Ann Lee','2',?,?)", False, True)

        Dim f As New frmPassword("Manage")
        f.Show()
        Dim txt As TextBox = Ctl(f, "lblPassword")
        ' Password 9 matches no employee. Password 2 is known but refused for Manage. In both
        ' cases the entry is cleared and the form stays open.
        For Each sCase As String() In {({"9", "Incorrect Password!"}), ({"2", "You can not use this function."})}
            txt.Text = sCase(0)
            Ctl(f, "btnDone").PerformClick()
            Assert.Equal(sCase(1), Ctl(f, "lblErrMsg").Text)
            Assert.Equal("", txt.Text)
            Assert.True(f.Visible)
        Next
        txt.Text = "1"
        Ctl(f, "btnDone").PerformClick()
        Assert.True(f.IsDisposed)
        ' On success, the form disposes itself and leaves the password and response in shared
        ' fields.
        Assert.Equal("1", frmPassword.sNumber)
        Assert.Equal("YES", frmPassword.sResponse)
    End Sub

    <Fact>
    Public Sub LanguageSwitchesTheMenuAndTheNextStartKeepsIt()
        Dim login As New frmLogin
        login.Show()
        Assert.Equal("EXIT", Ctl(login, "btnExit").ButtonText)
        Ctl(login, "btnLanguage").PerformClick()
        Assert.Equal({"退出", "ENGLISH", "報表"}, {Ctl(login, "btnExit").ButtonText, Ctl(login, "btnLanguage").ButtonText, Ctl(login, "btnReport").ButtonText})
        login.Dispose()

        ' Language is reset to English, yet the next frmLogin still shows the switched texts. So
        ' the choice is kept somewhere the new form reads on start, not only in [Global].Language.
        [Global].Language = "English"
        Dim again As New frmLogin
        again.Show()
        Assert.Equal("退出", Ctl(again, "btnExit").ButtonText)
        again.Dispose()
    End Sub
End Class
