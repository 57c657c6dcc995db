Imports 数据库访问
' 商品详细历史记录's names for the data helpers; each hands on to 公用函数.
Partial Public Class 商品详细历史记录

    ' Compared with "access": the Access SQL is sent.
    Private 数据库类型 As String = "access"

    Public Function 查询RBJL(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function
End Class
