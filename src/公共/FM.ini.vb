' FM：错误日志部分（其他成员在别的文件）。
Partial Public Class FM
    ''' <summary>
    ''' This logs the exception with no extra arguments.
    ''' </summary>
    Public Shared Sub T异常处理(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
End Class
