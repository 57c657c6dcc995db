Imports 数据库访问
' Form2_合并订单_选择单号's names for the data helpers; each hands on to 公用函数.
Partial Public Class Form2_合并订单_选择单号

    Public Function 查询(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function
End Class
