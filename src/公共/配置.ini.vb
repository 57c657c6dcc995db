' 配置：程序目录。
Partial Public Class 配置
    Public Shared ReadOnly Property ApplicationDirectory As String
        Get
            ' Program directory without a trailing separator.
            Return Application.StartupPath
        End Get
    End Property
End Class
