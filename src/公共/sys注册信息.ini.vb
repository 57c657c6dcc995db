' sys注册信息：错误日志部分（其他成员在别的文件）。
Partial Public Class sys注册信息
    ''' <summary>
    ''' This forwards the exception alone to 写入错误日志.
    ''' </summary>
    Public Shared Sub WriteLog(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
End Class
