Imports System.Data.OleDb
''' <summary>
''' One VIP member (a VIP row): the member's details, and on a paid ticket the amount of the ticket
''' and the credit it earned.
''' </summary>
Public Class cVIP

    Public VIPNo As String
    Public CustomerName As String
    ''' <summary>Stored in the column VIP.PhoneNumber.</summary>
    Public Telephone As String
    Public Address As String
    Public Email As String
    Public DOB As String
    Public CreateDate As String
    Public OrderAmt As Double
    Public MSRAmt As Double

    ''' <summary>
    ''' Writes one VIP row for v: the member's details with the credit MSRAmt, dated today. The
    ''' reward reports add up MSRAmt over a member's rows.
    ''' </summary>
    Public Sub InsertVIP(ByVal v As cVIP)
        Try
            sSQL = "INSERT INTO VIP(VIPNo,CustomerName,PhoneNumber,Address,Email,DOB,OrderDate,MSRAmt) VALUES(?,?,?,?,?,?,?,?)"
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@VIPNo", v.VIPNo & "")
            cmd.Parameters.AddWithValue("@CustomerName", v.CustomerName & "")
            cmd.Parameters.AddWithValue("@PhoneNumber", v.Telephone & "")
            cmd.Parameters.AddWithValue("@Address", v.Address & "")
            cmd.Parameters.AddWithValue("@Email", v.Email & "")
            cmd.Parameters.AddWithValue("@DOB", v.DOB & "")
            cmd.Parameters.AddWithValue("@OrderDate", Now.ToShortDateString)
            cmd.Parameters.AddWithValue("@MSRAmt", Math.Round(v.MSRAmt, 2))
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try
    End Sub

End Class
