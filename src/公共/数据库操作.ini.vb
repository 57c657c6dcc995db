' 数据库操作：格式和日志部分（其他成员在别的文件）。
Partial Public Class 数据库操作
    ''' <summary>
    ''' Both empty-value properties return an empty string.
    ''' </summary>
    Public Shared ReadOnly Property 空 As String
        Get
            Return ""
        End Get
    End Property
    Public Shared ReadOnly Property 金额空 As String
        Get
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' Standard .NET custom format that rounds to a whole number, e.g. 12.6 formats as 13.
    ''' </summary>
    Public Shared ReadOnly Property 整数 As String
        Get
            Return "0"
        End Get
    End Property
    Public Shared ReadOnly Property 金额 As String
        Get
            Return 数字格式模块.金额格式
        End Get
    End Property
    ''' <summary>
    ''' Logs only, with no SQL text and no message box.
    ''' </summary>
    Public Shared Sub 写数据库操作日志(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
End Class
