' 公共模块：错误日志、提示、设置文件、路径和格式部分（其他成员在别的文件）。
Partial Public Class 公共模块
    ' 导航动画开关：关掉导航蝴蝶时设为 False。
    Public Shared 显示导航动画 As Boolean = True
    Public Shared ReadOnly Property 金额格式 As String
        Get
            Return 数字格式模块.金额格式
        End Get
    End Property
    ''' <summary>
    ''' 显示格式 has the same value as 金额格式 above.
    ''' </summary>
    Public Shared ReadOnly Property 显示格式 As String
        Get
            Return 数字格式模块.金额格式
        End Get
    End Property
    ''' <summary>
    ''' The unqualified 日期界定符 here is this class's own Shared property, so both properties lead to
    ''' 数字格式模块.日期界定符.
    ''' </summary>
    Public Shared ReadOnly Property 日期分隔符 As String
        Get
            Return 日期界定符
        End Get
    End Property
    Public Shared ReadOnly Property 日期界定符 As String
        Get
            Return 数字格式模块.日期界定符
        End Get
    End Property
    ''' <summary>
    ''' 配置文件 and 导航设置值 both return the configuration file path.
    ''' </summary>
    Public Shared ReadOnly Property 配置文件 As String
        Get
            Return 配置文件路径()
        End Get
    End Property
    Public Shared ReadOnly Property 导航设置值 As String
        Get
            Return 配置文件路径()
        End Get
    End Property
    Public Shared ReadOnly Property 图片目录 As String
        Get
            ' This returns 基础设置, as Tools.ImageDir does.
            Return 基础设置
        End Get
    End Property
    Public Shared ReadOnly Property 程序路径 As String
        Get
            ' This reads 程序路径模块.程序路径, not Application.StartupPath.
            Return 程序路径模块.程序路径
        End Get
    End Property
    ''' <summary>
    ''' 记录错误 and 错误处理 are identical and log only the exception. 显示错误 also passes "" and True.
    ''' </summary>
    Public Shared Sub 记录错误(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Shared Sub 错误处理(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Shared Sub 显示错误(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
    Public Shared Function 读取配置(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        ' 读取配置 and 保存配置 pass through to 读取INI and 写入INI with unchanged arguments.
        Return 读取INI(节, 键, 默认值, 文件)
    End Function
    Public Shared Sub 保存配置(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    ''' <summary>
    ''' This forwards unchanged to 显示控件提示.
    ''' </summary>
    Public Shared Sub 提示信息(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
End Class
