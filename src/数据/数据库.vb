Imports 数据库访问
' 数据库: query names used by Form_利润分析, 入库单 and Form1; also 数据访问.数据库 and M.数据库.
Partial Public Class 数据库

    ' Compared with "access" (date delimiter #) and "1": the Access SQL is sent.
    Public Shared 数据库类型 As String = "access"
    ' Compared with "file": pictures are not read from the table's bytes.
    Public Shared 图片存储方式 As String = ""

    Public Shared Function 查询(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Shared Function 查询数据表(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

End Class

Namespace Global.数据访问
    Public Class 数据库
        Public Shared Function 读取表(ByVal sql As String) As DataTable
            Return 公用函数.获取数据表(sql)
        End Function
    End Class
End Namespace
