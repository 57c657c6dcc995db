Imports 数据库访问
' Form2_订单合并's names for the data helpers; each hands on to 公用函数.
Partial Public Class Form2_订单合并

    Public Function DBExcute(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Function DBExcuteNonQuery(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function
End Class
