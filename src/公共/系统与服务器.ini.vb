' 系统与服务器.系统设置：目录。
Partial Public Class 系统与服务器
    Public Class 系统设置
        Public Shared ReadOnly Property 数据库 As String
            Get
                ' Program directory without a trailing separator.
                Return Application.StartupPath
            End Get
        End Property
    End Class
End Class
