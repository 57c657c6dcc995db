Imports 数据库访问
' 数据库模块: the expiry check's query (src/Form1.21.vb).
Partial Public Class 数据库模块

    Public Shared 数据库类型 As String = "Access"

    Public Shared Function 查询数据表(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

End Class
