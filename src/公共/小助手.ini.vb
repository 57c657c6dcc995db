' 小助手：错误日志。
Partial Public Class 小助手
    Public Class 日志写入
        ''' <summary>
        ''' Passes the object straight to 写入错误日志, with no SQL text and no message box.
        ''' </summary>
        Public Shared Sub 写入(ByVal ex As Object)
            写入错误日志(ex)
        End Sub
    End Class
End Class
