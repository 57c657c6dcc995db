' Stand-in for System.Data.OleDb (the Access/Jet engine), which Mono cannot construct: the classes and members the
' program calls, compiled as source (a source type takes precedence over System.Data's). A Jet/ACE Data Source opens
' that file as an SQLite database; a SQL Server one opens the local file of its catalog; Excel/text sources go to
' OleDbExcel.vb. Work is done in DataStandIn.vb.
Imports Microsoft.Data.Sqlite
Imports StandIn

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As Guid = New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
        Public Shared ReadOnly Columns As Guid = New Guid("c8b52214-5cf3-11ce-ade5-00aa0044773d")
    End Class

    Public Class OleDbConnection
        Implements IDisposable

        Friend Db As SqliteConnection
        Friend Excel As ExcelSource
        Public Property ConnectionString As String = ""

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Sub Open()
            Excel = ExcelSource.Open(ConnectionString)
            If Excel Is Nothing Then Db = SqliteEngine.OpenOleDb(ConnectionString)
        End Sub

        Public Sub Close()
            If Db IsNot Nothing Then Db.Dispose()
            Db = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        ''' <summary>Tables: TABLE_NAME at column 2. Columns: restriction 2 is the table; COLUMN_NAME per column.</summary>
        Public Function GetOleDbSchemaTable(schema As Guid, restrictions As Object()) As DataTable
            ' An Excel source answers every schema Guid with its sheet list, whereas the real
            ' provider returns a column rowset for OleDbSchemaGuid.Columns.
            If Excel IsNot Nothing Then Return Excel.Tables()
            Dim dt As New DataTable()
            If schema = OleDbSchemaGuid.Tables Then
                ' Unlike the real Tables rowset, this ignores the restrictions, returns only these
                ' four columns, and leaves out tables whose names begin with sqlite. TABLE_TYPE
                ' can only be TABLE or VIEW.
                SqliteEngine.Fill(Db, "select null as TABLE_CATALOG, null as TABLE_SCHEMA, name as TABLE_NAME, upper(type) as TABLE_TYPE from sqlite_master where type in ('table','view') and name not like 'sqlite%' order by name", New List(Of KeyValuePair(Of String, Object)), dt)
            Else
                Dim p As New List(Of KeyValuePair(Of String, Object)) From {New KeyValuePair(Of String, Object)("@t", restrictions(2))}
                SqliteEngine.Fill(Db, "select null as TABLE_CATALOG, null as TABLE_SCHEMA, @t as TABLE_NAME, name as COLUMN_NAME, cid + 1 as ORDINAL_POSITION from pragma_table_info(@t)", p, dt)
            End If
            Return dt
        End Function
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Items As New List(Of OleDbParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            Items.Add(p)
            Return p
        End Function

        Friend Function Pairs() As List(Of KeyValuePair(Of String, Object))
            ' Real OleDb binds parameters by their position and ignores their names. Here each
            ' name is passed to the engine together with its value.
            Return Items.Select(Function(p) New KeyValuePair(Of String, Object)(p.ParameterName, p.Value)).ToList()
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String = ""
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return SqliteEngine.ExecuteNonQuery(Connection.Db, CommandText, Parameters.Pairs())
        End Function

        Public Function ExecuteScalar() As Object
            Return SqliteEngine.ExecuteScalar(Connection.Db, CommandText, Parameters.Pairs())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly command As OleDbCommand
        Private ReadOnly connectionString As String

        Public Sub New(selectCommand As OleDbCommand)
            command = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, selectConnectionString As String)
            command = New OleDbCommand(selectCommandText)
            connectionString = selectConnectionString
        End Sub

        Public Function Fill(dataTable As DataTable) As Integer
            If connectionString Is Nothing AndAlso command.Connection.Db IsNot Nothing Then
                Return SqliteEngine.Fill(command.Connection.Db, command.CommandText, command.Parameters.Pairs(), dataTable)
            End If
            ' Like a data adapter, it opens a closed connection for the fill and closes it again.
            Using cn As New OleDbConnection(If(connectionString, command.Connection.ConnectionString))
                cn.Open()
                If cn.Excel IsNot Nothing Then Return cn.Excel.Fill(command.CommandText, dataTable)
                Return SqliteEngine.Fill(cn.Db, command.CommandText, command.Parameters.Pairs(), dataTable)
            End Using
        End Function

        Public Function Fill(dataSet As DataSet) As Integer
            Dim dt As DataTable = If(dataSet.Tables.Contains("Table"), dataSet.Tables("Table"), dataSet.Tables.Add("Table"))
            Return Fill(dt)
        End Function
    End Class
End Namespace
