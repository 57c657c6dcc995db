Imports 数据库访问
' Form2_产品组合_添加's names for the data helpers; each hands on to 公用函数.
Partial Public Class Form2_产品组合_添加

    ' Used when DBType is "组合数据库"; both lead to the one database.
    Private cnstr As String = 公用函数.获取连接字符串()

    Public Function GetDataTable(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Function Get_cnstr() As String
        Return 公用函数.获取连接字符串()
    End Function
End Class
