' 实参：程序设置 保存的设置值。
Partial Public Class 实参
    ''' <summary>
    ''' These Shared initialisers run once, when the class is first used, so later changes to the
    ''' ini file are not seen.
    ''' </summary>
    Public Shared 数据库 As String = 读取INI("系统设置", "数据库类型", "", 配置文件路径)
    Public Shared SQL主机操作 As String = 读取INI("系统设置", "SQL主机操作", "", 配置文件路径)
End Class
