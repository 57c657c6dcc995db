Imports 数据库访问
' Other names of the database type and the connection string, read by GetTableColumn (src/Form1.3.vb)
' and by the report forms; they lead to 公用函数's connection.
Public Class Global1
    Public Class 系统设置
        ' Not "Access" (that would open "simple.sess"): GetTableColumn then opens 连接字符串 itself.
        Public Shared ReadOnly Property 数据库类型 As String
            Get
                Return 公用函数.数据库类型
            End Get
        End Property
        Public Shared ReadOnly Property 连接字符串 As String
            Get
                Return 公用函数.获取连接字符串()
            End Get
        End Property
    End Class
End Class

Public Class 数据库处理
    Public Shared 数据库类型 As String = "Access"
    Public Shared ReadOnly Property 连接字符串 As String
        Get
            Return 公用函数.获取连接字符串()
        End Get
    End Property
    Public Shared Function 获取连接字符串() As String
        Return 公用函数.获取连接字符串()
    End Function
End Class

Public Class 系统配置
    ' Compared with "XML方式".
    Public Shared 数据库方式 As String = "Access"
    Public Shared ReadOnly Property XML连接字符串 As String
        Get
            Return 公用函数.获取连接字符串()
        End Get
    End Property
    Public Shared ReadOnly Property SQL连接字符串 As String
        Get
            Return 公用函数.获取连接字符串()
        End Get
    End Property
End Class

Public Class 数据库配置
    ' Compared with "Access": the date delimiter # is used.
    Public Shared 数据库类型 As String = "Access"
End Class

Partial Public Class LoginForm1
    Public Shared ReadOnly Property conString As String
        Get
            Return 公用函数.获取连接字符串()
        End Get
    End Property
    Public Shared Function GetConStr() As String
        Return 公用函数.获取连接字符串()
    End Function
End Class
