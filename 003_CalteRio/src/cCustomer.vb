' Loads, saves and checks rows of the Customers table through OleDb, with the public fields
' holding one row's columns. Each data method builds a new command on the shared connection
' OleDBCon, opens it, runs one statement and closes it again, so calls must not overlap while the
' connection is open. Both GetCustomer overloads fill and return a new cCustomer, while
' InsertCustomer and UpdateCustomer write a passed-in one back. Database errors in GetCustomer,
' UpdateCustomer and DuplicateCustomer are shown in a message box and not rethrown; InsertCustomer
' lets them reach its caller.
Imports System.Data.OleDb
Public Class cCustomer

    Public Address As String
    Public City As String
    Public CustomerId As String
    Public Discount As Double
    Public DOB As String
    Public Email As String
    Public ExpireDate As String
    Public FirstName As String
    Public LastName As String
    Public CreditCard As String
    Public PhoneNumber As String
    Public Notes As String
    Public RewardCard As String
    Public RewardPoint As Double
    Public State As String
    Public ZipCode As String
    Public Picture As String

    ''' <summary>
    ''' Shared by every instance and every call; each data method replaces it with its own command,
    ''' so it only ever holds the most recent one.
    ''' </summary>
    Private Shared cmd As OleDbCommand

    ''' <summary>
    ''' String + treats a Nothing field as empty, so FirstName "A" with LastName Nothing gives "A ".
    ''' </summary>
    Public ReadOnly Property FullName() As String
        Get
            Return FirstName + " " + LastName
        End Get
    End Property
    ''' <summary>
    ''' Two lines, each ending in CRLF: Address, then City, State and ZipCode separated by spaces,
    ''' e.g. "1 Main St" CRLF "Town CA 90000" CRLF.
    ''' </summary>
    Public ReadOnly Property FormattedAddress() As String
        Get
            Dim sAddress As String

            sAddress = Address + vbCrLf
            sAddress = sAddress + City + " " + State + " " + ZipCode + vbCrLf

            Return sAddress
        End Get
    End Property

    ''' <summary>
    ''' Looks up one customer by a numeric id given as text; when no row matches, every string field
    ''' comes back as "" and both numbers as 0.
    ''' </summary>
    Public Function GetCustomer(ByVal sCustID As String) As cCustomer

        Dim ReturnCust As New cCustomer

        Try
            Dim strSQL As String
            strSQL = "SELECT * FROM Customers WHERE CustomerId = @CustomerId"

            cmd = New OleDbCommand(strSQL, OleDBCon)
            ' The id is parsed to Integer here, so text such as "12a" raises a FormatException
            ' that the Catch below shows as a message.
            cmd.Parameters.Add("@CustomerId", Integer.Parse(sCustID))

            OleDBCon.Open()

            Dim dr As OleDbDataReader

            ' SingleRow limits the read to the first matching row.
            dr = cmd.ExecuteReader(CommandBehavior.SingleRow)

            If dr.Read Then
                ' Assigned without appending "", so a numeric column value converts to text, e.g.
                ' 42 becomes "42".
                ReturnCust.CustomerId = dr("CustomerId")
                ' Appending "" turns a DBNull column into an empty string, so the string fields
                ' never hold DBNull.
                ReturnCust.PhoneNumber = dr("PhoneNumber") & ""
                ReturnCust.FirstName = dr("FirstName") & ""
                ReturnCust.LastName = dr("LastName") & ""
                ReturnCust.Address = dr("Address") & ""
                ReturnCust.City = dr("City") & ""
                ReturnCust.State = dr("State") & ""
                ReturnCust.ZipCode = dr("ZipCode") & ""
                ReturnCust.Email = dr("Email").ToString & ""
                ReturnCust.Notes = dr("Notes") & ""
                ReturnCust.Discount = NullToZero(dr("Discount"))
                ReturnCust.DOB = dr("DOB") & ""
                ReturnCust.CreditCard = dr("CreditCard") & ""
                ReturnCust.ExpireDate = dr("ExpireDate") & ""
                ReturnCust.RewardCard = dr("RewardCard") & ""
                ReturnCust.RewardPoint = NullToZero(dr("RewardPoint"))
                ReturnCust.Picture = dr("Picture") & ""
            Else
                'no customer found... zero-out strings:
                ReturnCust.CustomerId = ""
                ReturnCust.PhoneNumber = ""
                ReturnCust.FirstName = ""
                ReturnCust.LastName = ""
                ReturnCust.Address = ""
                ReturnCust.City = ""
                ReturnCust.State = ""
                ReturnCust.ZipCode = ""
                ReturnCust.Email = ""
                ReturnCust.Notes = ""
                ReturnCust.Discount = 0
                ReturnCust.DOB = ""
                ReturnCust.CreditCard = ""
                ReturnCust.ExpireDate = ""
                ReturnCust.RewardCard = ""
                ReturnCust.RewardPoint = 0
                ReturnCust.Picture = ""
            End If

        Catch ex As Exception
            ' After a failure the partly built customer is still returned; fields not yet assigned
            ' stay Nothing (strings) or 0 (doubles).
            MessageBox.Show(ex.Message, "Data base error")
        Finally
            ' Runs on both success and failure, so the shared connection is closed before the next
            ' call opens it.
            OleDBCon.Close()
        End Try

        Return ReturnCust
    End Function
    ''' <summary>
    ''' Same query as the text overload but takes the id as an Integer, so no parsing step can fail;
    ''' this version does not assign CustomerId on the returned object.
    ''' </summary>
    Public Shared Function GetCustomer(ByVal piCustomerId As Integer) As cCustomer

        Dim ReturnCust As New cCustomer

        Try

            Dim strSQL As String
            strSQL = "SELECT * FROM Customers WHERE CustomerId = @CustomerId"

            cmd = New OleDbCommand(strSQL, OleDBCon)
            cmd.Parameters.Add("@CustomerId", piCustomerId)

            OleDBCon.Open()

            Dim dr As OleDbDataReader

            dr = cmd.ExecuteReader(CommandBehavior.SingleRow)

            If dr.Read Then
                ReturnCust.PhoneNumber = dr("PhoneNumber") & ""
                ReturnCust.FirstName = dr("FirstName") & ""
                ReturnCust.LastName = dr("LastName") & ""
                ReturnCust.Address = dr("Address") & ""
                ReturnCust.City = dr("City") & ""
                ReturnCust.State = dr("State") & ""
                ReturnCust.ZipCode = dr("ZipCode") & ""
                ReturnCust.Email = dr("Email").ToString & ""
                ReturnCust.Notes = dr("Notes") & ""
                ReturnCust.Discount = NullToZero(dr("Discount"))
                ReturnCust.DOB = dr("DOB") & ""
                ReturnCust.CreditCard = dr("CreditCard") & ""
                ReturnCust.ExpireDate = dr("ExpireDate") & ""
                ReturnCust.RewardCard = dr("RewardCard") & ""
                ReturnCust.RewardPoint = NullToZero(dr("RewardPoint"))
                ReturnCust.Picture = dr("Picture") & ""
            Else
                'no customer found... zero-out strings:
                ReturnCust.PhoneNumber = ""
                ReturnCust.FirstName = ""
                ReturnCust.LastName = ""
                ReturnCust.Address = ""
                ReturnCust.City = ""
                ReturnCust.State = ""
                ReturnCust.ZipCode = ""
                ReturnCust.Email = ""
                ReturnCust.Notes = ""
                ReturnCust.Discount = 0
                ReturnCust.DOB = ""
                ReturnCust.CreditCard = ""
                ReturnCust.ExpireDate = ""
                ReturnCust.RewardCard = ""
                ReturnCust.RewardPoint = 0
                ReturnCust.Picture = ""
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try

        Return ReturnCust
    End Function
    ''' <summary>
    ''' The column list leaves out CustomerId, so the database supplies it; the return value is
    ''' whatever CustomerId the passed object already held.
    ''' </summary>
    Public Shared Function InsertCustomer(ByVal Customer As cCustomer) As String
        Dim strSQL As String
        strSQL = "INSERT INTO Customers (" _
                                & "PhoneNumber," _
                                & "FirstName," _
                                & "LastName," _
                                & "Address," _
                                & "City," _
                                & "State," _
                                & "ZipCode," _
                                & "Email," _
                                & "CreditCard," _
                                & "ExpireDate," _
                                & "RewardCard," _
                                & "RewardPoint," _
                                & "Discount," _
                                & "DOB," _
                                & "Notes," _
                                & "Picture" _
                            & ")VALUES(" _
                                & "@PhoneNumber," _
                                & "@FirstName," _
                                & "@LastName," _
                                & "@Address," _
                                & "@City," _
                                & "@State," _
                                & "@ZipCode," _
                                & "@Email," _
                                & "@CreditCard," _
                                & "@ExpireDate," _
                                & "@RewardCard," _
                                & "@RewardPoint," _
                                & "@Discount," _
                                & "@DOB," _
                                & "@Notes," _
                                & "@Picture" _
                            & ")"


        cmd = New OleDbCommand(strSQL, OleDBCon)

        ' OleDb binds parameters by position, not by name, so the order of these calls must match
        ' the order of the markers in the VALUES list.
        With cmd.Parameters

            ' Appending "" sends "" in place of a Nothing field.
            .AddWithValue("@PhoneNumber", Customer.PhoneNumber & "")
            .AddWithValue("@FirstName", Customer.FirstName & "")
            .AddWithValue("@LastName", Customer.LastName & "")
            .AddWithValue("@Address", Customer.Address & "")
            .AddWithValue("@City", Customer.City & "")
            .AddWithValue("@State", Customer.State & "")
            .AddWithValue("@ZipCode", Customer.ZipCode & "")
            .AddWithValue("@Email", Customer.Email & "")
            .AddWithValue("@CreditCard", Customer.CreditCard & "")
            .AddWithValue("@ExpireDate", Customer.ExpireDate & "")
            .AddWithValue("@RewardCard", Customer.RewardCard & "")
            .AddWithValue("@RewardPoint", Customer.RewardPoint)
            .AddWithValue("@Discount", Customer.Discount)
            .AddWithValue("@DOB", Customer.DOB & "")
            .AddWithValue("@Notes", Customer.Notes & "")
            .AddWithValue("@Picture", Customer.Picture & "")
        End With

        ' Opened outside the Try, so a failed open reaches the caller with no Close; once open,
        ' the Finally closes it even if the insert throws, and that exception still goes to the
        ' caller.
        OleDBCon.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            OleDBCon.Close()
        End Try

        Return Customer.CustomerId
    End Function
    ''' <summary>
    ''' Writes every editable column for the row whose CustomerId matches; Address must not be
    ''' Nothing, because its Length is read before the Try and the exception would reach the caller.
    ''' </summary>
    Public Shared Function UpdateCustomer(ByVal customer As cCustomer) As Boolean
        Dim strSQL As String

        Dim sAddress As String
        sAddress = customer.Address
        ' Only the update shortens the address, e.g. a 30-character address is stored as its first
        ' 25 characters.
        If sAddress.Length > 25 Then sAddress = sAddress.Substring(0, 25)

        Dim Result As Boolean

        strSQL = "UPDATE Customers SET " _
                & "firstName=@FirstName," _
                & "LastName=@LastName," _
                & "Address=@Address," _
                & "City=@City," _
                & "State=@State," _
                & "ZipCode=@ZipCode," _
                & "Email=@Email," _
                & "CreditCard=@CreditCard," _
                & "ExpireDate=@ExpireDate," _
                & "RewardCard=@RewardCard," _
                & "RewardPoint=@RewardPoint," _
                & "DOB=@DOB," _
                & "Discount=@Discount," _
                & "Picture=@Picture," _
                & "PhoneNumber=@PhoneNumber," _
                & "Notes=@Notes " _
                & "WHERE CustomerId=@CustomerId"

        cmd = New OleDbCommand(strSQL, OleDBCon)

        ' Positional binding again: these follow the SET order, and CustomerId comes last to fill
        ' the WHERE marker.
        With cmd.Parameters
            .AddWithValue("@FirstName", customer.FirstName & "")
            .AddWithValue("@LastName", customer.LastName & "")
            .AddWithValue("@Address", sAddress & "")
            .AddWithValue("@City", customer.City & "")
            .AddWithValue("@State", customer.State & "")
            .AddWithValue("@ZipCode", customer.ZipCode & "")
            .AddWithValue("@Email", customer.Email & "")
            .AddWithValue("@CreditCard", customer.CreditCard & "")
            .AddWithValue("@ExpireDate", customer.ExpireDate & "")
            .AddWithValue("@RewardCard", customer.RewardCard & "")
            .AddWithValue("@RewardPoint", customer.RewardPoint)
            .AddWithValue("@DOB", customer.DOB & "")
            .AddWithValue("@Discount", customer.Discount)
            .AddWithValue("@Picture", customer.Picture & "")
            .AddWithValue("@PhoneNumber", customer.PhoneNumber & "")
            .AddWithValue("@Notes", customer.Notes & "")
            .AddWithValue("@CustomerId", customer.CustomerId & "")
        End With

        Try
            OleDBCon.Open()
            cmd.ExecuteNonQuery()
            ' Set only when ExecuteNonQuery returns without an exception, so True is still
            ' returned when no row has that CustomerId.
            Result = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try

        Return Result

    End Function
    ''' <summary>
    ''' Returns True when at least one row has the given CustomerId and False when none does or the
    ''' query fails.
    ''' </summary>
    Public Shared Function DuplicateCustomer(ByVal Cust As cCustomer) As Boolean
        sSQL = "SELECT * FROM Customers WHERE CustomerId=@CustomerId"

        Dim Result As Boolean

        Try
            OleDBCon.Open()

            Dim dr As OleDbDataReader
            cmd = New OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@CustomerId", Cust.CustomerId & "")
            dr = cmd.ExecuteReader
            If dr.Read Then
                Result = True
            Else
                Result = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        End Try
        ' Placed after Try/Catch rather than in a Finally, yet it still runs after an exception
        ' because the Catch does not rethrow.
        OleDBCon.Close()

        Return Result
    End Function

End Class
