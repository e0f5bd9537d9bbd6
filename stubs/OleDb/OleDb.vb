' Stand-in for System.Data.OleDb and the Access (Jet) engine behind it, which Mono does not have. It is compiled
' into the program (src/AppForms.vbproj) and, declared in the same namespace, is used instead of the framework's
' classes. It provides what the program calls: New OleDbConnection(connection string), Open, New
' OleDbDataAdapter(sql, connection), SelectCommand.Parameters.AddWithValue and Fill(DataSet, table name).
' The data file named by the connection string's Data Source (SQL text: CREATE TABLE and INSERT statements) is
' loaded once per connection into an in-memory SQLite database (Mono.Data.Sqlite), and the program's Access SQL
' runs there. Of that SQL only what SQLite reads differently is translated: the Yes/No/True/False literals become
' 1/0 and the positional ? markers become named parameters bound in the order they were added.

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' An open database: the data file named by Data Source in an Access-style connection string such as
    ''' "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\Program\Data\Compressors.sql". Other keys are accepted
    ''' and ignored. The file is read by Open, or by the first query if Open was not called.
    ''' </summary>
    Public Class OleDbConnection

        Private ReadOnly _connectionString As String
        Private _database As Global.Mono.Data.Sqlite.SqliteConnection

        Public Sub New(ByVal connectionString As String)
            _connectionString = connectionString
        End Sub

        ''' <summary>
        ''' Loads the data file now, so a missing or faulty file shows at once. Opening an open connection does
        ''' nothing.
        ''' </summary>
        Public Sub Open()
            GetDatabase()
        End Sub

        ''' <summary>
        ''' The path of the data file. Backslashes become the system's separator, so a Windows-style path
        ''' built by the program works on Linux too.
        ''' </summary>
        Private Function DataSourcePath() As String
            Dim part As String
            For Each part In _connectionString.Split(";"c)
                Dim equals As Integer = part.IndexOf("="c)
                If equals > 0 AndAlso String.Compare(part.Substring(0, equals).Trim(), "Data Source", True) = 0 Then
                    Dim path As String = part.Substring(equals + 1).Trim().Trim(""""c, "'"c)
                    Return path.Replace("\"c, Global.System.IO.Path.DirectorySeparatorChar)
                End If
            Next
            Throw New ArgumentException("The connection string names no Data Source: " & _connectionString)
        End Function

        ''' <summary>
        ''' The in-memory SQLite database holding the data file's tables; built on first use.
        ''' </summary>
        Friend Function GetDatabase() As Global.Mono.Data.Sqlite.SqliteConnection
            If _database Is Nothing Then
                Dim script As String = Global.System.IO.File.ReadAllText(DataSourcePath())
                Dim database As New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=:memory:")
                database.Open()
                Try
                    Using load As New Global.Mono.Data.Sqlite.SqliteCommand("BEGIN;" & vbLf & script & vbLf & ";COMMIT;", database)
                        load.ExecuteNonQuery()
                    End Using
                Catch
                    database.Dispose()
                    Throw
                End Try
                _database = database
            End If
            Return _database
        End Function

    End Class

    ''' <summary>
    ''' A value for one ? marker. The name is kept but does not matter: markers are bound by position.
    ''' </summary>
    Public Class OleDbParameter

        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New(ByVal parameterName As String, ByVal value As Object)
            Me.ParameterName = parameterName
            Me.Value = value
        End Sub

    End Class

    Public Class OleDbParameterCollection

        Private ReadOnly _items As New Global.System.Collections.Generic.List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim parameter As New OleDbParameter(parameterName, value)
            _items.Add(parameter)
            Return parameter
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return _items(index)
            End Get
        End Property

    End Class

    ''' <summary>
    ''' The SQL text and its parameters, run on the connection's database.
    ''' </summary>
    Public Class OleDbCommand

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' The SQLite command for this Access SQL: the i-th ? marker becomes @p{i} and gets the i-th parameter.
        ''' </summary>
        Friend Function ToSqlite() As Global.Mono.Data.Sqlite.SqliteCommand
            If Connection Is Nothing Then
                Throw New InvalidOperationException("The command has no connection.")
            End If
            Dim markers As Integer
            Dim command As New Global.Mono.Data.Sqlite.SqliteCommand(TranslateSql(CommandText, markers), Connection.GetDatabase())
            If markers <> Parameters.Count Then
                Throw New InvalidOperationException("The SQL has " & markers & " ? markers but " & Parameters.Count & " parameters were given: " & CommandText)
            End If
            For i As Integer = 0 To Parameters.Count - 1
                Dim value As Object = Parameters(i).Value
                If value Is Nothing Then
                    value = DBNull.Value
                End If
                command.Parameters.AddWithValue("@p" & (i + 1), value)
            Next
            Return command
        End Function

        ''' <summary>
        ''' Rewrites only what SQLite reads differently from Access: the words Yes/True and No/False outside
        ''' quotes, brackets and Table.Column names become 1 and 0 (how the data file stores Yes/No columns), and
        ''' each ? becomes @p1, @p2, ... Everything else (bracketed names, joins, ORDER BY, quoted literals) is
        ''' passed on unchanged.
        ''' </summary>
        Friend Shared Function TranslateSql(ByVal sql As String, ByRef markers As Integer) As String
            Dim result As New Global.System.Text.StringBuilder(sql.Length + 16)
            Dim i As Integer = 0
            markers = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c OrElse c = """"c OrElse c = "["c Then
                    ' Copy a quoted literal or bracketed name whole ('' inside a literal is an escaped quote).
                    Dim closing As Char = If(c = "["c, "]"c, c)
                    Dim j As Integer = i + 1
                    While j < sql.Length
                        If sql(j) = closing Then
                            If closing <> "]"c AndAlso j + 1 < sql.Length AndAlso sql(j + 1) = closing Then
                                j += 1
                            Else
                                Exit While
                            End If
                        End If
                        j += 1
                    End While
                    j = Math.Min(j, sql.Length - 1)
                    result.Append(sql, i, j - i + 1)
                    i = j + 1
                ElseIf c = "?"c Then
                    markers += 1
                    result.Append("@p").Append(markers)
                    i += 1
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    Dim j As Integer = i
                    While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c)
                        j += 1
                    End While
                    Dim word As String = sql.Substring(i, j - i)
                    Dim qualified As Boolean = (i > 0 AndAlso sql(i - 1) = "."c) OrElse (j < sql.Length AndAlso sql(j) = "."c)
                    If Not qualified AndAlso (String.Compare(word, "Yes", True) = 0 OrElse String.Compare(word, "True", True) = 0) Then
                        result.Append("1")
                    ElseIf Not qualified AndAlso (String.Compare(word, "No", True) = 0 OrElse String.Compare(word, "False", True) = 0) Then
                        result.Append("0")
                    Else
                        result.Append(word)
                    End If
                    i = j
                Else
                    result.Append(c)
                    i += 1
                End If
            End While
            Return result.ToString()
        End Function

    End Class

    ''' <summary>
    ''' Runs a SELECT and fills a DataSet table with its rows, as DbDataAdapter.Fill does: a new table gets the
    ''' query's columns (named without the table prefix); an existing table of that name gets the rows appended.
    ''' </summary>
    Public Class OleDbDataAdapter

        Public Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using command As Global.Mono.Data.Sqlite.SqliteCommand = SelectCommand.ToSqlite()
                Using adapter As New Global.Mono.Data.Sqlite.SqliteDataAdapter(command)
                    Return adapter.Fill(dataSet, srcTable)
                End Using
            End Using
        End Function

    End Class

End Namespace
