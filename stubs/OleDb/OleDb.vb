' Stand-in for Jet/OLE DB (System.Data.OleDb), which Mono lacks (its OleDb throws) and for which no
' Jet engine exists here. The classes keep the names and members the program uses and hand the
' work to SQLite (Mono.Data.Sqlite) on the file that the Jet connection string names. JetSql.vb
' turns the program's Jet SQL into SQLite SQL and gives Jet's handling of dates and errors.
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb
    Friend Enum OleDbType
        [Integer] = 3
        VarBinary = 204
    End Enum

    Friend Class OleDbConnection
        Friend ReadOnly Sqlite As New SqliteConnection()
        Public Property ConnectionString As String

        Public ReadOnly Property State As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        ''' <summary>Opens the database file named by Data Source; a missing file fails as in Jet.</summary>
        Public Sub Open()
            Dim file = JetSql.DataSource(ConnectionString)
            If Not IO.File.Exists(file) Then Throw New IO.FileNotFoundException("Could not find file '" & file & "'.", file)
            Sqlite.ConnectionString = "Data Source=" & file
            Sqlite.Open()
            JetSql.KeepDates(Sqlite)
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Friend Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object

        ''' <summary>SQLite stores what it is given, so type, size and source column are not kept.</summary>
        Public Sub New(ByVal name As String, Optional ByVal type As OleDbType = Nothing, Optional ByVal size As Integer = 0, Optional ByVal sourceColumn As String = Nothing)
            ParameterName = name
        End Sub
    End Class

    ''' <summary>The parameters in the order added: Jet binds them by position, not by name.</summary>
    Friend Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Overloads Function Add(ByVal parameter As OleDbParameter) As OleDbParameter
            MyBase.Add(parameter)
            Return parameter
        End Function

        Public Overloads Function Add(ByVal name As String, ByVal type As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(name, type))
        End Function

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim parameter = Add(New OleDbParameter(name))
            parameter.Value = value
            Return parameter
        End Function

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As OleDbParameter
            Get
                Return Find(Function(p) p.ParameterName = name)
            End Get
        End Property
    End Class

    Friend Class OleDbCommand
        Implements IDisposable
        Public Property CommandText As String
        Public Property CommandType As CommandType = CommandType.Text
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using command = ToSqlite("ExecuteNonQuery")
                Return JetSql.Run(Function() command.ExecuteNonQuery())
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using command = ToSqlite("ExecuteScalar")
                Return JetSql.Run(Function() command.ExecuteScalar())
            End Using
        End Function

        ''' <summary>The rows are read at once, so no SQLite statement stays open behind the reader.</summary>
        Public Function ExecuteReader() As OleDbDataReader
            Dim rows As New DataTable
            Using command = ToSqlite("ExecuteReader"), adapter As New SqliteDataAdapter(command)
                JetSql.Run(Function() adapter.Fill(rows))
            End Using
            Return New OleDbDataReader(rows)
        End Function

        ''' <summary>The SQLite command for this Jet SQL, its parameters bound by position.</summary>
        Friend Function ToSqlite(ByVal caller As String) As SqliteCommand
            If Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException(caller & " requires an open and available Connection. The connection's current state is closed.")
            End If
            Dim command As New SqliteCommand(JetSql.Translate(CommandText), Connection.Sqlite)
            For i = 0 To Parameters.Count - 1
                command.Parameters.Add(New SqliteParameter("@p" & i, JetSql.Stored(Parameters(i).Value)))
            Next
            Return command
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Friend Class OleDbDataReader
        Private ReadOnly rows As DataTableReader

        Friend Sub New(ByVal table As DataTable)
            rows = table.CreateDataReader()
        End Sub

        Public Function Read() As Boolean
            Return rows.Read()
        End Function

        ''' <summary>With no buffer, gives the length of the field.</summary>
        Public Function GetBytes(ByVal ordinal As Integer, ByVal dataIndex As Long, ByVal buffer As Byte(), ByVal bufferIndex As Integer, ByVal length As Integer) As Long
            Return rows.GetBytes(ordinal, dataIndex, buffer, bufferIndex, length)
        End Function

        Public Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return rows.IsDBNull(ordinal)
        End Function

        Public Sub Close()
            rows.Close()
        End Sub
    End Class

    Friend Class OleDbDataAdapter
        Implements IDisposable
        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal connection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, connection)
        End Sub

        Public Function Fill(ByVal table As DataTable) As Integer
            Return FillWith(Function(adapter) adapter.Fill(table))
        End Function

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return FillWith(Function(adapter) adapter.Fill(dataSet))
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return FillWith(Function(adapter) adapter.Fill(dataSet, srcTable))
        End Function

        ''' <summary>As in Jet, a closed connection is opened for the fill and closed again.</summary>
        Private Function FillWith(ByVal fill As Func(Of SqliteDataAdapter, Integer)) As Integer
            Dim connection = SelectCommand.Connection
            Dim opened = connection.State = ConnectionState.Closed
            If opened Then connection.Open()
            Try
                Using command = SelectCommand.ToSqlite("Fill"), adapter As New SqliteDataAdapter(command)
                    Return JetSql.Run(Function() fill(adapter))
                End Using
            Finally
                If opened Then connection.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
