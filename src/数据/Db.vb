Imports 数据库访问
' Db: 产品选择's product save (src/____.7.vb).
Public Class Db

    ' Compared with "数据库": pictures stay files; the SqlClient picture path is for network mode.
    Public Shared ImageStorage As String = ""

    Public Shared ReadOnly Property ConnectionString As String
        Get
            Return 公用函数.Sql连接字符串
        End Get
    End Property

    Public Shared Function GetDataTable(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Shared Function ExecuteSql(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function

    Public Shared Function InsertAndGetId(ByVal sql As String) As Integer
        Return 公用函数.执行并返回标识(sql)
    End Function

End Class
