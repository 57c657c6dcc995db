' 函数类：错误日志、设置、路径和格式部分（其他成员在别的文件）。
Partial Public Class 函数类
    ''' <summary>
    ''' This passes "" and True with the exception, like Tools.ShowError.
    ''' </summary>
    Public Shared Sub 提示输出错误(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
    Public Shared ReadOnly Property 重命名列文件 As String
        Get
            Return 文件重命名列
        End Get
    End Property
    Public Shared ReadOnly Property 成本金额小数位数 As String
        Get
            ' This returns the amount format string itself, not a count of decimal places.
            Return 数字格式模块.金额格式
        End Get
    End Property
    Public Shared Sub 保存个人设置(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Shared Function 读取个人设置(ByVal 开始 As String, ByVal 结束 As String, ByVal 文本 As String) As String
        ' This is not an ini read. It passes 开始, 结束 and 文本 to 取设置值, unlike 保存个人设置, which writes
        ' through 写入INI.
        Return 取设置值(开始, 结束, 文本)
    End Function
End Class
