' M：错误日志部分（其他成员在别的文件）。
Partial Public Class M
    Public Class 错误日志
        ''' <summary>
        ''' 错误日志 is a nested class, so callers write M.错误日志.写入.
        ''' </summary>
        Public Shared Sub 写入(ByVal ex As Object)
            写入错误日志(ex)
        End Sub
    End Class
End Class
