' 系统参数：设置值。
Partial Public Class 系统参数
    ''' <summary>
    ''' Shared field that starts as an empty string and holds one value for the whole process.
    ''' </summary>
    Public Shared 运行模式 As String = ""
End Class
