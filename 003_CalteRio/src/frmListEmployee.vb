''' <summary>
''' A form for picking an employee from the Employee table, showing names seven at a time on a grid
''' of buttons with up and down paging. Load positions the form, applies language text, attaches one
''' click handler to the VistaButton controls inside grpEmployee, then reads every name into a list
''' and shows the first page. Clicking a name stores it in sEmployeeName, in the order item given to
''' the constructor if there is one, and in sgEmployeeName, then closes the form. Exit sets bCancel
''' instead. Both fields are Shared, so callers can read them after the form closes.
''' </summary>
Public Class frmListEmployee


    Public Shared bCancel As Boolean
    Dim curOrderItem As cOrderItem
    Dim curEmployee As cEmployee
    Public Shared sEmployeeName As String
    Dim iTotalEmployee As Integer = 0
    Dim sEmployeeLst As New ArrayList
    Dim curEmployeePage As Integer
    ''' <summary>
    ''' Page size must match the seven buttons in LoadEmployeePage's BtnArray; a larger value would
    ''' index past that array.
    ''' </summary>
    Dim iEmployeeEachPage As Integer = 7
    Dim iEmployeePages As Integer


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Sub New(ByVal OrderItem As cOrderItem)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        curOrderItem = OrderItem
        'Add any initialization after the InitializeComponent() call

    End Sub


    Private Sub frmListEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        bCancel = False

        ' Places the form relative to a centred 1024x734 area; on a 1280x800 screen this gives x =
        ' 128 + 352 = 480 and y = 33 + 20 = 53.
        Me.Location = New Point(CInt(((ScreenWidth() - 1024) / 2) + 352), CInt(((ScreenHeight() - 734) / 2) + 20))

        LanguageSwitch()
        init()


        PopulateEmployee()

    End Sub

    Private Sub init()
        Dim objCtrl As Control
        For Each objCtrl In grpEmployee.Controls
            If TypeOf objCtrl Is VistaButtonTest.VistaButton Then

                AddHandler objCtrl.Click, AddressOf btnEmployee_Click
            End If
        Next


    End Sub

    Private Sub PopulateEmployee()
        Dim dr As OleDb.OleDbDataReader
        Try
            ' Uses the shared connection; the Finally below closes it even if the query fails.
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand("SELECT * FROM Employee", OleDBCon)
            dr = cmd.ExecuteReader

            If dr.HasRows Then
                grpEmployee.Visible = True
                While dr.Read
                    ' Names are stored in the order the reader returns them, since the query has
                    ' no ORDER BY.
                    sEmployeeLst.Add(dr("FirstName") & " " & dr("LastName"))

                End While
            Else
                grpEmployee.Visible = False

            End If
            iTotalEmployee = sEmployeeLst.Count


        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            OleDBCon.Close()
        End Try
        
        ' Rounds up: 15 employees give 15 Mod 7 = 1, so Floor(2.14) + 1 = 3 pages, while 14 give
        ' exactly 2. With no employees there are 0 pages, and page 0 then hides every name button
        ' and both arrows.
        If (iTotalEmployee Mod iEmployeeEachPage) = 0 Then
            iEmployeePages = Math.Floor(iTotalEmployee / iEmployeeEachPage)
        Else
            iEmployeePages = Math.Floor(iTotalEmployee / iEmployeeEachPage) + 1
        End If
        curEmployeePage = 0
        LoadEmployeePage(curEmployeePage)

    End Sub

    Private Sub LoadEmployeePage(ByVal Pg As Integer)
        Dim BtnArray() As VistaButtonTest.VistaButton = {btnEmployee1, btnEmployee2, btnEmployee3, btnEmployee4, btnEmployee5, btnEmployee6, btnEmployee7}
        Dim StartPt As Integer = Pg * iEmployeeEachPage
        Dim curBtnNo As Integer = 0
        Dim displayStr As String
        For i = StartPt To StartPt + (iEmployeeEachPage - 1)
            curBtnNo = i - StartPt
            ' Slots past the last employee get an empty string, which hides that button on a
            ' partial final page.
            If i < iTotalEmployee Then displayStr = CStr(sEmployeeLst(i)) Else displayStr = ""
            If displayStr.Length > 0 Then
                BtnArray(curBtnNo).ButtonText = displayStr
                BtnArray(curBtnNo).Visible = True
            Else
                BtnArray(curBtnNo).Visible = False
            End If
        Next

        If Pg = 0 Then
            btnEmployeeUp.Visible = False
        Else
            btnEmployeeUp.Visible = True
        End If


        ' Down is shown only when a later page exists, because the down handler does not check the
        ' upper bound itself.
        If Pg < iEmployeePages - 1 Then
            btnEmployeeDown.Visible = True
        Else
            btnEmployeeDown.Visible = False
        End If

    End Sub

    Private Sub btnEmployeeUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmployeeUp.Click
        If curEmployeePage > 0 Then
            curEmployeePage -= 1
            
        End If
        LoadEmployeePage(curEmployeePage)
    End Sub

    Private Sub btnEmployeeDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmployeeDown.Click
        ' Relies on btnEmployeeDown being hidden on the last page to keep the page index in range.
        curEmployeePage += 1
       
        LoadEmployeePage(curEmployeePage)
        


    End Sub

    ''' <summary>
    ''' Attached at run time by init rather than through Handles.
    ''' </summary>
    Private Sub btnEmployee_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim objCtrl As Control
        For Each objCtrl In grpEmployee.Controls
            If TypeOf objCtrl Is VistaButtonTest.VistaButton Then

                ' Resets every button's colour first, so only the clicked one is highlighted.
                objCtrl.BackColor = Color.LightSteelBlue
            End If
        Next
        Dim cBtn As VistaButtonTest.VistaButton = sender
        cBtn.BackColor = Color.LightPink
        sEmployeeName = cBtn.ButtonText

        If Not curOrderItem Is Nothing Then
            curOrderItem.Employee = sEmployeeName
        End If
        sgEmployeeName = sEmployeeName

        Me.Close()

    End Sub


    ''' <summary>
    ''' Fills a new DataSet ds under sTableName through the shared command and adapter; errors are
    ''' shown in a message box, and the connection is closed in both cases.
    ''' </summary>
    Private Sub fillTables(ByVal sSQL As String, ByVal sTableName As String)
        Try
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            da = New OleDb.OleDbDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds, sTableName)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        End Try
        OleDBCon.Close()

    End Sub


    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        bCancel = True
        Me.Close()
    End Sub

    Private Sub LanguageSwitch()
        ' Only Chinese replaces the captions; any other language keeps the designer text.
        If Language = "Chinese" Then

            grpEmployee.Text = "僱員"
            btnExit.ButtonText = "退出"
           
        End If
    End Sub

    Private Sub btnEmployee3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmployee3.Click

    End Sub

End Class
