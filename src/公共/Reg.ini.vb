' Reg：设置文件的读写。
Partial Public Class Reg
    Public Shared Function Ini_Read(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        ' Ini_Read keeps 读取INI's section, key, default and file order. Ini_Write mirrors it for
        ' 写入INI.
        Return 读取INI(节, 键, 默认值, 文件)
    End Function
    Public Shared Sub Ini_Write(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
End Class
