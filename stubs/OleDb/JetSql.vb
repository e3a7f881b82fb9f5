' Stand-in for Jet/OLE DB (see OleDb.vb): what Jet does that SQLite doesn't, for the SQL forms the
' program writes. Dates are stored as text 'yyyy-MM-dd HH:mm:ss', so comparisons and order by
' follow the calendar and Mono.Data.Sqlite reads DATE/DATETIME columns back as dates.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb
    Friend NotInheritable Class JetSql
        Private Const StoredDate As String = "yyyy-MM-dd HH:mm:ss"
        Private Const Mismatch As String = "Data type mismatch in criteria expression."
        Private Const Duplicate As String = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again."
        Private Shared ReadOnly DayFirst As New CultureInfo("en-GB")
        ' Text literals, [names], #dates#, ? and @name placeholders, bare True/False.
        Private Shared ReadOnly Tokens As New Regex("'(?:[^']|'')*'|\[[^\]]*\]|#[^#]*#|\?|@\w+|\b(?:True|False)\b", RegexOptions.IgnoreCase)

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetDateFunction))
        End Sub

        ''' <summary>The file named by Data Source, backslashes read as path separators.</summary>
        Friend Shared Function DataSource(ByVal connectionString As String) As String
            Dim source = Regex.Match(If(connectionString, ""), "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase)
            If Not source.Success Then Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
            Return source.Groups(1).Value.Trim().Replace("\", "/")
        End Function

        ''' <summary>
        ''' Jet SQL as SQLite SQL: "Delete * from", #date# literals, True = -1 and False = 0,
        ''' placeholders numbered in order (bound by position), text compared without regard to case.
        ''' </summary>
        Friend Shared Function Translate(ByVal sql As String) As String
            Dim placeholder = -1
            sql = Regex.Replace(sql, "^\s*Delete\s+\*\s+from\b", "Delete from", RegexOptions.IgnoreCase)
            Return Tokens.Replace(sql, Function(token)
                                          Dim text = token.Value
                                          Select Case text(0)
                                              Case "'"c
                                                  Return text & " COLLATE NOCASE"
                                              Case "["c
                                                  Return text
                                              Case "#"c
                                                  Dim value = ParseDate(text.Trim("#"c, " "c), CultureInfo.InvariantCulture)
                                                  If value Is Nothing Then Throw New DataException("Syntax error in date in query expression '" & text & "'.")
                                                  Return "'" & value & "'"
                                              Case "?"c, "@"c
                                                  placeholder += 1
                                                  Return "@p" & placeholder
                                              Case Else
                                                  Return If(String.Equals(text, "True", StringComparison.OrdinalIgnoreCase), "-1", "0")
                                          End Select
                                      End Function)
        End Function

        ''' <summary>A parameter's value as stored: dates in the stored form, True as -1.</summary>
        Friend Shared Function Stored(ByVal value As Object) As Object
            If value Is Nothing Then Return DBNull.Value
            If TypeOf value Is Date Then Return CDate(value).ToString(StoredDate, CultureInfo.InvariantCulture)
            If TypeOf value Is Boolean Then Return If(CBool(value), -1, 0)
            Return value
        End Function

        ''' <summary>
        ''' Text as a date in the stored form, read as the program writes it (the current
        ''' culture; a #date# literal month first, as Jet reads it), else day first (15/12/2026);
        ''' Nothing when it is no date.
        ''' </summary>
        Friend Shared Function ParseDate(ByVal text As String, Optional ByVal readFirst As CultureInfo = Nothing) As String
            Dim value As Date
            For Each culture In {If(readFirst, CultureInfo.CurrentCulture), DayFirst}
                If Date.TryParse(text, culture, DateTimeStyles.None, value) Then Return value.ToString(StoredDate, CultureInfo.InvariantCulture)
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Jet stores text written into a Date column as a date, and refuses text that is no date.
        ''' Triggers of this connection (TEMP, so the file is left as it is) do the same.
        ''' </summary>
        Friend Shared Sub KeepDates(ByVal connection As SqliteConnection)
            Dim dates As New Dictionary(Of String, List(Of String))
            Using command As New SqliteCommand("select m.name, c.name from sqlite_master m join pragma_table_info(m.name) c where m.type = 'table' and upper(c.type) in ('DATE', 'DATETIME')", connection)
                Using reader = command.ExecuteReader()
                    While reader.Read()
                        If Not dates.ContainsKey(reader.GetString(0)) Then dates(reader.GetString(0)) = New List(Of String)
                        dates(reader.GetString(0)).Add("[" & reader.GetString(1) & "]")
                    End While
                End Using
            End Using
            For Each table In dates
                Dim checks = String.Concat(table.Value.Select(Function(c) "select raise(abort, '" & Mismatch & "') where new." & c & " is not null and jetdate(new." & c & ") is null; "))
                Dim body = " begin " & checks & "update [" & table.Key & "] set " & String.Join(", ", table.Value.Select(Function(c) c & " = jetdate(" & c & ")")) & " where rowid = new.rowid; end"
                For Each happening In {"insert", "update of " & String.Join(", ", table.Value)}
                    Dim name = "[jet " & happening.Split(" "c)(0) & " " & table.Key & "]"
                    Using command As New SqliteCommand("create temp trigger " & name & " after " & happening & " on main.[" & table.Key & "]" & body, connection)
                        command.ExecuteNonQuery()
                    End Using
                Next
            Next
        End Sub

        ''' <summary>Runs SQLite work and reports its failures with Jet's messages.</summary>
        Friend Shared Function Run(Of T)(ByVal work As Func(Of T)) As T
            Try
                Return work()
            Catch ex As SqliteException
                Dim message = ex.Message.Split(ControlChars.Lf).Last().Trim()
                If message.StartsWith("UNIQUE constraint failed") Then message = Duplicate
                Throw New DataException(message, ex)
            End Try
        End Function

        <SqliteFunction(Name:="jetdate", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Private Class JetDateFunction
            Inherits SqliteFunction

            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Return If(TypeOf args(0) Is String, ParseDate(CStr(args(0))), Nothing)
            End Function
        End Class
    End Class
End Namespace
