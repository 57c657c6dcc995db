Imports 数据库访问
' 选择供应商's names for the data helpers; each hands on to 公用函数.
Partial Public Class 选择供应商

    Public Function 读取表格数据(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function
End Class
