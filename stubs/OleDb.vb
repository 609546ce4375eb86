' Stand-in for the Jet OLE DB provider (System.Data.OleDb with Microsoft.Jet.OLEDB.4.0, which has no
' build off Windows), with the members frmHistory and frmReport use, handing on to SQLite through
' Mono.Data.Sqlite. The classes keep the names and namespace of System.Data.OleDb, so the code's
' OleDb types resolve to them: Visual Basic takes a type of the program before one of the same name
' in System.Data.dll. The connection string's "Data source" file is an SQLite database; where it is
' missing it is made from the SQL file of the same name beside it (PritaNia.mdb from PritaNia.sql).
' Jet's database password has no counterpart and is not used. As in Jet, "?" placeholders take
' the parameters in the order they were added, whatever their names; @@IDENTITY is the ID the
' connection's last insert made; and text inserted into a DATETIME column is read as a date in the
' current culture (stored as ISO 8601, so dates sort and compare in time order).
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection

        Private ReadOnly dataSource As String
        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim builder As New Common.DbConnectionStringBuilder With {.ConnectionString = connectionString}
            dataSource = CStr(builder("Data source"))
            Sqlite = New SqliteConnection("Data Source=" & dataSource)
        End Sub

        Friend ReadOnly Property State As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        Public Sub Open()
            If IO.File.Exists(dataSource) Then
                Sqlite.Open()
                Return
            End If
            Dim schema As String = IO.File.ReadAllText(IO.Path.ChangeExtension(dataSource, ".sql"))
            Sqlite.Open()
            Using create As New SqliteCommand(schema, Sqlite)
                create.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

    End Class

    Public Class OleDbParameterCollection

        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub

    End Class

    Public Class OleDbCommand

        Friend ReadOnly Connection As OleDbConnection
        Private ReadOnly commandText As String

        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            commandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using command As SqliteCommand = ToSqlite()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using command As SqliteCommand = ToSqlite()
                Return command.ExecuteScalar()
            End Using
        End Function

        Friend Function ToSqlite() As SqliteCommand
            Dim command As New SqliteCommand(Regex.Replace(commandText, "@@IDENTITY", "last_insert_rowid()", RegexOptions.IgnoreCase), Connection.Sqlite)
            Dim dates As List(Of Integer) = DateParameters()
            For i As Integer = 0 To Parameters.Values.Count - 1
                Dim value As Object = Parameters.Values(i)
                If dates.Contains(i) AndAlso TypeOf value Is String Then value = CDate(value)
                command.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return command
        End Function

        ' The places, among the "?" of an insert, of the values going into DATETIME columns.
        Private Function DateParameters() As List(Of Integer)
            Dim places As New List(Of Integer)
            Dim insert As Match = Regex.Match(commandText, "^\s*insert\s+into\s+(\w+)\s*\(([^)]*)\)", RegexOptions.IgnoreCase)
            If Not insert.Success Then Return places
            Dim dateColumns As New List(Of String)
            Using info As New SqliteCommand("pragma table_info(" & insert.Groups(1).Value & ")", Connection.Sqlite), reader As SqliteDataReader = info.ExecuteReader()
                While reader.Read()
                    If String.Equals(CStr(reader("type")), "DATETIME", StringComparison.OrdinalIgnoreCase) Then dateColumns.Add(CStr(reader("name")).ToUpperInvariant)
                End While
            End Using
            Dim columns() As String = insert.Groups(2).Value.Split(","c)
            For i As Integer = 0 To columns.Length - 1
                If dateColumns.Contains(columns(i).Trim.ToUpperInvariant) Then places.Add(i)
            Next
            Return places
        End Function

    End Class

    Public Class OleDbDataAdapter

        Public ReadOnly Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        ' Opens the connection for the query where it is closed, and closes it again after.
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim connection As OleDbConnection = SelectCommand.Connection
            Dim opened As Boolean = connection.State = ConnectionState.Closed
            If opened Then connection.Open()
            Try
                Using command As SqliteCommand = SelectCommand.ToSqlite(), adapter As New SqliteDataAdapter(command)
                    Return adapter.Fill(dataTable)
                End Using
            Finally
                If opened Then connection.Close()
            End Try
        End Function

    End Class

End Namespace
