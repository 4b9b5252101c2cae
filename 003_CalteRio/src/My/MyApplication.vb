Namespace My
    ''' <summary>
    ''' The program starts on Splash: it checks the licence and opens frmLogin over itself, and
    ''' closing it ends the program.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CalteRio.Splash
            ' Splash's licence thread Invokes back onto the form as soon as Load starts it. Its
            ' window is made here, on this thread, so that the Invoke runs here too: under Mono an
            ' Invoke that comes while the window is still being made runs on the calling thread.
            Dim hWnd As IntPtr = Me.MainForm.Handle
        End Sub
    End Class
End Namespace
