' 图片：字节转图片的唯一实现和空白占位图片，其余写法一行转交。
Public Module 图片模块
    ' 数据库里的图片字节（或单元格值）转为 Image；没有字节时为 Nothing。
    Public Function 字节转图片(ByVal 字节 As Object) As Image
        If 字节 Is Nothing OrElse IsDBNull(字节) Then Return Nothing
        ' A value that is not a Byte() throws InvalidCastException, and bytes that are not an
        ' image make Image.FromStream throw. The stream is left open because a GDI+ image built
        ' from a stream needs that stream open for as long as the image is used.
        Return Image.FromStream(New IO.MemoryStream(CType(字节, Byte())))
    End Function
    ' 没有图片时使用的空白图片。
    Public Function 空白图片() As Image
        ' Every call builds a new 1×1 bitmap, so each caller owns its own instance, and disposing
        ' one does not affect the others.
        Return New Bitmap(1, 1)
    End Function

    ''' <summary>
    ''' This function and the six after it pass the value unchanged to 字节转图片, with the same handling
    ''' of Nothing and DBNull.
    ''' </summary>
    Public Function 将byte数组转换为image(ByVal 字节 As Object) As Image
        Return 字节转图片(字节)
    End Function
    Public Function Bytes2Image(ByVal 字节 As Object) As Image
        Return 字节转图片(字节)
    End Function
    Public Function Image_2_imagestr(ByVal 字节 As Object) As Image
        Return 字节转图片(字节)
    End Function
    Public Function 数组转图片(ByVal 字节 As Object) As Image
        Return 字节转图片(字节)
    End Function
    Public Function 读取图片(ByVal 字节 As Object) As Image
        Return 字节转图片(字节)
    End Function
    Public Function BytesToImage(ByVal 字节 As Object) As Image
        Return 字节转图片(字节)
    End Function
    Public Function byteToImage(ByVal 字节 As Object) As Image
        Return 字节转图片(字节)
    End Function
    Public ReadOnly Property 空图片 As Image
        Get
            ' Builds a new bitmap on every read, so two reads never return the same object.
            Return 空白图片()
        End Get
    End Property
    Public Function 添加图片() As Image
        Return 空白图片()
    End Function
    Public Function 创建个新图片() As Image
        Return 空白图片()
    End Function
    Public Function getpictureNullBitmap() As Image
        Return 空白图片()
    End Function
End Module

Public Class 图片资源
    Public Shared Function 默认图片() As Image
        Return 空白图片()
    End Function
End Class

Public Class 界面资源
    Public Class 按钮资源
        Public Shared Function 获取按钮背景() As Image
            Return 空白图片()
        End Function
    End Class
End Class

Public Class GetDefault
    Public Shared ReadOnly Property Image As System.Drawing.Image
        Get
            Return 空白图片()
        End Get
    End Property
End Class

Namespace 模块
    Public Class 颜色
        Public Shared Function Button1_Click() As Image
            Return 空白图片()
        End Function
    End Class
End Namespace

Partial Public Class 公共模块
    Public Shared Function 字节转图片(ByVal 字节 As Object) As Image
        ' Qualified with 图片模块 because inside 公共模块 the bare name would bind to this same method,
        ' which would then call itself.
        Return 图片模块.字节转图片(字节)
    End Function
End Class

Partial Public Class 公共函数
    Public Shared Function 字节转图片(ByVal 字节 As Object) As Image
        ' Qualified for the same reason as in 公共模块.
        Return 图片模块.字节转图片(字节)
    End Function
End Class

Partial Public Class Tools
    Public Shared Function BytesToImage(ByVal 字节 As Object) As Image
        ' Because this method is named BytesToImage, the bare call to 字节转图片 does not come back to
        ' it.
        Return 字节转图片(字节)
    End Function
End Class

Partial Public Class Form2_产品组合
    Private ReadOnly Property MXPIC As String
        Get
            ' In Visual Basic, "\" is a single backslash character, since string literals have no
            ' escape sequences.
            Return "\"
        End Get
    End Property
End Class

Partial Public Class 入库单
    Private 读取产品图片 As Boolean
End Class
