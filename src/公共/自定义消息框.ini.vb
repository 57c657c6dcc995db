' 自定义消息框：错误日志和设置部分（其他成员在别的文件）。
Partial Public Class 自定义消息框
    ' 当前版本：利润分析的自定义费用按它判断；没有代码设置它。
    Public Shared 当前版本 As String = ""
    ''' <summary>
    ''' Logs only, with no message box.
    ''' </summary>
    Public Shared Sub 出错处理(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    ''' <summary>
    ''' Writes an INI key through 写入INI, not XML.
    ''' </summary>
    Public Shared Sub 修改XML节点值(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    ''' <summary>
    ''' Returns the 设置.ini file path, not a directory.
    ''' </summary>
    Public Shared ReadOnly Property 配置文件目录 As String
        Get
            Return 配置文件路径()
        End Get
    End Property
End Class
