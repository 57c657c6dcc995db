' Fun22：错误日志、提示和格式。
Partial Public Class Fun22
    ''' <summary>
    ''' This logs the exception only.
    ''' </summary>
    Public Shared Sub 错误捕获(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Shared ReadOnly Property 两位小数 As String
        Get
            ' 两位小数 is a fixed "0.00", so unlike 金额式 it does not follow changes to 数字格式模块.
            Return "0.00"
        End Get
    End Property
    Public Shared ReadOnly Property 金额式 As String
        Get
            Return 数字格式模块.金额格式
        End Get
    End Property
    ''' <summary>
    ''' This forwards unchanged to 显示控件提示.
    ''' </summary>
    Public Shared Sub 提示(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
End Class
