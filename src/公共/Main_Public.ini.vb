' Main_Public：错误日志、设置文件和路径部分（其他成员在别的文件）。
Partial Public Class Main_Public
    Public Shared Sub 写错误日志(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    ''' <summary>
    ''' These two methods pass through to 读取INI and 写入INI with unchanged arguments.
    ''' </summary>
    Public Shared Function 读键值从ini(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        Return 读取INI(节, 键, 默认值, 文件)
    End Function
    Public Shared Sub 写键值到ini(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Shared ReadOnly Property 应用程序目录 As String
        Get
            ' The directory comes from 程序文件, not from Application.StartupPath as Tools.AppDir
            ' does.
            Return 程序文件("")
        End Get
    End Property
    Public Shared ReadOnly Property 文件路径 As String
        Get
            ' This is the same configuration path that API.INI文件路径 returns.
            Return 配置文件路径()
        End Get
    End Property
End Class
