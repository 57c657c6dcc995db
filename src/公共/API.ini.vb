' API：设置文件和格式部分（其他成员在别的文件）。
Partial Public Class API
    Public Shared ReadOnly Property INI文件路径 As String
        Get
            ' The path is computed from 配置文件路径() on every read and is not cached.
            Return 配置文件路径()
        End Get
    End Property
    Public Shared Function ReadINI(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        ' This passes straight through to 读取INI with the same section, key, default and file
        ' order.
        Return 读取INI(节, 键, 默认值, 文件)
    End Function
    Public Shared Sub WriteINI(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Shared Property 金额格式 As String
        Get
            ' 金额格式 has no storage of its own. A set here changes 数字格式模块.金额格式 for every reader,
            ' such as Tools.PriceFormat.
            Return 数字格式模块.金额格式
        End Get
        Set(ByVal value As String)
            数字格式模块.金额格式 = value
        End Set
    End Property
    Public Shared Property 数量格式 As String
        Get
            ' 数量格式 works the same way, and 公共函数.数量格式 reads the same field.
            Return 数字格式模块.数量格式
        End Get
        Set(ByVal value As String)
            数字格式模块.数量格式 = value
        End Set
    End Property
End Class
