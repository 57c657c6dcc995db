Imports 数据库访问
' 添加供应商's names for the data helpers; each hands on to 公用函数.
Partial Public Class 添加供应商

    Public Function SQL查询(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Function SQL执行无返回值(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function
End Class
