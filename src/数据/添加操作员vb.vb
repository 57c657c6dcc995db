Imports 数据库访问
' 添加操作员vb's names for the data helpers; each hands on to 公用函数.
Partial Public Class 添加操作员vb

    Public Function GetDataTable(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function
End Class
