''' <summary>
''' Lets the user pick one discount for the order passed to the constructor, which must be supplied
''' before the form loads. On load it reads every DiscCharge row whose Type begins with "Disc" into
''' DiscLst and shows them 24 per page on fixed buttons, with Next and Preview buttons moving
''' between pages. Clicking a discount button copies that entry's type, description in the current
''' language and amount into the order, then closes the form. The exit button instead clears the
''' order's discount and charge fields before closing.
''' </summary>
Public Class frmDisc
    Dim curOrder As cOrderHeader
    Dim iTotalDisc As Integer = 0
    Dim DiscLst As New ArrayList
    Dim curDiscPage As Integer
    Dim iDiscEachPage As Integer = 24
    Dim iDiscPages As Integer
    Dim bCExit As Boolean = True
    Dim curDisc As cDiscCharge

    Public Sub New(ByVal cOrder As cOrderHeader)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        curOrder = cOrder
    End Sub

    Private Sub frmDisc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' On screens wider than 1024 the form is placed relative to a centred 1024x734 area, e.g.
        ' width 1280 gives x = (256 / 2) + 352 = 480.
        If ScreenWidth() > 1024 Then
            Me.Location = New Point(CInt(((ScreenWidth() - 1024) / 2) + 352), CInt(((ScreenHeight() - 734) / 2) + 20))
        End If
        LanguageSwitch()
        ' Handlers are attached before any page is loaded, so every button in grpDiscount responds
        ' to clicks from the first page.
        init()
        PopulateDiscount()
    End Sub
    Private Sub init()
        For Each ctl As Control In grpDiscount.Controls
            If TypeOf (ctl) Is Button Then
                AddHandler ctl.Click, AddressOf btnDisc_Click
            End If
        Next
    End Sub
    Private Sub PopulateDiscount()
        OleDBCon.Open()
        Try
        cmd = New Data.OleDb.OleDbCommand("SELECT * FROM DiscCharge WHERE Type LIKE 'Disc%'", OleDBCon)
        Dim rd As Data.OleDb.OleDbDataReader = cmd.ExecuteReader()

        If rd.HasRows Then
            grpDiscount.Visible = True
            btnDiscNext.Visible = True
            btnDiscPreview.Visible = True
            Do While rd.Read()
                curDisc = New cDiscCharge
                With curDisc
                    ' Appending "" turns a DBNull column into an empty string rather than failing
                    ' on conversion.
                    .Type = rd("Type") & ""
                    .English = rd("English") & ""
                    .Chinese = rd("Chinese") & ""
                    ' A null amount leaves the property at its default instead of converting
                    ' DBNull.
                    If Not rd("Amt") Is DBNull.Value Then .Amt = CDec(rd("Amt"))
                    If Not rd("AmtPC") Is DBNull.Value Then .AmtPC = CDec(rd("AmtPC"))
                End With
                DiscLst.Add(curDisc)
            Loop
        Else
            grpDiscount.Visible = False
            btnDiscNext.Visible = False
            btnDiscPreview.Visible = False
            OleDBCon.Close()
            ' With no matching rows the paging setup is skipped, so no discount buttons are filled
            ' and the group stays hidden.
            Exit Sub
        End If
        Finally
            OleDBCon.Close()
        End Try

        iTotalDisc = DiscLst.Count
        ' Rounds the page count up, e.g. 50 entries give floor(2.08) + 1 = 3 pages, while 48 give
        ' exactly 2.
        If iTotalDisc Mod iDiscEachPage = 0 Then
            iDiscPages = CInt(Math.Floor(iTotalDisc / iDiscEachPage))
        Else
            iDiscPages = CInt(Math.Floor(iTotalDisc / iDiscEachPage) + 1)
        End If
        curDiscPage = 0
        LoadDiscPage(curDiscPage)
    End Sub
    Private Sub LoadDiscPage(ByVal Pg As Integer)
        ' The 24 slots must match iDiscEachPage, because each page index maps to one of these
        ' buttons.
        Dim aryControls(23) As Button
        aryControls(0) = btnDisc1
        aryControls(1) = btnDisc2
        aryControls(2) = btnDisc3
        aryControls(3) = btnDisc4
        aryControls(4) = btnDisc5
        aryControls(5) = btnDisc6
        aryControls(6) = btnDisc7
        aryControls(7) = btnDisc8
        aryControls(8) = btnDisc9
        aryControls(9) = btnDisc10
        aryControls(10) = btnDisc11
        aryControls(11) = btnDisc12
        aryControls(12) = btnDisc13
        aryControls(13) = btnDisc14
        aryControls(14) = btnDisc15
        aryControls(15) = btnDisc16
        aryControls(16) = btnDisc17
        aryControls(17) = btnDisc18
        aryControls(18) = btnDisc19
        aryControls(19) = btnDisc20
        aryControls(20) = btnDisc21
        aryControls(21) = btnDisc22
        aryControls(22) = btnDisc23
        aryControls(23) = btnDisc24

        ' Page 1 covers list indexes 24 to 47; slots past the end of the list get an empty
        ' description.
        Dim iStart As Integer = Pg * iDiscEachPage
        Dim iControlistart As Integer = 0
        Dim iEnd As Integer = iStart + (iDiscEachPage - 1)
        i = iStart
        Dim sDesc As String
        While i <= iEnd
            iControlistart = i - iStart

            If i < iTotalDisc Then
                'different language
                If Language = "English" Then
                    sDesc = CType(DiscLst(i), cDiscCharge).English
                Else
                    sDesc = CType(DiscLst(i), cDiscCharge).Chinese
                End If
            Else
                sDesc = ""
            End If

            ' Any entry whose text in the current language is empty is hidden along with unused
            ' slots, and its Tag is cleared.
            If sDesc.Length > 0 Then
                aryControls(iControlistart).Text = sDesc
                aryControls(iControlistart).Tag = DiscLst(i)
                aryControls(iControlistart).Visible = True
            Else
                aryControls(iControlistart).Text = sDesc
                aryControls(iControlistart).Tag = Nothing
                aryControls(iControlistart).Visible = False
            End If
            i += 1
        End While

        ' On the first page both buttons are hidden here, and Next is shown again below if more
        ' pages follow.
        If Pg = 0 Then
            btnDiscNext.Visible = False
            btnDiscPreview.Visible = False
        Else
            btnDiscPreview.Visible = True
        End If

        If Pg < iDiscPages - 1 Then
            btnDiscNext.Visible = True
        Else
            btnDiscNext.Visible = False
        End If
    End Sub
    Private Sub btnDiscNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscNext.Click
        ' There is no upper bound check, so moving forward relies on Next being hidden on the last
        ' page.
        curDiscPage += 1
        LoadDiscPage(curDiscPage)
    End Sub
    Private Sub btnCategoryPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscPreview.Click
        If curDiscPage > 0 Then
            curDiscPage -= 1
        Else
            curDiscPage = 0
        End If
        LoadDiscPage(curDiscPage)
    End Sub

    ''' <summary>
    ''' Attached to every button in grpDiscount by init, and reads the cDiscCharge that LoadDiscPage
    ''' stored in the Tag.
    ''' </summary>
    Private Sub btnDisc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim curButt As Button = CType(sender, Button)
        curButt.BackColor = Color.White
        curButt.Enabled = False

        curDisc = CType(curButt.Tag, cDiscCharge)
        curOrder.DiscountType = curDisc.Type
        If Language = "Chinese" Then
            curOrder.DiscountDesc = curDisc.Chinese
        Else
            curOrder.DiscountDesc = curDisc.English
        End If
        ' The comparison ignores case; a "DISCPC" type uses the percentage amount, and any other
        ' type uses the fixed amount.
        If curDisc.Type.ToUpper = "DISCPC" Then
            curOrder.Discount = curDisc.AmtPC
        Else
            curOrder.Discount = curDisc.Amt
        End If
        ' Records that the form is closing because a discount was chosen rather than through the
        ' exit button.
        bCExit = False
        Me.Close()
    End Sub
    Private Sub DisableDiscount()
        'Disable all controls in grp
        For Each ctl As Control In grpDiscount.Controls
            If TypeOf (ctl) Is Button Then
                ctl.Enabled = False
            End If
        Next
    End Sub
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            btnExit.ButtonText = "取消"
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Cancelling clears the charge type and amount as well as the discount fields, so the
        ' order keeps neither.
        curOrder.Discount = 0
        curOrder.DiscountType = ""
        curOrder.DiscountDesc = ""
        curOrder.Charge = 0
        curOrder.ChargeType = ""
        Me.Close()
    End Sub
End Class
