' 全局参数：错误日志和路径部分（其他成员在别的文件）。
Partial Public Class 全局参数
    Public Shared Sub 错误记录(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    ''' <summary>
    ''' This returns 基础设置, as Tools.ImageDir does.
    ''' </summary>
    Public Shared ReadOnly Property 导入图片的文件夹地址 As String
        Get
            Return 基础设置
        End Get
    End Property
End Class
