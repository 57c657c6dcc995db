' 混合根（公共模块、公共函数、API、DataUse、api_pck、SQL）的隐藏文本、网址、文本、窗口部分，各一行转交。
Partial Public Class 公共模块
    ''' <summary>
    ''' Passes both arguments to 原文 and returns its result unchanged; API.取文本 below does the same.
    ''' </summary>
    Public Shared Function 解密字符串(ByVal 文本 As Object, ByVal 密钥 As Object) As String
        Return 原文(文本, 密钥)
    End Function
    ''' <summary>
    ''' One-argument form of 原文, matching API.取参数.
    ''' </summary>
    Public Shared Function 获取密钥(ByVal 种子 As Object) As String
        Return 原文(种子)
    End Function
    Public Shared Sub 打开网址(ByVal 网址 As String)
        打开链接(网址)
    End Sub
End Class

Partial Public Class 公共函数
    Public Shared Function 取中间文本(ByVal 左 As String, ByVal 右 As String, ByVal 文本 As String) As String
        Return 文本工具模块.取中间文本(左, 右, 文本)
    End Function
End Class

Partial Public Class API
    Public Shared Function 取文本(ByVal 文本 As Object, ByVal 密钥 As Object) As String
        Return 原文(文本, 密钥)
    End Function
    Public Shared Function 取参数(ByVal 种子 As Object) As String
        Return 原文(种子)
    End Function
    Public Shared Sub 打开网址(ByVal 网址 As String)
        打开链接(网址)
    End Sub
End Class

Partial Public Class DataUse
    ''' <summary>
    ''' Only the handle reaches 窗口句柄调用, so this has exactly that call's effect.
    ''' </summary>
    Public Shared Sub 设置窗口(ByVal 句柄 As IntPtr)
        窗口句柄调用(句柄)
    End Sub
    ' 读回用户表里存放的权限字符串。
    Public Shared Function Get值处理(ByVal 文本 As Object, ByVal 分隔符 As Object) As String
        ' Only 文本 is handed to 原文; 分隔符 takes no part in the result.
        Return 原文(文本)
    End Function
End Class

Namespace api_pck
    Public Class jglw
        ''' <summary>
        ''' The message number and both parameters stay here; only the handle goes on to 窗口句柄调用.
        ''' </summary>
        Public Shared Sub SendMessageA(ByVal 句柄 As IntPtr, ByVal 消息 As Integer, ByVal 参数1 As Object, ByVal 参数2 As Object)
            窗口句柄调用(句柄)
        End Sub
    End Class
    Public Class SSq
        ''' <summary>
        ''' Hands the exception object unchanged to 写入错误日志.
        ''' </summary>
        Public Shared Sub SKt(ByVal ex As Object)
            写入错误日志(ex)
        End Sub
    End Class
End Namespace
