' 全局变量：设置值。
Partial Public Class 全局变量
    ''' <summary>
    ''' These are Shared fields with one value per process, each starting as an empty string.
    ''' </summary>
    Public Shared 连接情况 As String = ""
    Public Shared 默认入库时间 As String = ""
    Public Shared 连接字符串 As String = ""
End Class
