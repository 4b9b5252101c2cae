Imports System.Data.OleDb
''' <summary>
''' One Employee row, found by its password. FullName is Employee.Name, the name that TimeCard rows
''' and the reports match.
''' </summary>
Public Class cEmployee

    Public Name As String
    Public FirstName As String
    Public LastName As String

    Public ReadOnly Property FullName() As String
        Get
            Return Name
        End Get
    End Property

    ''' <summary>
    ''' Returns the employee whose Passwd is sPassword; with no such row every name is "". The second
    ''' argument is not used (callers pass ""). OleDBCon must be closed on entry.
    ''' </summary>
    Public Function GetEmployee(ByVal sPassword As String, ByVal sOther As String) As cEmployee

        Dim ReturnEmp As New cEmployee
        ReturnEmp.Name = ""
        ReturnEmp.FirstName = ""
        ReturnEmp.LastName = ""

        Try
            OleDBCon.Open()
            Dim command As New OleDbCommand("SELECT * FROM Employee WHERE Passwd=?", OleDBCon)
            command.Parameters.AddWithValue("@Passwd", Trim(sPassword))
            Dim dr As OleDbDataReader = command.ExecuteReader(CommandBehavior.SingleRow)
            If dr.Read Then
                ReturnEmp.Name = dr("Name") & ""
                ReturnEmp.FirstName = dr("FirstName") & ""
                ReturnEmp.LastName = dr("LastName") & ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try

        Return ReturnEmp
    End Function

End Class
