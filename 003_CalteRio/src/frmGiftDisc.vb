''' <summary>
''' Lets the user pick one discount from the DiscCharge rows whose Type starts with "Disc", shown as
''' pages of 24 buttons inside grpDiscount. Load positions the form, sets captions, wires each
''' Button directly inside grpDiscount to btnDisc_Click, then reads the rows into DiscLst and draws
''' the first page. The paging buttons change curDiscPage and redraw through LoadDiscPage. Picking a
''' discount copies its description and either its percentage or its amount into the public
''' properties and closes the form, so a caller reads those properties after the form closes.
''' </summary>
Public Class frmGiftDisc
    Inherits System.Windows.Forms.Form

    Private iTotalDisc As Integer = 0
    Private DiscLst As ArrayList = New ArrayList
    Private curDiscPage As Integer
    ''' <summary>
    ''' Must not exceed the 24 buttons LoadDiscPage fills, or indexing btnDisc(j) runs past the
    ''' array.
    ''' </summary>
    Private iDiscEachPage As Integer = 24
    Private iDiscPages As Integer

    ''' <summary>
    ''' Set to False only when a discount is picked, so it stays True when the form is left through
    ''' the cancel button.
    ''' </summary>
    Private bCExit As Boolean = True

    Private curDisc As cDiscCharge

    ''' <summary>
    ''' Only one of DiscPC and DiscAmt is set per pick; the other keeps whatever value it already
    ''' had.
    ''' </summary>
    Private _discPC As Double
    Private _discAmt As Double
    Private _englishDesc As String
    Private _chineseDesc As String
    Public Property EnglishDesc() As String
        Get
            Return _englishDesc
        End Get
        Set(ByVal Value As String)
            _englishDesc = Value
        End Set
    End Property

    Public Property ChineseDesc() As String
        Get
            Return _chineseDesc
        End Get
        Set(ByVal Value As String)
            _chineseDesc = Value
        End Set
    End Property

    Public Property DiscPC() As Double
        Get
            Return _discPC
        End Get
        Set(ByVal Value As Double)
            _discPC = Value
        End Set
    End Property

    Public Property DiscAmt() As Double
        Get
            Return _discAmt
        End Get
        Set(ByVal Value As Double)
            _discAmt = Value
        End Set
    End Property

    Private Sub frmGiftDisc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ScreenWidth > 1024 Then
            ' Centres a layout built for a 1024 by 734 area; at 1280 by 1024 this gives
            ' (256/2)+352 = 480 and (290/2)+20 = 165. At 1024 wide or less the designer location
            ' is kept.
            Me.Location = New Point(((ScreenWidth - 1024) / 2) + 352, ((ScreenHeight - 734) / 2) + 20)
        End If
        LanguageSwitch()
        init()
        PopulateDiscount()
    End Sub

    Private Sub init()
        Dim mtn As Control
        ' Runs once per load; attaching again would make each click fire btnDisc_Click twice.
        For Each mtn In grpDiscount.Controls
            If TypeOf (mtn) Is Button Then
                AddHandler mtn.Click, AddressOf btnDisc_Click

            End If
        Next
    End Sub

    Private Sub PopulateDiscount()

        sSQL = "SELECT * FROM DiscCharge WHERE Type LIKE 'Disc%'"

        OleDBCon.Open()
        Try
        cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
        Dim reader As OleDb.OleDbDataReader = cmd.ExecuteReader()
        If reader.HasRows = True Then
            Me.grpDiscount.Visible = True
            Me.btnDiscNext.Visible = True
            Me.btnDiscPreview.Visible = True


            Do While Not reader.Read = False

                Me.curDisc = New cDiscCharge
                With Me.curDisc
                    ' Appending "" turns a DBNull field into an empty string instead of failing
                    ' the assignment.
                    .Type = reader("Type") & ""
                    .English = reader("English") & ""
                    .Chinese = reader("Chinese") & ""
                    ' A null Amt or AmtPC leaves the cDiscCharge default in place.
                    If Not reader("Amt") Is DBNull.Value Then
                        .Amt = CDec(reader("Amt"))
                    End If
                    If Not reader("AmtPC") Is DBNull.Value Then
                        .AmtPC = CDec(reader("AmtPC"))
                    End If
                End With
                DiscLst.Add(Me.curDisc)
            Loop

        Else
            ' With no rows the paging and button area are hidden and the method returns before
            ' pages are counted, so no page is drawn.
            Me.grpDiscount.Visible = False
            Me.btnDiscNext.Visible = False
            Me.btnDiscPreview.Visible = False
            OleDBCon.Close()
            Exit Sub
        End If
        Finally
            OleDBCon.Close()
        End Try
        iTotalDisc = DiscLst.Count
        ' Ceiling division: 48 discounts give 2 pages, while 50 give Floor(2.08)+1 = 3.
        If iTotalDisc Mod iDiscEachPage = 0 Then
            iDiscPages = Math.Floor(iTotalDisc / iDiscEachPage)
        Else
            iDiscPages = Math.Floor(iTotalDisc / iDiscEachPage) + 1

        End If
        curDiscPage = 0
        LoadDiscPage(curDiscPage)
    End Sub
    Private Sub LoadDiscPage(ByVal Pg As Integer)
        Dim btnDiscArry(23) As Button
        Dim btnDisc() As Button
        btnDiscArry(0) = Me.btnDisc1
        btnDiscArry(1) = Me.btnDisc2
        btnDiscArry(2) = Me.btnDisc3
        btnDiscArry(3) = Me.btnDisc4
        btnDiscArry(4) = Me.btnDisc5
        btnDiscArry(5) = Me.btnDisc6
        btnDiscArry(6) = Me.btnDisc7
        btnDiscArry(7) = Me.btnDisc8
        btnDiscArry(8) = Me.btnDisc9
        btnDiscArry(9) = Me.btnDisc10

        btnDiscArry(10) = Me.btnDisc11
        btnDiscArry(11) = Me.btnDisc12

        btnDiscArry(12) = Me.btnDisc13
        btnDiscArry(13) = Me.btnDisc14

        btnDiscArry(14) = Me.btnDisc15
        btnDiscArry(15) = Me.btnDisc16

        btnDiscArry(16) = Me.btnDisc17
        btnDiscArry(17) = Me.btnDisc18
        btnDiscArry(18) = Me.btnDisc19
        btnDiscArry(19) = Me.btnDisc20
        btnDiscArry(20) = Me.btnDisc21
        btnDiscArry(21) = Me.btnDisc22
        btnDiscArry(22) = Me.btnDisc23

        btnDiscArry(23) = Me.btnDisc24

        btnDisc = btnDiscArry
        Dim j As Integer
        Dim StartIdx As Object
        Dim btnText As String

        ' Page 1 starts at index 24, page 2 at 48.
        StartIdx = Pg * iDiscEachPage 'start at zero

        j = 0
        For i = StartIdx To StartIdx + (iDiscEachPage - 1)
            j = i - StartIdx
            ' Slots past the end of the list get empty text and so are hidden below.
            If i < iTotalDisc Then
                If Language = "English" Then
                    btnText = CType(DiscLst(i), cDiscCharge).English
                Else
                    btnText = CType(DiscLst(i), cDiscCharge).Chinese
                End If
            Else
                btnText = ""
            End If
            ' Visibility follows the text, so a discount whose description in the current language
            ' is empty is also hidden.
            If btnText.Length > 0 Then
                btnDisc(j).Text = btnText
                btnDisc(j).Tag = DiscLst(i)
                btnDisc(j).Visible = True
            Else
                btnDisc(j).Text = btnText
                btnDisc(j).Tag = Nothing
                btnDisc(j).Visible = False
            End If
        Next

        ' Both arrows are hidden on page 0, but Next is re-evaluated just below; with a single
        ' page neither is shown.
        If Pg = 0 Then
            Me.btnDiscNext.Visible = False

            Me.btnDiscPreview.Visible = False
        Else
            Me.btnDiscPreview.Visible = True
        End If
        If Pg < iDiscPages - 1 Then
            Me.btnDiscNext.Visible = True
        Else
            Me.btnDiscNext.Visible = False
        End If

    End Sub
    Private Sub btnDiscNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscNext.Click
        Me.curDiscPage = Me.curDiscPage + 1
        LoadDiscPage(Me.curDiscPage)
    End Sub

    Private Sub btnCategoryPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscPreview.Click
        ' Keeps the page from going below zero.
        If curDiscPage > 0 Then
            Me.curDiscPage = Me.curDiscPage - 1
        Else
            Me.curDiscPage = 0

        End If

        LoadDiscPage(Me.curDiscPage)
    End Sub
    Private Sub btnDisc_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim btnDisc As Button = sender
        ' Disabling the pressed button blocks a second click before the form closes.
        btnDisc.BackColor = Color.White
        btnDisc.Enabled = False
        ' Tag holds the cDiscCharge that LoadDiscPage assigned to this button.
        curDisc = btnDisc.Tag
        ' Only the description for the current language is filled in.
        If Language = "Chinese" Then
            Me.ChineseDesc = curDisc.Chinese
        Else
            Me.EnglishDesc = curDisc.English
        End If
        ' The comparison ignores case; "DISCPC" takes the percentage, any other Disc type takes
        ' the fixed amount.
        If curDisc.Type.ToUpper = "DISCPC" Then
            Me.DiscPC = curDisc.AmtPC
        Else
            Me.DiscAmt = curDisc.Amt
        End If
        bCExit = False
        Me.Close()
    End Sub

    Private Sub DisableDiscount()
        Dim mtn As Control
        ' Disables every Button directly inside grpDiscount, leaving their handlers attached.
        For Each mtn In grpDiscount.Controls
            If TypeOf (mtn) Is Button Then
                mtn.Enabled = False
            End If
        Next
    End Sub

    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            btnExit.ButtonText = "取消"
        End If


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Leaves without setting any discount property, so bCExit stays True.
        Me.Dispose()
    End Sub

End Class
