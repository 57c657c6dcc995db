Imports 数据库访问
' 帮助.数据库: the data part of 帮助 (its error log is in another file).
Partial Public Class 帮助
    Public Class 数据库

        ' The Jet provider of 公用函数's connection; compared with "SQLOLEDB".
        Public Shared 提供程序 As String = "Microsoft.Jet.OLEDB.4.0"

        Public Shared ReadOnly Property SQL连接字符串 As String
            Get
                Return 公用函数.Sql连接字符串
            End Get
        End Property

        Public Shared Function Access连接字符串() As String
            Return 公用函数.获取连接字符串()
        End Function

        Public Shared Function 查询数据表(ByVal sql As String) As DataTable
            Return 公用函数.获取数据表(sql)
        End Function

    End Class
End Class
