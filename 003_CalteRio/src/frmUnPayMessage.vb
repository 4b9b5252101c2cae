' Asks whether the unpaid orders should be settled now or tomorrow, and hands the answer back
' through the shared sAction field: "NOW" after btnNow, an empty string after btnTomorrow. The
' count passed to the constructor appears unchanged in a Chinese or English message, chosen by
' Language.
Partial Public Class frmUnPayMessage
    Inherits System.Windows.Forms.Form

    Private sOrders, sMessage As String
    Public Shared sAction As String

    Public Sub New(ByVal sOrders As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.sOrders = sOrders

    End Sub

    Private Sub frmUnPayMessage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LanguageSwitch()

        If Language = "Chinese" Then

            sMessage = "還有" & sOrders & " 張餐單沒有付錢," & vbNewLine & _
                        "你要現在付清還是留在明天 ?"

        Else

            ' Only the exact text "1" gets the singular wording, so "01" would still read as
            ' plural.
            If sOrders = "1" Then

                sMessage = "You have 1 unpay order." & vbNewLine & _
                            "Settle it now or tomorrow?"
            Else

                sMessage = "You have " & sOrders & " unpay orders." & vbNewLine & _
                            "Settle it now or tomorrow?"

            End If
        End If

        lblMessage.Text = sMessage

    End Sub

    Private Sub btnNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNow.Click

        sAction = "NOW"
        Me.Close()

    End Sub

    Private Sub btnTomorrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTomorrow.Click

        ' Closing the window without either button leaves sAction at whatever an earlier use of
        ' the form set, since nothing resets it on load.
        sAction = ""
        Me.Close()

    End Sub

    Private Sub LanguageSwitch()

        If Language = "Chinese" Then

            btnNow.Text = "今天"
            btnTomorrow.Text = "明天"

        End If
    End Sub

End Class
