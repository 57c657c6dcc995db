''' <summary>
''' 程序注册 里“输入注册码”打开的窗体：与 输入注册码 是同一个窗体。
''' </summary>
Public Class Form2_输入注册码
    Inherits 输入注册码
End Class
