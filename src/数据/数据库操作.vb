Imports 数据库访问
' 数据库操作: its query and execute part (the format and log members are in another file).
Partial Public Class 数据库操作

    ' Compared with "SQLSERVER": the Access SQL is sent.
    Public Shared 数据库类型 As String = "Access"

    Public Shared Function 查询数据表(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Shared Function 取得数据库数据表(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Shared Function 执行SQL(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function

    Public Shared Function 运行(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function

End Class
