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
            AddHandler Me.MainForm.Disposed, AddressOf MainForm_Disposed
        End Sub

        ' Under Mono, Application.Exit in frmLogin (a dialog over Splash) disposes Splash but ends
        ' only the dialog's message loop; the quit for the program's own loop goes to Splash's window,
        ' which is gone, and the loop would wait on with no window. It is ended when it next waits.
        Private Sub MainForm_Disposed(ByVal sender As Object, ByVal e As EventArgs)
            AddHandler System.Windows.Forms.Application.Idle, AddressOf EndLoop
        End Sub

        Private Sub EndLoop(ByVal sender As Object, ByVal e As EventArgs)
            Me.ApplicationContext.MainForm = Nothing
            System.Windows.Forms.Application.ExitThread()
        End Sub
    End Class
End Namespace
