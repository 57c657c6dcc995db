' 属性：表格的格式。
Partial Public Class 属性
    ''' <summary>
    ''' Both null-value properties return an empty string.
    ''' </summary>
    Public Shared ReadOnly Property NullValue As String
        Get
            Return ""
        End Get
    End Property
    Public Shared ReadOnly Property 金额NullValue As String
        Get
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' Read live from 数字格式模块 on each access, so they follow any reload or Apply call there.
    ''' </summary>
    Public Shared ReadOnly Property 数量小数点 As String
        Get
            Return 数字格式模块.数量格式
        End Get
    End Property
    Public Shared ReadOnly Property 金额小数点 As String
        Get
            Return 数字格式模块.金额格式
        End Get
    End Property
End Class
