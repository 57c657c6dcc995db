' DataUse：设置和错误日志部分（其他成员在别的文件）。
Partial Public Class DataUse
    Public Shared Function Get设置(ByVal 键 As String) As String
        ' This always reads from section "设置" of the configuration file, with an empty default.
        Return 读取INI("设置", 键, "", 配置文件路径)
    End Function
    Public Shared Sub 错误处理(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
End Class
