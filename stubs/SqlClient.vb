' Stand-in for System.Data.SqlClient (SQL Server), which cannot be had here: the classes and members the program
' calls, compiled as source (a source type takes precedence over System.Data's). A connection runs on the local SQLite
' file named from its Initial Catalog (or Database) in the program's folder, "<catalog>.mdf", made from the schema
' when missing. BACKUP DATABASE ... TO DISK writes a copy of that file, RESTORE DATABASE ... FROM DISK puts one back,
' and sysdatabases lists the local databases. Work is done in DataStandIn.vb.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite
Imports StandIn

Namespace Global.System.Data.SqlClient

    Public Class SqlConnection
        Implements IDisposable

        Friend Db As SqliteConnection
        Public Property ConnectionString As String = ""

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                ' State reports Open whenever a SQLite connection is held and Closed otherwise, so
                ' it never gives Connecting, Executing or Broken as SqlClient can.
                Return If(Db Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Sub Open()
            ' Opening again replaces the held connection without closing it, where SqlClient
            ' throws InvalidOperationException on a connection that is already open.
            Db = SqliteEngine.OpenSql(ConnectionString)
        End Sub

        Public Sub Close()
            If Db IsNot Nothing Then Db.Dispose()
            Db = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class SqlParameter
        Public Property ParameterName As String
        Public Property SqlDbType As SqlDbType
        Public Property Value As Object
    End Class

    Public Class SqlParameterCollection
        Friend ReadOnly Items As New List(Of SqlParameter)

        Public Function Add(parameterName As String, sqlDbType As SqlDbType) As SqlParameter
            Dim p As New SqlParameter With {.ParameterName = parameterName, .SqlDbType = sqlDbType}
            Items.Add(p)
            Return p
        End Function

        Public Function AddWithValue(parameterName As String, value As Object) As SqlParameter
            Dim p As New SqlParameter With {.ParameterName = parameterName, .Value = value}
            Items.Add(p)
            Return p
        End Function

        Friend Function Pairs() As List(Of KeyValuePair(Of String, Object))
            ' Only name and value reach SQLite: the SqlDbType given to Add is dropped here, unlike
            ' SqlClient, which sends the parameter with that type.
            Return Items.Select(Function(p) New KeyValuePair(Of String, Object)(p.ParameterName, p.Value)).ToList()
        End Function
    End Class

    Public Class SqlCommand
        Implements IDisposable

        Public Property CommandText As String = ""
        Public Property Connection As SqlConnection
        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Property Parameters As New SqlParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As SqlConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            If ServerStatement() Then Return -1
            Return SqliteEngine.ExecuteNonQuery(Connection.Db, Text(), Parameters.Pairs())
        End Function

        Public Function ExecuteScalar() As Object
            Return SqliteEngine.ExecuteScalar(Connection.Db, Text(), Parameters.Pairs())
        End Function

        Friend Function Fill(dataTable As DataTable) As Integer
            Return SqliteEngine.Fill(Connection.Db, Text(), Parameters.Pairs(), dataTable)
        End Function

        ''' <summary>
        ''' An empty body, so nothing is released here, unlike SqlClient's command.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>The statement, with sys.sysdatabases / sysdatabases served from the local database files.</summary>
        Private Function Text() As String
            If Not Regex.IsMatch(CommandText, "\bsysdatabases\b", RegexOptions.IgnoreCase) Then Return CommandText
            SqliteEngine.ExecuteNonQuery(Connection.Db, "create temp table if not exists sysdatabases(name text); delete from temp.sysdatabases", New List(Of KeyValuePair(Of String, Object)))
            For Each f As String In Directory.GetFiles(SqliteEngine.ProgramFolder(), "*.mdf")
                SqliteEngine.ExecuteNonQuery(Connection.Db, "insert into temp.sysdatabases(name) values(@name)", New List(Of KeyValuePair(Of String, Object)) From {New KeyValuePair(Of String, Object)("@name", Path.GetFileNameWithoutExtension(f))})
            Next
            Return Regex.Replace(CommandText, "\bsys\.sysdatabases\b", "sysdatabases", RegexOptions.IgnoreCase)
        End Function

        ''' <summary>BACKUP DATABASE db TO DISK=file copies the catalog's file; RESTORE DATABASE db FROM DISK=file puts it back.</summary>
        Private Function ServerStatement() As Boolean
            Const target As String = "\s+(?<db>\[[^\]]*\]|\S+)\s+(to|from)\s+disk\s*=\s*(?<disk>'(?:[^']|'')*'|\S+)"
            Dim m As Match = Regex.Match(CommandText, "^\s*(use\s+\S+\s+)?(?<op>backup|restore)\s+database" & target, RegexOptions.IgnoreCase)
            If Not m.Success Then Return False
            If Connection.Db Is Nothing Then Throw New InvalidOperationException("ExecuteNonQuery requires an open and available Connection.")
            Dim dbFile As String = SqliteEngine.CatalogFile(Argument(m.Groups("db").Value))
            Dim disk As String = SqliteEngine.LocalPath(Argument(m.Groups("disk").Value))
            If m.Groups("op").Value.ToLowerInvariant() = "backup" Then
                If Not File.Exists(dbFile) Then Throw New InvalidOperationException("Database '" & Argument(m.Groups("db").Value) & "' does not exist. BACKUP DATABASE is terminating abnormally.")
                CopyDatabase(dbFile, disk)
            Else
                If Not File.Exists(disk) Then Throw New InvalidOperationException("Cannot open backup device '" & disk & "'. RESTORE DATABASE is terminating abnormally.")
                CopyDatabase(disk, dbFile)
            End If
            Return True
        End Function

        Private Shared Sub CopyDatabase(source As String, destination As String)
            If File.Exists(destination) AndAlso Not destination.EndsWith(".mdf") Then File.Delete(destination)
            Using src As SqliteConnection = SqliteEngine.OpenFile(source)
                Using dst As New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = destination, .Pooling = False}.ToString())
                    dst.Open()
                    src.BackupDatabase(dst)
                End Using
            End Using
        End Sub

        ''' <summary>A name or path as written: @parameter, [name], 'text' or a bare word.</summary>
        Private Function Argument(token As String) As String
            If token.StartsWith("@") Then
                Dim p As SqlParameter = Parameters.Items.FirstOrDefault(Function(x) String.Equals(If(x.ParameterName.StartsWith("@"), x.ParameterName, "@" & x.ParameterName), token, StringComparison.OrdinalIgnoreCase))
                If p Is Nothing Then Throw New InvalidOperationException("Must declare the scalar variable """ & token & """.")
                Return CStr(p.Value)
            End If
            If token.StartsWith("[") Then Return token.Substring(1, token.Length - 2).Replace("]]", "]")
            If token.StartsWith("'") Then Return token.Substring(1, token.Length - 2).Replace("''", "'")
            Return token
        End Function
    End Class

    Public Class SqlDataAdapter
        Implements IDisposable

        Private ReadOnly command As SqlCommand

        Public Sub New(selectCommandText As String, selectConnection As SqlConnection)
            command = New SqlCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(dataTable As DataTable) As Integer
            Return command.Fill(dataTable)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
