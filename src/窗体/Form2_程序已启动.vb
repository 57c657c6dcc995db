''' <summary>
''' 程序已在运行时的提示（Form1_Load 的重复启动检查）。
''' </summary>
Public Class Form2_程序已启动
End Class
