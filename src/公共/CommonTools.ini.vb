' CommonTools.Utility：提示和错误日志部分（其他成员在别的文件）。
Namespace CommonTools
Partial Public Class Utility
    ''' <summary>
    ''' The class sits in namespace CommonTools, so callers outside it write
    ''' CommonTools.Utility.ShowTip.
    ''' </summary>
    Public Shared Sub ShowTip(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    ''' <summary>
    ''' ShowMessage is identical to ShowTip; both forward unchanged to 显示控件提示.
    ''' </summary>
    Public Shared Sub ShowMessage(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    ''' <summary>
    ''' This logs the exception only, without the extra "" and True arguments.
    ''' </summary>
    Public Shared Sub HandleError(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
End Class
End Namespace
