' 公共变量：日期界定符。
Partial Public Class 公共变量
    Public Shared ReadOnly Property 日期符号 As String
        Get
            ' This returns 日期界定符 unchanged, as Tools.DateQuote does.
            Return 日期界定符
        End Get
    End Property
End Class
