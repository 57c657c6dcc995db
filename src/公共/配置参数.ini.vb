' 配置参数：错误日志。
Partial Public Class 配置参数
    ''' <summary>
    ''' Logs only, with no message box.
    ''' </summary>
    Public Shared Sub 错误报告(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
End Class
