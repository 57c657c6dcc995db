''' <summary>
''' Form class declared here with no members or handlers of its own.
''' </summary>
Public Class Form2_Excel文件示例

End Class
