Imports 数据库访问
''' <summary>
''' 登录窗体的另一个名字；报表窗体（Form_利润分析打印）从它读数据库类型和连接字符串
''' （conString、GetConStr 在 src/数据/连接字符串.vb）。
''' </summary>
Partial Public Class LoginForm1
    Inherits 程序登录

    Public Shared ReadOnly Property FromType As String
        Get
            Return 公用函数.数据库类型
        End Get
    End Property
End Class
