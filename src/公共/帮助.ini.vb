' 帮助：错误日志部分（其他成员在别的文件）。
Partial Public Class 帮助
    ''' <summary>
    ''' Logs only, with no SQL text and no message box.
    ''' </summary>
    Public Shared Sub 处理异常(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
End Class
