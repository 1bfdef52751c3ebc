' Stand-in for the Jet (Access) engine behind System.Data.OleDb, which Mono does not implement.
' These classes take the place of System.Data.OleDb's and hand the work on to SQLite
' (Mono.Data.Sqlite). Only the members that the program calls are here.
Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' A Jet-style connection string whose Data Source names the database file. A missing file is
    ''' created from schema.sql in the same folder when the connection first opens.
    ''' </summary>
    Public Class OleDbConnection
        Implements IDisposable
        Friend ReadOnly Inner As SqliteConnection
        Private ReadOnly dataFile As String

        Public Sub New(ByVal connectionString As String)
            Dim m As Match = Regex.Match(connectionString, "Data Source\s*=\s*([^;]+)", RegexOptions.IgnoreCase)
            dataFile = m.Groups(1).Value.Trim().Replace("\"c, Path.DirectorySeparatorChar).Replace("/"c, Path.DirectorySeparatorChar)
            Inner = New SqliteConnection("Data Source=" & dataFile)
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        ''' <summary>Throws InvalidOperationException when the connection is already open, as Jet does.</summary>
        Public Sub Open()
            If Inner.State <> ConnectionState.Closed Then Throw New InvalidOperationException("The connection is already open.")
            Dim create As Boolean = Not File.Exists(dataFile)
            Inner.Open()
            If create Then
                Using cmd As New SqliteCommand(File.ReadAllText(Path.Combine(Path.GetDirectoryName(Path.GetFullPath(dataFile)), "schema.sql")), Inner)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            If Inner.State <> ConnectionState.Closed Then Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ''' <summary>The name is kept by nothing: values bind by position, as Jet's parameters do.</summary>
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As Object
            Values.Add(If(value, DBNull.Value))
            Return value
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' The SQLite command for this text: each ? and @name outside a quoted literal becomes the
        ''' next positional parameter, and Jet's "select Top N" becomes a LIMIT.
        ''' </summary>
        Friend Function ToSqlite() As SqliteCommand
            Dim sql As New StringBuilder
            Dim n As Integer = 0
            For Each m As Match In Regex.Matches(CommandText, "'[^']*'|\?|@\w+|[^'?@]+|.")
                If m.Value = "?" OrElse m.Value.StartsWith("@") Then
                    sql.Append("@p" & n)
                    n += 1
                Else
                    sql.Append(m.Value)
                End If
            Next
            Dim text As String = sql.ToString()
            Dim top As Match = Regex.Match(text, "^\s*select\s+top\s+(\d+)\s", RegexOptions.IgnoreCase)
            If top.Success Then text = "select " & text.Substring(top.Length) & " LIMIT " & top.Groups(1).Value
            Dim cmd As New SqliteCommand(text, Connection.Inner)
            For i As Integer = 0 To Parameters.Values.Count - 1
                cmd.Parameters.AddWithValue("@p" & i, Parameters.Values(i))
            Next
            Return cmd
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>
    ''' Fills through SQLite; a closed connection is opened for the call and closed again, an open
    ''' one is left open.
    ''' </summary>
    Public Class OleDbDataAdapter
        Implements IDisposable
        Friend ReadOnly Inner As New SqliteDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Me.New(New OleDbCommand(selectCommandText, selectConnection))
        End Sub

        Private Function Run(ByVal fill As Func(Of Integer)) As Integer
            Dim wasClosed As Boolean = SelectCommand.Connection.State = ConnectionState.Closed
            If wasClosed Then SelectCommand.Connection.Open()
            Try
                Inner.SelectCommand = SelectCommand.ToSqlite()
                Return fill()
            Finally
                If wasClosed Then SelectCommand.Connection.Close()
            End Try
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Run(Function() Inner.Fill(dataSet, srcTable))
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Run(Function() Inner.Fill(dataTable))
        End Function

        ''' <summary>Writes the table's changes back with the commands an OleDbCommandBuilder gives.</summary>
        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Run(Function() Inner.Update(dataSet, srcTable))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    ''' <summary>Gives its adapter the UPDATE, INSERT and DELETE commands that Update needs.</summary>
    Public Class OleDbCommandBuilder
        Private ReadOnly builder As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            builder = New SqliteCommandBuilder(adapter.Inner)
        End Sub
    End Class

End Namespace
