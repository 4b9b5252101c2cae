''' <summary>
''' Lets the user pick one discount for a single order item. On load it reads every DiscCharge row
''' whose Type starts with "Disc" into DiscLst, shows them 24 at a time on a fixed set of buttons
''' with Next and Preview paging, and routes every button in grpDiscount to one click handler.
''' Choosing a discount writes its amount or percentage and a text line into the order item given to
''' the constructor, clears bCExit and closes the form. Cancel closes without changing the item, and
''' the global Language setting chooses captions and discount names.
''' </summary>
Public Class frmDiscItem
    ' user setting 
    Private cItem As cOrderItem

    ' help set
    Private sEnglish() As String
    Private sChinese() As String

    ' user set
    Private iTotalDisc As Integer = 0
    Private DiscLst As New ArrayList
    Private curDiscPage As Integer
    ''' <summary>
    ''' Must equal the 24 buttons listed in LoadDiscPage, because each slot on a page maps to one
    ''' button index.
    ''' </summary>
    Private iDiscEachPage As Integer = 24
    Private iDiscPages As Integer

    ' user out
    Private bCExit As Boolean = True
    Private curDisc As cDiscCharge


    ''' <summary>
    ''' The item is stored before InitializeComponent, and btnDisc_Click later writes the chosen
    ''' discount into it.
    ''' </summary>
    Public Sub New(ByVal cSelItem As cOrderItem)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        cItem = cSelItem
        InitializeComponent()


    End Sub


