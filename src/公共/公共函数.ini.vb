' 公共函数：错误日志、设置文件、路径和格式部分（其他成员在别的文件）。
Partial Public Class 公共函数
    Public Shared Function 读取INI(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        ' This calls 设置文件读写.读取INI by its qualified name, with unchanged arguments.
        Return 设置文件读写.读取INI(节, 键, 默认值, 文件)
    End Function
    Public Shared Function 配置文件路径(Optional ByVal 节 As String = "") As String
        ' An omitted 节 is passed on as its optional default.
        Return 程序路径模块.配置文件路径(节)
    End Function
    Public Shared Sub 错误处理(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    ''' <summary>
    ''' 记录错误 is the same as 错误处理; both log only the exception.
    ''' </summary>
    Public Shared Sub 记录错误(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Shared ReadOnly Property 图片目录 As String
        Get
            Return 基础设置
        End Get
    End Property
    Public Shared ReadOnly Property 数量格式 As String
        Get
            ' This copy is read-only; API.数量格式 is the property that can set it.
            Return 数字格式模块.数量格式
        End Get
    End Property
    ''' <summary>
    ''' The price format is the amount format, 数字格式模块.金额格式, not a separate setting.
    ''' </summary>
    Public Shared ReadOnly Property 单价格式 As String
        Get
            Return 数字格式模块.金额格式
        End Get
    End Property
End Class
