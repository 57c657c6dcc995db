' 按编号查的字符串表：内容不在代码里，查询存在，交回空文本。
Public Module 字符串表模块
    Public Function 表文本(ByVal 编号 As Integer) As String
        Return ""
    End Function
End Module

Public Class StringTable
    ''' <summary>
    ''' GetStr and GetString, like 字符串表.取字符串, Lang.s and TextTable.GetText, pass 编号 straight to 表文本,
    ''' so all of them give the same text for the same number.
    ''' </summary>
    Public Shared Function GetStr(ByVal 编号 As Integer) As String
        Return 表文本(编号)
    End Function
    Public Shared Function GetString(ByVal 编号 As Integer) As String
        Return 表文本(编号)
    End Function
End Class

Public Class 字符串表
    Public Shared Function 取字符串(ByVal 编号 As Integer) As String
        Return 表文本(编号)
    End Function
End Class

Public Class Lang
    Public Shared Function s(ByVal 编号 As Integer) As String
        Return 表文本(编号)
    End Function
End Class

Namespace TextStore
    Public Class TextTable
        Public Shared Function GetText(ByVal 编号 As Integer) As String
            Return 表文本(编号)
        End Function
    End Class
End Namespace

Namespace Global.字符串资源
    Public Module 字符串表
        Public Function 取字符串(ByVal 编号 As Integer) As String
            ' Reaches the same 表文本 through the norrivan qualifier from inside the 字符串资源 namespace.
            Return norrivan.表文本(编号)
        End Function
    End Module
End Namespace
