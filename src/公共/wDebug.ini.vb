' wDebug：错误日志。
Partial Public Class wDebug
    ''' <summary>
    ''' This sends the exception alone to the error log.
    ''' </summary>
    Public Shared Sub Say(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
End Class
