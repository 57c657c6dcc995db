Imports 数据库访问
' Form2_出入库商品详细列表's names for the data helpers; each hands on to 公用函数.
Partial Public Class Form2_出入库商品详细列表

    ' Compared with SQLHelper.数据库类型; 1 is the Access value it holds.
    Private 数据库类型标识1 As String = "Access"
    Private 数据库类型标识2 As String = "SQL"
End Class
