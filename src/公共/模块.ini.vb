' norrivan.模块.程序模块 和 .数据库：错误日志和设置部分（其他成员在别的文件）。
Namespace 模块
Partial Public Class 程序模块
    Public Shared Sub l_msgbox(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
    Public Shared Sub updateAppsetting(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Shared ReadOnly Property 数据库_数据库IsSql As String
        Get
            Return 配置文件路径()
        End Get
    End Property
End Class
End Namespace

' 
Namespace 模块
Partial Public Class 数据库
    Public Shared Sub Form1_按钮_录入出货(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
End Class
End Namespace
