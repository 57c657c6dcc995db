' LogModule.Logger：错误日志。
Partial Public Class LogModule
    Public Class Logger
        ''' <summary>
        ''' Logger is a nested class, so callers write LogModule.Logger.MyLog.
        ''' </summary>
        Public Shared Sub MyLog(ByVal ex As Object)
            写入错误日志(ex)
        End Sub
    End Class
End Class
