' A popup keypad form for entering a menu code with on-screen digit, letter, space and backspace
' buttons, which then looks that code up in the Menu table and copies the matching row into the
' cOrderItem given to the constructor. Each key press appends to txtBarCode. Enter runs a
' parameterized query on the shared OleDBCon, fills the order item and closes on a match, or
' clears the box and stays open on a miss or an error. The shared bDone flag is reset on Load and
' set only by Cancel.
Imports System.Math
Imports System.Data.OleDb
Partial Public Class frmQuickInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the item that btnEnter_Click fills from the matching Menu row.
    ''' </summary>
    Public Sub New(ByVal pOrderItem As cOrderItem)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        orderItem = pOrderItem
    End Sub

    Private orderItem As cOrderItem
    ''' <summary>
    ''' Shared, so one flag serves every instance; after the form closes it is True only if Cancel
    ''' was pressed.
    ''' </summary>
    Public Shared bDone As Boolean = False
    Private Sub frmQuickInput_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Only screens wider than 1024 move the form, by half the extra width beyond 1024 and half
        ' the extra height beyond 734. For 1280 by 900, x = 128 + 352 = 480 and y = 83 + 20 = 103.
        If ([Global].ScreenWidth() > 1024) Then
            Dim xPoint, yPoint As Integer
            xPoint = ([Global].ScreenWidth() - 1024) / 2 + 352
            yPoint = ([Global].ScreenHeight() - 734) / 2 + 20
            Me.Location = New Point(xPoint, yPoint)
        End If
        LanguageSwitch()
        bUpperCase = True
        bDone = False
        txtBarCode.Focus()

        ' Letter_Click types only while sFocus holds this value.
        sFocus = "BarCode"
    End Sub

#Region " Dim variable "
    Dim sFocus As String

    Private sCInputData As String
    Private bUpperCase As Boolean

#End Region

    Private Sub btnDigit_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Btn0.Click, Btn1.Click, Btn2.Click, Btn3.Click, Btn4.Click, Btn5.Click, Btn6.Click, Btn7.Click, btn8.Click, btn9.Click

        ' sCInputData is cleared after each press, so only the newly pressed digit is appended.
        sCInputData = sCInputData & CType(sender, Button).Text
        txtBarCode.Text &= sCInputData
        sCInputData = ""
    End Sub

    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        BackSpace(txtBarCode)
    End Sub

    ''' <summary>
    ''' Removes the last character by selecting it and replacing it with nothing. Empty text is left
    ''' unchanged.
    ''' </summary>
    Private Sub BackSpace(ByVal txtSelect As TextBox)
        Dim iLen As Integer = 0
        txtSelect.Focus()
        iLen = txtSelect.Text.Length()
        If (iLen > 0) Then
            txtSelect.Select((iLen - 1), 1)
            txtSelect.SelectedText = ""
        End If

    End Sub

    Private Sub Letter_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Btn81.Click, Btn87.Click, Btn69.Click, Btn82.Click,
    Btn84.Click, btn89.Click, Btn85.Click, Btn79.Click, Btn80.Click,
    Btn65.Click, Btn83.Click, Btn68.Click, Btn70.Click, Btn71.Click, Btn72.Click,
    Btn73.Click, Btn74.Click, Btn75.Click, Btn76.Click, Btn90.Click, Btn88.Click,
    Btn67.Click, Btn86.Click, Btn66.Click, Btn78.Click, Btn77.Click
        Dim sTemp As String
        Dim iVal As Integer
        ' The character code comes from the button name after its first three characters. Btn65
        ' gives 65, which is "A" in uppercase, or 65 + 32 = 97, "a", in lowercase.
        sTemp = CType(sender, Button).Name
        sTemp = sTemp.Substring(3)
        iVal = Integer.Parse(sTemp)

        If sFocus = "BarCode" Then
            If txtBarCode.Enabled = False Then
                Exit Sub
            End If
            If (bUpperCase = True) Then
                txtBarCode.Text &= Chr(iVal).ToString()
            Else
                txtBarCode.Text &= Chr(iVal + 32).ToString()
            End If
        End If
    End Sub

    Private Sub btnUpperCase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpperCase.Click
        If (bUpperCase = True) Then
            bUpperCase = False
            btnUpperCase.Text = "LowerCase"
        Else
            bUpperCase = True
            btnUpperCase.Text = "UpperCase"
        End If
    End Sub

    Private Sub btnSpace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpace.Click
        txtBarCode.Text &= " "

    End Sub

    Private Sub LanguageSwitch()

        If [Global].Language = "Chinese" Then

            lblCode.Text = "代碼"

            btnEnter.ButtonText = "完成"
            btnCancel.ButtonText = "取消"
        End If

    End Sub

    ''' <summary>
    ''' Clears the entry and re-enables the box for a fresh code.
    ''' </summary>
    Private Sub btnBarCode_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        sFocus = "BarCode"
        txtBarCode.Enabled = True
        txtBarCode.Focus()
        txtBarCode.Text = ""
        sCInputData = ""
    End Sub

    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        If (txtBarCode.Text = "") Then
            Exit Sub
        End If
        Dim queryCommand As OleDbCommand
        Dim reader As OleDbDataReader
        ' OleDb binds "?" placeholders by position, so the "@Code" name below is not used for
        ' matching.
        sSQL = "SELECT * FROM Menu WHERE Code=?"
        Try
            OleDBCon.Open()
            queryCommand = New OleDbCommand(sSQL, OleDBCon)
            queryCommand.Parameters.AddWithValue("@Code", txtBarCode.Text)
            reader = queryCommand.ExecuteReader(CommandBehavior.Default)
            Dim regularPrice As Double = 0
            Dim largePrice As Double = 0
            Dim smallPrice As Double = 0
            ' Only the first matching row is read.
            If (reader.Read()) Then
                If (reader.Item("RegularInPrice") IsNot System.DBNull.Value) Then
                    regularPrice = reader.Item("RegularInPrice")
                End If
                If (reader.Item("LargeInPrice") IsNot System.DBNull.Value) Then
                    largePrice = reader.Item("LargeInPrice")
                End If
                If (reader.Item("SmallInPrice") IsNot System.DBNull.Value) Then
                    smallPrice = reader.Item("SmallInPrice")
                End If
                With orderItem
                    .CategoryId = reader.Item("CategoryId")
                    .MenuId = reader.Item("Menuid")
                    ' Appending "" turns a DBNull into an empty string instead of failing.
                    .English = reader.Item("English") & ""
                    .Chinese = reader.Item("Chinese") & ""
                    ' A DBNull price makes CDec throw. The Catch then shows the message and the
                    ' form stays open.
                    .Price = CDec(reader.Item("Price"))
                    .Tax = reader.Item("Tax") & ""
                    .LPReceipt = bValue(reader.Item("LPReceipt"))
                End With
            Else
                ' On a miss the box is cleared and the form stays open for another try.
                txtBarCode.Text = ""
                txtBarCode.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("frmOpenFood.btnEnter " & ex.Message)
            Exit Sub
        Finally
            ' Runs on a match, a miss and an error, so the connection is always closed.
            OleDBCon.Close()
        End Try
        ' Reached only after a match has filled orderItem; bDone stays False here.
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bDone = True
        Me.Close()
    End Sub

End Class
