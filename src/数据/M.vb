Imports 数据库访问
' M.数据库: the data part of M (its error log is in another file).
Partial Public Class M
    Public Class 数据库

        ' Compared with "MYSQL": the Access SQL is sent.
        Public Shared 数据库类型 As String = "Access"

        Public Shared Function 查询(ByVal sql As String) As DataTable
            Return 公用函数.获取数据表(sql)
        End Function

        Public Shared Function 执行(ByVal sql As String) As Boolean
            Return 公用函数.执行Sql(sql)
        End Function

    End Class
End Class
