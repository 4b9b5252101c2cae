''' <summary>
''' An OK-only message box in the style of the touch screens.
''' </summary>
Partial Public Class frmMessage
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal sMessage As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        lblMessage.Text = sMessage

    End Sub

    Private Sub frmMessage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Language = "Chinese" Then
            Label5.Text = "信息"
            btnOK.Text = "確定"
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

End Class
