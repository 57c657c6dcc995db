Imports 数据库访问
' Form1's names for the data helpers and its connection strings; each hands on to 公用函数.
Partial Public Class Form1

    ' "" for the Access file; Form1_Load sets "Sqldb" in network mode.
    Private SqlServerConectInfo As String = ""
    Private OleDbConnectionString As String = ""
    ' The settings section that Common.read_db / saveint_db keep Form1's count settings in.
    Private _更新配置表 As String = "更新配置表"

    Public Function GetConnectionString() As String
        Return 公用函数.获取连接字符串()
    End Function

    Private ReadOnly Property 程序连接字符串 As String
        Get
            Return 公用函数.获取连接字符串()
        End Get
    End Property

    Public Function ExecuteSql(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function

    Public Function GetDataTable(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Function 查询表(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Function rs(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Function 执行sql语句(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

End Class
