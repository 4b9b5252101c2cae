' Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0), which is not here: Mono's own
' System.Data.OleDb classes throw NotImplementedException. These classes keep the names and the
' members CalteRio calls and hand the work to SQLite through Mono.Data.Sqlite. The file that the
' connection string's Data Source names is a SQLite database; when it does not exist yet it is
' made from the schema beside it (CalteRioDB.sql), as an installer's blank .mdb would be.
' JetSql.vb turns the Jet SQL the program writes into SQLite's.
Imports System.Collections.Generic
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private ReadOnly sFile As String
        Friend Inner As SqliteConnection
        Friend ReadOnly Readers As New List(Of OleDbDataReader)

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            sFile = JetSql.DataSource(connectionString)
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                If Inner Is Nothing Then Return ConnectionState.Closed
                Return ConnectionState.Open
            End Get
        End Property

        Public Sub Open()
            If Inner IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim oCon As SqliteConnection = JetSql.Connect(sFile)
            oCon.Open()
            Inner = oCon
        End Sub

        ''' <summary>Closes the readers still open on it too, as OleDb does.</summary>
        Public Sub Close()
            For Each oReader As OleDbDataReader In Readers.ToArray()
                oReader.Close()
            Next
            If Inner Is Nothing Then Exit Sub
            Inner.Dispose()
            Inner = Nothing
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName() As String
        Public Property Value() As Object
    End Class

    ''' <summary>Parameters bind by position, as OleDb's do; their names are not read.</summary>
    Public Class OleDbParameterCollection
        Friend ReadOnly Items As New List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim oParam As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            Items.Add(oParam)
            Return oParam
        End Function

        Public Function Add(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return AddWithValue(parameterName, value)
        End Function
    End Class

    Public Class OleDbCommand
        Friend ReadOnly CommandText As String
        Friend ReadOnly Connection As OleDbConnection
        Private ReadOnly oParameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return oParameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Using oCmd As SqliteCommand = ToSqlite()
                Return oCmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Dim oCmd As SqliteCommand = ToSqlite()
            Return New OleDbDataReader(Connection, oCmd, oCmd.ExecuteReader(behavior))
        End Function

        ''' <summary>
        ''' The SQLite command for this text and these parameters: every ? and @name marker takes
        ''' the next parameter in the order they were added.
        ''' </summary>
        Friend Function ToSqlite() As SqliteCommand
            If Connection Is Nothing OrElse Connection.Inner Is Nothing Then
                Throw New InvalidOperationException("The command needs an open connection. The connection's current state is closed.")
            End If
            Dim iMarkers As Integer
            Dim oCmd As New SqliteCommand(JetSql.Translate(CommandText, iMarkers), Connection.Inner)
            If oParameters.Items.Count < iMarkers Then
                Throw New InvalidOperationException("No value given for one or more required parameters.")
            End If
            For n As Integer = 0 To iMarkers - 1
                oCmd.Parameters.Add(New SqliteParameter With {.Value = JetSql.ToSqlite(oParameters.Items(n).Value)})
            Next
            Return oCmd
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly oConnection As OleDbConnection
        Private oCommand As SqliteCommand
        Private oReader As SqliteDataReader

        Friend Sub New(ByVal connection As OleDbConnection, ByVal command As SqliteCommand, ByVal reader As SqliteDataReader)
            oConnection = connection
            oCommand = command
            oReader = reader
            oConnection.Readers.Add(Me)
        End Sub

        Public Function Read() As Boolean
            Return oReader.Read()
        End Function

        Public ReadOnly Property HasRows() As Boolean
            Get
                Return oReader.HasRows
            End Get
        End Property

        ''' <summary>The column of that name, found without regard to case.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Dim n As Integer = oReader.GetOrdinal(name)
                If n < 0 Then Throw New IndexOutOfRangeException(name)
                Return oReader.GetValue(n)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return oReader.GetValue(ordinal)
            End Get
        End Property

        Public Sub Close()
            If oReader Is Nothing Then Exit Sub
            oReader.Dispose()
            oCommand.Dispose()
            oReader = Nothing
            oCommand = Nothing
            oConnection.Readers.Remove(Me)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand() As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Run(Function(oAdapter) oAdapter.Fill(dataSet))
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Run(Function(oAdapter) oAdapter.Fill(dataSet, srcTable))
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Run(Function(oAdapter) oAdapter.Fill(dataTable))
        End Function

        ''' <summary>A closed connection is opened for the fill and closed again, as OleDb does.</summary>
        Private Function Run(ByVal fill As Func(Of SqliteDataAdapter, Integer)) As Integer
            Dim oCon As OleDbConnection = SelectCommand.Connection
            Dim bOpened As Boolean = oCon IsNot Nothing AndAlso oCon.State = ConnectionState.Closed
            If bOpened Then oCon.Open()
            Try
                Using oCmd As SqliteCommand = SelectCommand.ToSqlite(), oAdapter As New SqliteDataAdapter(oCmd)
                    Return fill(oAdapter)
                End Using
            Finally
                If bOpened Then oCon.Close()
            End Try
        End Function
    End Class

End Namespace
