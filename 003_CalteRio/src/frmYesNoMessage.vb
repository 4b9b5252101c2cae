''' <summary>
''' A Yes/No question in the style of the touch screens.
''' </summary>
Partial Public Class frmYesNoMessage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so the caller reads the answer after the form has closed: "YES" after Yes, "NO"
    ''' after No. It is set to "NO" when a dialog is made, so it is never Nothing after a close.
    ''' </summary>
    Public Shared sAction As String

    Public Sub New(ByVal sMessage As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        lblMessage.Text = sMessage
        sAction = "NO"

    End Sub

    Private Sub frmYesNoMessage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Language = "Chinese" Then
            Label5.Text = "確認"
            btnYes.Text = "是"
            btnNo.Text = "否"
        End If

    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click

        sAction = "YES"
        Me.Close()

    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click

        sAction = "NO"
        Me.Close()

    End Sub

End Class
