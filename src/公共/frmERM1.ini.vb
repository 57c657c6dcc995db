' frmERM1：错误日志。
Partial Public Class frmERM1
    ''' <summary>
    ''' This writes the exception to the error log with no extra arguments.
    ''' </summary>
    Public Shared Sub SetLog(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
End Class
