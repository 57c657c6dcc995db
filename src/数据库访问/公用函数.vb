' Runs SQL text against either an Access file through OleDb or a SQL Server database, depending on
' 数据库类型. The OleDb branch opens a new connection for each call and closes it in a Finally block.
' The Sql branch reuses one module-level SqlConnection that 获取Sql连接 opens on first use and leaves
' open. 获取数据表, 执行Sql and 执行并返回标识 log the SQL text and the exception through 公用.错误处理 on failure and
' return an empty table, False or 0 instead of throwing.
Imports norrivan
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Text
Namespace Global.数据库访问
Module 公用函数

   ''' <summary>
   ''' "OleDb" uses the Access file and "Sql" uses Sql连接字符串; any other value makes 获取数据表 and 执行Sql
   ''' take the Sql branch. Both come from the choice 程序设置 saved ([系统设置] 数据库类型, 实参.SQL主机操作).
   ''' </summary>
   Public 数据库类型 As String = If(实参.数据库 = "SQL", "Sql", "OleDb") 'Sql  'OleDb
    ''' <summary>
    ''' Shared by every Sql-branch call in this module; it is created once and never closed or
    ''' disposed here.
    ''' </summary>
    Private Sql连接 As SqlConnection
    Public Sql连接字符串 As String = 实参.SQL主机操作  'Sql
    Public 备用字符串 As String = ""
    ''' <summary>
    ''' Reopens the cached connection only when it is Closed or Broken; a connection in any other
    ''' state is returned unchanged.
    ''' </summary>
    Public Function 获取Sql连接() As SqlConnection '打开连接并返回(Sql)
        If Sql连接 Is Nothing Then
            Sql连接 = New SqlConnection(Sql连接字符串)
            Sql连接.Open()
        ElseIf Sql连接.State = ConnectionState.Closed Then
            Sql连接.Open()
        ElseIf Sql连接.State = ConnectionState.Broken Then
            Sql连接.Open()
        End If
        Return Sql连接
    End Function

    ''' <summary>
    ''' Returns an empty string when 数据库类型 is neither "OleDb" nor "Sql", or when building the string
    ''' throws.
    ''' </summary>
    Public Function 获取连接字符串() As String 'as string   获取(OleDb)数据库连接
        Try
            If 数据库类型 = "OleDb" Then

                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataPath & "\Excel.exe;jet oledb:database password=YOUR_DB_PASSWORD"

            ElseIf 数据库类型 = "Sql" Then
                ' The Sql connection text is prefixed with an OleDb provider so the same settings
                ' can also be used through OleDbConnection.
                Return "Provider=SQLOLEDB;" & Sql连接字符串
            End If

        Catch ex As Exception
            公用.错误处理.记录异常(ex)
            Return ""
        End Try
        Return ""
    End Function

    Public Function 获取数据表(ByVal strSql As String) As DataTable '获取Dt数据表
        Try
            ' Only the exact value "OleDb" selects this branch; any other value falls through to
            ' the shared SqlConnection.
            If 数据库类型 = "OleDb" Then
                Dim cmd As OleDbCommand
                Dim cn As OleDbConnection
                Dim dtGetSave As DataTable
                Dim aptCands As OleDbDataAdapter
                Dim postBld As StringBuilder
                postBld = New StringBuilder
                cn = New OleDbConnection
                cn.ConnectionString = 获取连接字符串()
                cn.Open()
                Try
                postBld.Append(strSql)
                cmd = New OleDbCommand(postBld.ToString, cn)
                aptCands = New OleDbDataAdapter(cmd)
                dtGetSave = New DataTable
                aptCands.Fill(dtGetSave)
                Return dtGetSave
                Finally
                    cn.Close()
                End Try
            Else
                Dim dt As New DataTable
                ' The connection is already open when it is handed to the adapter, so Fill leaves
                ' it open for the next call.
                Dim aptCands As New SqlDataAdapter(strSql, 获取Sql连接)
                aptCands.Fill(dt)
                Return dt
            End If


        Catch ex As Exception
            公用.错误处理.记录Sql(strSql)
            公用.错误处理.记录异常(ex)
            Return New DataTable
        End Try
    End Function

    Public Function 执行Sql(ByVal strSql As String) As Boolean '操作数据库
        Try
            If 数据库类型 = "OleDb" Then
                Dim int1 As Integer
                Dim cmd As OleDbCommand
                Dim cn As OleDbConnection
                Dim dtGetSave As DataTable
                Dim aptCands As OleDbDataAdapter
                Dim postBld As StringBuilder
                postBld = New StringBuilder
                cn = New OleDbConnection
                cn.ConnectionString = 获取连接字符串()
                cn.Open()
                Try
                Dim postBld1 As New StringBuilder
                postBld1.Append(strSql)
                cmd = New OleDbCommand(postBld1.ToString, cn)
                ' The affected-row count is ignored, so the method returns True even when no row
                ' matches, for example an UPDATE that changes 0 rows.
                int1 = cmd.ExecuteNonQuery
                Return True
                Finally
                    cn.Close()
                End Try
            Else
                Dim int1 As Integer
                Dim cmd As SqlCommand
                Dim dtGetSave As New DataTable
                cmd = New SqlCommand(strSql, 获取Sql连接)
                int1 = cmd.ExecuteNonQuery
                Return True
            End If


        Catch ex As Exception
            公用.错误处理.记录Sql(strSql)
            公用.错误处理.记录异常(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the identity of the row just inserted, or 0 when nothing was inserted or any step
    ''' fails.
    ''' </summary>
    Public Function 执行并返回标识(ByVal Sql语句 As String) As Integer
        Try
            If 数据库类型 = "OleDb" Then
                Dim conn As OleDbConnection = New OleDbConnection(获取连接字符串)

                Dim cmd As OleDbCommand = New OleDbCommand(Sql语句, conn)
                Dim result As Integer

                conn.Open()
                Try
                cmd.Connection = conn

                ' If the statement affects no rows, the method returns 0 without querying the
                ' identity.
                If cmd.ExecuteNonQuery > 0 Then
                    ' @@Identity is scoped to the connection, so it must be read on the same open
                    ' connection that ran the insert.
                    Dim iden As OleDbCommand = New OleDbCommand("select @@Identity", conn)
                    Try
                        result = CInt(iden.ExecuteScalar)
                    Catch ex As Exception
                        result = 0
                    End Try
                    conn.Close()
                    Return result
                Else
                    conn.Close()
                    Return 0
                End If
                Finally
                    conn.Close()
                End Try

            Else
                ' Appending the SELECT to the same batch makes ExecuteScalar return the new
                ' identity; an insert producing id 57 returns 57. A NULL identity fails the
                ' conversion and ends in the Catch, which returns 0.
                Dim cmd As New SqlCommand(Sql语句 & ";SELECT @@Identity", 获取Sql连接)
                Return Convert.ToInt32(cmd.ExecuteScalar)
            End If
        Catch ex As Exception
            公用.错误处理.记录Sql(Sql语句)
            公用.错误处理.记录异常(ex)
            Return 0
        End Try
    End Function
End Module
End Namespace
