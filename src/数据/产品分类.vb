Imports 数据库访问
' 产品分类's names for the data helpers; each hands on to 公用函数.
Partial Public Class 产品分类

    Public Function 读入数据库表(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Function 执行SQL命令(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function
End Class
