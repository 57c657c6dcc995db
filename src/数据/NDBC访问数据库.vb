Imports 数据库访问
' NDBC访问数据库.默认库: the default database of Form1's production sync (src/Form1.13.vb).
Public Class NDBC访问数据库
    Public Class 默认库

        ' Compared with "MySQL": the Access SQL is sent.
        Public Shared 数据库类型 As String = "Access"

        Public Shared Function 查询(ByVal sql As String) As DataTable
            Return 公用函数.获取数据表(sql)
        End Function

        Public Shared Function 执行(ByVal sql As String) As Boolean
            Return 公用函数.执行Sql(sql)
        End Function

    End Class
End Class
