Imports System.IO
Imports System.Linq
Imports System.Reflection

''' <summary>
''' The customer jobs through the forms as the clerk drives them (CLIENTS → frmFindClient →
''' frmCustomer, History, frmFormula), each on a fresh database; then the rules of the card.
''' </summary>
Public Class CustomerTests

    Public Sub New()
        NewDatabase()
        [Global].Language = "English"
        [Global].gsAreaCode = "212"
    End Sub

    ''' <summary>
    ''' Adds the customer through cCustomer.InsertCustomer and then reads back the largest
    ''' CustomerId as the new row's key. This assumes ids grow with each insert, so on the fresh
    ''' database from the constructor the first call returns the lowest id.
    ''' </summary>
    Private Shared Function AddCustomer(ByVal sFirst As String, ByVal sLast As String) As Integer
        cCustomer.InsertCustomer(New cCustomer With {.FirstName = sFirst, .LastName = sLast, .PhoneNumber = "212-555-0100", .Address = ""})
        Return CInt(Query("SELECT MAX(CustomerId) FROM Customers").Rows(0)(0))
    End Function

    ''' <summary>
    ''' GetCellBounds gives the rectangle of column 0 in the row, and the press lands 2 pixels
    ''' inside its top-left corner so it falls within that cell. The protected OnMouseDown handler
    ''' is passed by name to Raise because DataGrid has no public way to click a row.
    ''' </summary>
    Private Shared Sub ClickRow(ByVal grid As DataGrid, ByVal iRow As Integer)
        Dim r As Drawing.Rectangle = grid.GetCellBounds(iRow, 0)
        Raise(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, r.X + 2, r.Y + 2, 0))
    End Sub

    ''' <summary>
    ''' Every card test goes through this helper. Whether the row was written, or which required or
    ''' invalid label shows, is only checked after the Enter click made here.
    ''' </summary>
    Private Shared Sub FillCard(ByVal f As Form, ByVal sFirst As String, ByVal sLast As String, ByVal sTel As String, ByVal sEmail As String)
        Ctl(f, "txtFirstName").Text = sFirst
        Ctl(f, "txtLastName").Text = sLast
        Ctl(f, "txtTel").Text = sTel
        Ctl(f, "txtEmail").Text = sEmail
        Ctl(f, "btnEnter").PerformClick()
    End Sub

    ''' <summary>
    ''' The form is shown modelessly so the test can keep driving its controls. Each test that calls
    ''' this closes the form itself at the end.
    ''' </summary>
    Private Shared Function ShowFind() As frmFindClient
        Dim f As New frmFindClient
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Setting Selected by itself raises no Click event, so OnClick is raised as well. The find
    ''' test shows that this click path is what puts the row's id into CustID.
    ''' </summary>
    Private Shared Sub Pick(ByVal f As frmFindClient, ByVal iItem As Integer)
        Dim lst As ListView = Ctl(f, "lstCustomer")
        lst.Items(iItem).Selected = True
        Raise(lst, "OnClick", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub FindListsEveryCustomerNarrowsByNameAndPicksARow()
        ' With two customers the unfiltered list must hold exactly two rows, and the first
        ' inserted comes first.
        AddCustomer("Ann", "Lee")
        Dim iBob As Integer = AddCustomer("Bob", "Stone")
        Dim f As frmFindClient = ShowFind()
        Dim lst As ListView = Ctl(f, "lstCustomer")
        Assert.Equal(2, lst.Items.Count)
        ' Item text is the first name, subitem 1 is the last name and subitem 2 is the phone as it
        ' was stored.
        Assert.Equal({"Ann", "Lee", "212-555-0100"}, {lst.Items(0).Text, lst.Items(0).SubItems(1).Text, lst.Items(0).SubItems(2).Text})
        ' The search text is typed in lower case against a stored last name that begins with a
        ' capital, so finding exactly one row shows the search ignores case.
        Ctl(f, "txtSearch").Text = "stone"
        Ctl(f, "btnFind").PerformClick()
        Assert.Equal("Bob", lst.Items.Cast(Of ListViewItem).Single().Text)
        ' After narrowing, item 0 is the only row, so picking it must return the second customer's
        ' id through CustID.
        Pick(f, 0)
        Assert.Equal(iBob, f.CustID)
        f.Close()
    End Sub

    <Fact>
    Public Sub AddWritesTheRowAndTheListShowsIt()
        Dim f As frmFindClient = ShowFind()
        ' The handler is set up before the Add click because the card opens during that click. The
        ' phone is typed as 555 1234 with no area code and comes back as 212-555-1234, matching
        ' the 212 set in gsAreaCode by the constructor.
        OnShown("frmCustomer", Sub(card) FillCard(card, "Cara", "Diaz", "555 1234", "cara@example.com"))
        Ctl(f, "btnAdd").PerformClick()
        Dim row As DataRow = Query("SELECT * FROM Customers").Rows.Cast(Of DataRow).Single()
        Assert.Equal({"Cara", "Diaz", "212-555-1234", "cara@example.com"}, {CStr(row("FirstName")), CStr(row("LastName")), CStr(row("PhoneNumber")), CStr(row("Email"))})
        ' The list is refilled after the add, so the new customer is its first and only item.
        Assert.Equal("Cara", CType(Ctl(f, "lstCustomer"), ListView).Items(0).Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub EditShowsTheCardAndSavesToThatRow()
        Dim iAnn As Integer = AddCustomer("Ann", "Lee")
        AddCustomer("Bob", "Stone")
        ' The discount is written straight to the table, so the test can see whether the card
        ' loads it when it opens. The card must show 10, and the saved row must hold the 15 typed
        ' over it.
        Exec("UPDATE Customers SET Discount=10 WHERE CustomerId=?", iAnn)
        Dim f As frmFindClient = ShowFind()
        Pick(f, 0)
        Dim sShown As String = Nothing
        OnShown("frmCustomer", Sub(card)
                                   ' The card's contents on opening are captured before anything
                                   ' is overwritten. Only the last name and the discount are
                                   ' changed; the first name is typed back unchanged.
                                   sShown = Ctl(card, "txtFirstName").Text & " " & Ctl(card, "txtLastName").Text & " " & Ctl(card, "txtDiscount").Text
                                   Ctl(card, "txtDiscount").Text = "15"
                                   FillCard(card, "Ann", "Li", "212-555-0199", "")
                               End Sub)
        Ctl(f, "btnEdit").PerformClick()
        Assert.Equal("Ann Lee 10", sShown)
        ' Both edited columns are read back by the picked id. The other customer's last name is
        ' then checked unchanged, which shows the save reached only that CustomerId.
        Assert.Equal({"Li", "15"}, Query("SELECT LastName,Discount FROM Customers WHERE CustomerId=?", iAnn).Rows(0).ItemArray.Select(Function(o) CStr(o)))
        Assert.Equal("Stone", Query("SELECT LastName FROM Customers WHERE FirstName=?", "Bob").Rows(0)(0))
        f.Close()
    End Sub

    <Fact>
    Public Sub RemoveAfterYesDeletesTheRow()
        AddCustomer("Ann", "Lee")
        Dim iBob As Integer = AddCustomer("Bob", "Stone")
        Dim f As frmFindClient = ShowFind()
        ' Item 1 is the second customer. The Yes answer is queued before Remove because the
        ' confirmation appears during that click.
        Pick(f, 1)
        Answer(DialogResult.Yes)
        Ctl(f, "btnRemove").PerformClick()
        Assert.Equal(0, Query("SELECT * FROM Customers WHERE CustomerId=?", iBob).Rows.Count)
        ' After the delete the list is refilled, and only the first customer is left in it.
        Assert.Equal("Ann", CType(Ctl(f, "lstCustomer"), ListView).Items.Cast(Of ListViewItem).Single().Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub HistoryListsThatCustomersTickets()
        Dim iAnn As Integer = AddCustomer("Ann", "Lee")
        ' Ticket 7 gets this customer's id as a parameter and ticket 8 gets customer 99. History
        ' must list only ticket 7.
        Query("INSERT INTO OrderHeader(OrderId,OrderDate,CustomerId,PayStatus) VALUES(7,'1/2/2020',?,'Paid')", iAnn)
        Query("INSERT INTO OrderHeader(OrderId,OrderDate,CustomerId,PayStatus) VALUES(8,'1/2/2020','99','Paid')")
        ' The card is built with a customer id, so History works on that customer's tickets.
        Dim card As New frmCustomer(iAnn)
        card.Show()
        Dim iTickets As New List(Of Object)
        OnShown("frmRecall", Sub(recall)
                                 ' The handler reads the OrderId column from the recall grid's
                                 ' DataTable and then closes the recall form, so the History click
                                 ' can return.
                                 iTickets.AddRange(CType(CType(Ctl(recall, "dgrOrder"), DataGrid).DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("OrderId")))
                                 recall.Close()
                             End Sub)
        Ctl(card, "btnHistory").PerformClick()
        ' OrderId comes back as a Long, so the expected array is 7L.
        Assert.Equal({7L}, iTickets.Select(Function(o) CLng(o)))
        card.Close()
    End Sub

    <Fact>
    Public Sub FormulasAreSavedListedPickedAndDeleted()
        Dim iAnn As Integer = AddCustomer("Ann", "Lee")
        ' Another customer's formula comes first: IDs must not clash with it.
        cFormula.InsertFormula(New cFormula With {.CusID = 99, .Comments = "other"})
        ' The formula form is built for this customer's id. The other customer's formula, already
        ' stored, must stay as it was.
        Dim f As New frmFormula(iAnn)
        f.Show()
        Ctl(f, "txtFormula").Text = "6N + 20 vol"
        Ctl(f, "txtComments").Text = "35 min"
        Ctl(f, "chkFine").Checked = True
        Ctl(f, "btnSave").PerformClick()
        Ctl(f, "txtComments").Text = "40 min"
        ' The comments are changed and the form is saved a second time. Row 0 of the grid later
        ' has to show these second comments.
        Ctl(f, "btnSave").PerformClick()
        Ctl(f, "btnNew").PerformClick()
        ' New must clear the fields, so the row click that follows has something to refill.
        Assert.Equal("", Ctl(f, "txtComments").Text)
        ClickRow(Ctl(f, "dgrComments"), 0)
        Assert.Equal({"6N + 20 vol", "40 min", "True"}, {Ctl(f, "txtFormula").Text, Ctl(f, "txtComments").Text, CStr(Ctl(f, "chkFine").Checked)})
        ' The formula of customer 99 keeps its own comments, so saving here did not overwrite it.
        Assert.Equal("other", Query("SELECT Comments FROM CustomerHairFormula WHERE CusID=99").Rows(0)(0))

        ' Tab index 1 holds the facial fields, which have their own Save, New, Delete and grid.
        Ctl(f, "tabFormula").SelectedIndex = 1
        Ctl(f, "cboSkinType").Text = "Dry"
        Ctl(f, "rdFair").Checked = True
        Ctl(f, "chkFlaking").Checked = True
        Ctl(f, "btnSave1").PerformClick()
        Ctl(f, "btnNew1").PerformClick()
        Assert.False(Ctl(f, "rdFair").Checked)
        Dim grid As DataGrid = Ctl(f, "dgrFacial")
        ClickRow(grid, 0)
        Assert.Equal({"Dry", "True", "True"}, {Ctl(f, "cboSkinType").Text, CStr(Ctl(f, "rdFair").Checked), CStr(Ctl(f, "chkFlaking").Checked)})
        ' The checked radio button is stored in MusdeTone as the text Fair.
        Assert.Equal("Fair", Query("SELECT MusdeTone FROM FacialFormula WHERE CusID=?", iAnn).Rows(0)(0))
        Answer(DialogResult.Yes)
        Ctl(f, "btnDelete1").PerformClick()
        Assert.Equal(0, Query("SELECT * FROM FacialFormula").Rows.Count)
        ' After a delete confirmed with Yes, both the FacialFormula table and the grid's DataTable
        ' are empty.
        Assert.Equal(0, CType(grid.DataSource, DataTable).Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub PhoneOf10DigitsIsFormattedAndABadOneRefused()
        Dim card As New frmCustomer
        card.Show()
        ' Each message box is answered OK. The returned list grows by one entry for each box
        ' shown.
        Dim boxes As List(Of String) = OnShown("MessageBoxForm", Sub(box) box.DialogResult = DialogResult.OK)
        ' A five-digit number is refused with exactly one message, and no row is written.
        FillCard(card, "Ann", "Lee", "12345", "")
        Assert.Equal(1, boxes.Count)
        Assert.Equal(0, Query("SELECT * FROM Customers").Rows.Count)
        ' From this input the stored value must be 415-555-1234 x12. The leading 1 and the
        ' brackets are dropped, the area code typed here is kept in place of 212, and the
        ' extension marker becomes lower case.
        FillCard(card, "Ann", "Lee", "1 (415) 555-1234 X12", "")
        Assert.Equal("415-555-1234 x12", Query("SELECT PhoneNumber FROM Customers").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub NamesAreRequiredAndEmailNeedsAnAt()
        Dim card As New frmCustomer
        card.Show()
        ' A first name of one space counts as missing.
        FillCard(card, " ", "Lee", "5550100", "")
        Assert.True(Ctl(card, "lblReqFirstName").Visible)
        FillCard(card, "Ann", "", "5550100", "")
        Assert.True(Ctl(card, "lblReqLastName").Visible)
        ' An email with no at-sign is flagged as invalid.
        FillCard(card, "Ann", "Lee", "5550100", "ann.example.com")
        Assert.True(Ctl(card, "lblInvalidEmail").Visible)
        ' None of the three tries writes a row, and the card stays open after all of them.
        Assert.Equal(0, Query("SELECT * FROM Customers").Rows.Count)
        Assert.True(card.Visible)
        card.Close()
    End Sub

    <Fact>
    Public Sub AnUpdateReportsSuccessAndAFailedInsertClosesTheConnection()
        Dim iAnn As Integer = AddCustomer("Ann", "Lee")
        Dim ann As cCustomer = cCustomer.GetCustomer(iAnn)
        ' CustomerId is set as text from the integer key before the update.
        ann.CustomerId = CStr(iAnn)
        Assert.True(cCustomer.UpdateCustomer(ann))
        cFormula.InsertFormula(New cFormula With {.CusID = iAnn})
        ' On a fresh database the formula just inserted has id 1, so GetFormula fetches it by that
        ' text.
        Assert.True(cFormula.Updateformula(cFormula.GetFormula("1")))

        ' Inserts that the database refuses: the next call must be able to open the connection.
        Exec("ALTER TABLE Customers RENAME COLUMN Picture TO Photo")
        ' With the Picture column renamed, the customer insert throws out to the caller, yet the
        ' connection is still left closed.
        Assert.ThrowsAny(Of Exception)(Sub() cCustomer.InsertCustomer(ann))
        Assert.Equal(ConnectionState.Closed, [Global].OleDBCon.State)
        Exec("ALTER TABLE CustomerHairFormula RENAME COLUMN Comments TO Notes")
        Dim boxes As List(Of String) = OnShown("MessageBoxForm", Sub(box) box.DialogResult = DialogResult.OK)
        ' With the formula column renamed, the failure is reported through exactly one message box
        ' rather than thrown, and the connection is again left closed.
        cFormula.InsertFormula(New cFormula With {.CusID = iAnn})
        Assert.Equal(1, boxes.Count)
        Assert.Equal(ConnectionState.Closed, [Global].OleDBCon.State)
    End Sub
End Class
