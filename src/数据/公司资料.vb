Imports 数据库访问
' 公司资料's names for the data helpers; each hands on to 公用函数.
Partial Public Class 公司资料

    Public Function GPT1sql数据表(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Function GPT1sql语句操作(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function
End Class
