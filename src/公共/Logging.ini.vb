' Logging.ErrorLog：错误日志。命名空间 norrivan.Logging 优先于 Microsoft.VisualBasic.Logging。
Namespace Logging
Partial Public Class ErrorLog
    ''' <summary>
    ''' This logs the exception with no extra arguments.
    ''' </summary>
    Public Shared Sub Write(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
End Class
End Namespace
