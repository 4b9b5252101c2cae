''' <summary>
''' Looks up menu text for orders through the shared OleDBCon connection and sSQL string, and gives
''' today's date as the order date. Each lookup builds its query into sSQL, opens the connection,
''' reads at most the first matching row and closes it, so the connection must be closed when a
''' lookup starts.
''' </summary>
Public Class Order

    Public ReadOnly Property OrderDate As Date
        Get
            ' This is recomputed on every read, so it has no time part and changes at midnight.
            OrderDate = Today()
        End Get
    End Property

    Public Shared Function GetCategory(ByVal CategoryID As String) As String

        sSQL = "SELECT Category FROM Menu WHERE CategoryID=?"
        OleDBCon.Open()
        Dim cmd As New OleDb.OleDbCommand(sSQL, OleDBCon)
        ' OleDb binds ? placeholders by position and ignores the parameter names, so parameters
        ' must be added in placeholder order.
        cmd.Parameters.AddWithValue("@CategoryID", CategoryID & "")
        Dim reader As OleDb.OleDbDataReader = cmd.ExecuteReader
        If reader.Read Then
            GetCategory = reader.Item("Category") & ""
        Else
            GetCategory = ""
        End If

        OleDBCon.Close()

    End Function

    Public Shared Function GetItemName(ByVal CategoryID As String, ByVal ItemID As String, ByVal Language As String) As String

        sSQL = "SELECT English,Chinese FROM Menu WHERE CategoryID=?"
        sSQL = sSQL & " AND ItemID=?"
        OleDBCon.Open()
        Dim cmd As New OleDb.OleDbCommand(sSQL, OleDBCon)
        cmd.Parameters.AddWithValue("@CategoryID", CategoryID & "")
        cmd.Parameters.AddWithValue("@ItemID", ItemID & "")
        Dim reader As OleDb.OleDbDataReader = cmd.ExecuteReader
        ' When no row matches, the result is never assigned and the caller gets Nothing, whereas
        ' GetCategory returns an empty string.
        If reader.Read Then
            If Language = "English" Then
                GetItemName = reader.Item("English") & ""
            Else
                GetItemName = reader.Item("Chinese") & ""
            End If
        End If
        OleDBCon.Close()

    End Function

    Public Shared Function GetItemInfo(ByVal CategoryID As String, ByVal ItemID As String, ByVal Language As String) As String

        sSQL = "SELECT English,Chinese,SizeType,Price1 FROM Menu WHERE CategoryID=?"
        sSQL = sSQL & " AND ItemID=?"
        OleDBCon.Open()
        Dim cmd As New OleDb.OleDbCommand(sSQL, OleDBCon)
        cmd.Parameters.AddWithValue("@CategoryID", CategoryID & "")
        cmd.Parameters.AddWithValue("@ItemID", ItemID & "")
        Dim reader As OleDb.OleDbDataReader = cmd.ExecuteReader
        If reader.Read Then
            If Language = "English" Then
                ' The name, size type and first price are joined by pipes, for example
                ' "Soup|S|3.5", so callers split on | to recover the three fields.
                GetItemInfo = reader.Item("English") & "|" & reader.Item("SizeType") & "|" & reader.Item("Price1")
            Else
                GetItemInfo = reader.Item("Chinese") & "|" & reader.Item("SizeType") & "|" & reader.Item("Price1")
            End If
        End If
        OleDBCon.Close()

    End Function
End Class
