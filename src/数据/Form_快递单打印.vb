Imports 数据库访问
' Form_快递单打印's names for the data helpers; each hands on to 公用函数.
Partial Public Class Form_快递单打印

    Private ReadOnly Property AccessConnectionString As String
        Get
            Return 公用函数.获取连接字符串()
        End Get
    End Property

    Public Function 从SQL中读取一段信息(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function
End Class
