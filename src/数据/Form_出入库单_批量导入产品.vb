Imports 数据库访问
' Form_出入库单_批量导入产品's names for the data helpers; each hands on to 公用函数.
Partial Public Class Form_出入库单_批量导入产品

    Public Function 查询数据表(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function
End Class