#Region " Load Form "

    Private Sub frmDiscItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ([Global].ScreenWidth > 1024) Then
            ' On screens wider than 1024 the form is placed relative to a centred 1024x734 area;
            ' for example, width 1280 gives X = 256/2 + 352 = 480.
            Dim PosX As Integer = (([Global].ScreenWidth - 1024) / 2) + 352
            Dim PosY As Integer = (([Global].ScreenHeight - 734) / 2) + 20
            Me.Location = New Point(PosX, PosY)
        End If
        ' Set Language
        LanguageSwitch()

        ' attach click disc event
        Call init()
        PopulateDiscount()
    End Sub

    Private Sub init()
        Dim ctrl As Control
        For Each ctrl In Me.grpDiscount.Controls
            If TypeOf ctrl Is Button Then
                AddHandler ctrl.Click, AddressOf btnDisc_Click
            End If
        Next

    End Sub

    ' populate all itemG's charge
    Private Sub PopulateDiscount()
        ' The connection is opened outside Try, and Finally closes it on both paths; the Return in
        ' the no-rows branch still runs Finally, and it skips the page count and LoadDiscPage.
        OleDBCon.Open()
        Dim dataReader As OleDb.OleDbDataReader = Nothing
        Try
        cmd = New OleDb.OleDbCommand("SELECT * FROM DiscCharge WHERE Type LIKE 'Disc%'", OleDBCon)
        dataReader = cmd.ExecuteReader()
        If dataReader.HasRows = True Then
            Me.grpDiscount.Visible = True
            Me.btnDiscNext.Visible = True
            Me.btnDiscPreview.Visible = True
            Do While dataReader.Read()
                curDisc = New cDiscCharge
                With curDisc
                    .Type = dataReader("Type").ToString()
                    .English = dataReader("English").ToString()
                    .Chinese = dataReader("Chinese").ToString()
                    ' Null Amt or AmtPC columns leave the cDiscCharge default in place.
                    If dataReader("Amt") IsNot DBNull.Value Then
                        .Amt = CDec(dataReader("Amt"))
                    End If
                    If dataReader("AmtPC") IsNot DBNull.Value Then
                        .AmtPC = CDec(dataReader("AmtPC"))
                    End If
                End With

                DiscLst.Add(curDisc)
            Loop
        Else
            Me.grpDiscount.Visible = False
            Me.btnDiscNext.Visible = False
            Me.btnDiscPreview.Visible = False
            OleDBCon.Close()
            Return
        End If

        Finally
            If dataReader IsNot Nothing Then dataReader.Close()
            OleDBCon.Close()
        End Try

        iTotalDisc = DiscLst.Count
        ' This is a ceiling division: 48 discounts give 2 pages, and 50 give Floor(2.08) + 1 = 3.
        If iTotalDisc Mod iDiscEachPage = 0 Then
            iDiscPages = Math.Floor(iTotalDisc / iDiscEachPage)
        Else
            iDiscPages = Math.Floor(iTotalDisc / iDiscEachPage) + 1
        End If

        curDiscPage = 0
        LoadDiscPage(curDiscPage)
    End Sub

    Private Sub LoadDiscPage(ByVal Pg As Integer)
        Dim btns() As Button = New Button() {btnDisc1, btnDisc2, btnDisc3, btnDisc4, btnDisc5, btnDisc6, btnDisc7, btnDisc8, btnDisc9, btnDisc10, btnDisc11, btnDisc12, btnDisc13, _
                    btnDisc14, btnDisc15, btnDisc16, btnDisc17, btnDisc18, btnDisc19, btnDisc20, btnDisc21, btnDisc22, btnDisc23, btnDisc24}
        ' Page Pg covers list indexes Pg*24 to Pg*24+23, and j maps each index back to button 0 to
        ' 23.
        Dim start As Object = Pg * iDiscEachPage
        Dim j As Integer = 0
        Dim name As String

        For i = start To start + (iDiscEachPage - 1)
            j = i - start
            If i < iTotalDisc Then
                If (Language = "English") Then
                    name = CType(DiscLst(i), cDiscCharge).English
                Else
                    name = CType(DiscLst(i), cDiscCharge).Chinese
                End If
            Else
                name = ""
            End If

            ' Slots past the end of the list, and discounts with no name in the current language,
            ' hide their button and clear its Tag.
            If (name.Length > 0) Then
                btns(j).Text = name
                btns(j).Tag = DiscLst(i)
                btns(j).Visible = True
            Else
                btns(j).Text = name
                btns(j).Tag = Nothing
                btns(j).Visible = False
            End If
        Next

        ' With 3 pages, page 0 shows only Next, page 1 shows both buttons, and page 2 shows only
        ' Preview.
        If (Pg = 0) Then
            btnDiscNext.Visible = False
            btnDiscPreview.Visible = False
        Else
            btnDiscPreview.Visible = True
        End If

        If (Pg < (iDiscPages - 1)) Then
            btnDiscNext.Visible = True
        Else
            btnDiscNext.Visible = False
        End If
    End Sub

    Private Sub btnDiscNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscNext.Click
        curDiscPage += 1
        LoadDiscPage(curDiscPage)
    End Sub

    Private Sub btnDiscPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscPreview.Click
        curDiscPage -= 1
        LoadDiscPage(curDiscPage)
    End Sub

    Private Sub btnDisc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strType As String = String.Empty
        Dim btn As Button = CType(sender, Button)

        ' set selected item is highlighted
        btn.BackColor = Color.White
        ' The button is whitened and disabled so it cannot be applied twice before the form
        ' closes.
        btn.Enabled = False

        curDisc = CType(btn.Tag, cDiscCharge)

        With cItem
            ' Any type other than DISCPC, in any letter case, is a fixed amount capped at the
            ' item's Amt; for example, an item of 8 with a discount of 10 gets DiscAmt 8.
            If (curDisc.Type.ToUpper <> "DISCPC") Then
                .DiscMO = curDisc.Amt

                If (.Amt < curDisc.Amt) Then
                    .DiscAmt = .Amt
                Else
                    .DiscAmt = curDisc.Amt
                End If

            Else
                .DiscPC = curDisc.AmtPC
                ' AmtPC is used as a fraction, so an item of 20 with AmtPC 0.1 gets DiscAmt 2.
                .DiscAmt = .Amt * curDisc.AmtPC
            End If

            ' A discount line indented by five spaces is appended to both names with the deducted
            ' amount.
            .English = .English & vbCrLf & Space(5) & "DISC:" & curDisc.English & "($-" & .DiscAmt & ")"
            .Chinese = .Chinese & vbCrLf & Space(5) & "DISC:" & curDisc.Chinese & "($-" & .DiscAmt & ")"

            .DiscType = curDisc.Type
            .DiscEnglish = curDisc.English
            .DiscChinese = curDisc.Chinese

        End With
        bCExit = False
        Me.Close()
    End Sub
    ' Extra 
    Private Sub DisableDiscount()
        Dim ctrl As Control

        ' Only buttons inside grpDiscount are disabled; controls outside the group are not
        ' affected.
        For Each ctrl In Me.grpDiscount.Controls
            If TypeOf ctrl Is Button Then
                ctrl.Enabled = False
            End If
        Next

    End Sub

#End Region


    Private Sub LanguageSwitch()
        ' For any language other than Chinese, the designer's caption is kept.
        If Language = "Chinese" Then
            btnExit.ButtonText = "取消"
        End If
    End Sub

    ''' <summary>
    ''' Closes without touching cItem, so bCExit stays True.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


End Class
