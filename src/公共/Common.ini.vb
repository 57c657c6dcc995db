' Common：错误日志、提示和设置部分（其他成员在别的文件）。声明在 norrivan 里，优先于 System.Data.Common。
Partial Public Class Common
    ''' <summary>
    ''' This logs only the exception, unlike ErrMsg or Tools.ShowError, which also pass "" and True.
    ''' </summary>
    Public Shared Sub HandleException(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Shared ReadOnly Property 数据库连接 As String
        Get
            ' This returns the configuration file path, the same value as API.INI文件路径.
            Return 配置文件路径()
        End Get
    End Property
    Public Shared Function read_db(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        ' read_db and saveint_db pass through to 读取INI and 写入INI with unchanged arguments.
        Return 读取INI(节, 键, 默认值, 文件)
    End Function
    Public Shared Sub saveint_db(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Shared Sub 显示提示信息(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    ''' <summary>
    ''' This forwards the same arguments as 显示提示信息, so the two methods behave identically.
    ''' </summary>
    Public Shared Sub 设定提示内容(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
End Class
