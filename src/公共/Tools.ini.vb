' Tools：提示、错误日志、设置文件、路径和格式部分（其他成员在别的文件）。
Partial Public Class Tools
    Public Shared ReadOnly Property DateQuote As String
        Get
            Return 日期界定符
        End Get
    End Property
    ''' <summary>
    ''' PriceFormat follows 数字格式模块.金额格式, so it changes whenever API.金额格式 is set.
    ''' </summary>
    Public Shared ReadOnly Property PriceFormat As String
        Get
            Return 数字格式模块.金额格式
        End Get
    End Property
    Public Shared ReadOnly Property AppDir As String
        Get
            ' This is Application.StartupPath, the folder of the executable.
            Return Application.StartupPath
        End Get
    End Property
    Public Shared ReadOnly Property ImageDir As String
        Get
            ' This returns 基础设置, the same value as 全局参数.导入图片的文件夹地址 and 公共函数.图片目录.
            Return 基础设置
        End Get
    End Property
    Public Shared ReadOnly Property ConfigFlag As String
        Get
            ' This returns the configuration file path, as API.INI文件路径 does.
            Return 配置文件路径()
        End Get
    End Property
    Public Shared Sub ShowTip(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    ''' <summary>
    ''' ShowNotice is the same as ShowTip; both forward unchanged to 显示控件提示.
    ''' </summary>
    Public Shared Sub ShowNotice(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    ''' <summary>
    ''' Unlike the plain log calls, this passes "" and True along with the exception.
    ''' </summary>
    Public Shared Sub ShowError(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
    Public Shared Sub WriteConfig(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
End Class
