Imports 数据库访问
' 供应商_批量导入's names for the data helpers; each hands on to 公用函数.
Partial Public Class 供应商_批量导入

    Public Function Search(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Function ExecuteSQL(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function
End Class
