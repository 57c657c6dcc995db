Imports 数据库访问
' SqlMgr: Form1's inventory pages (src/Form1.16.vb).
Public Class SqlMgr

    ' Compared with "是" and "零售"; neither is set.
    Public Shared g_factoryAsCust As String = ""

    Public Shared Function GetDataTable(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

End Class
