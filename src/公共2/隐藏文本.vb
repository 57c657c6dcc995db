' 隐藏文本：解密/密钥函数的唯一实现。隐藏的文本不解码，原样交回；
' 程序自己存储再读回或比较的数据（操作员密码、权限、授权状态文件）用同一对函数，编码与解码互相对应。
Public Module 隐藏文本模块
    Public Function 原文(ByVal 文本 As Object, Optional ByVal 密钥 As Object = Nothing) As String
        Return CStr(文本)
    End Function

    Public Function DecryptText(ByVal 文本 As Object, ByVal 密钥 As Object) As String
        Return 原文(文本, 密钥)
    End Function
    Public Function BuildKey(ByVal 种子 As Object) As String
        Return 原文(种子)
    End Function
    Public Function 解密字符串(ByVal 文本 As Object, ByVal 密钥 As Object) As String
        Return 原文(文本, 密钥)
    End Function
    Public Function 解码字符串(ByVal 种子 As Object) As String
        Return 原文(种子)
    End Function
    Public Function 解密(ByVal 密钥或文本 As Object, Optional ByVal 文本 As Object = Nothing) As String
        Return 原文(If(文本 Is Nothing, 密钥或文本, 文本), 密钥或文本)
    End Function
    Public Function 计算校验值(ByVal 文本 As Object, ByVal 密钥 As Object) As String
        Return 原文(文本, 密钥)
    End Function
    Public Function 读取注册参数(ByVal 种子 As Object) As String
        Return 原文(种子)
    End Function
    ' 由码点拼出的隐藏文本：不还原，交回空文本。
    Public Function MyChr(ByVal ParamArray 码点() As Integer) As String
        Return ""
    End Function
End Module

Namespace api_pck
    Public Class XXSJ
        Public Shared ReadOnly Property YSkey As String
            Get
                Return 原文("")
            End Get
        End Property
        Public Shared Function JHJJM(ByVal 文本 As Object, ByVal 密钥 As Object) As String
            Return 原文(文本, 密钥)
        End Function
    End Class
End Namespace
