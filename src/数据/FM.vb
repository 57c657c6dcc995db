Imports 数据库访问
' FM: the data part of FM (its error log is in another file).
Partial Public Class FM

    Public Enum 选择后端数据库
        Access数据库
        MySQL数据库
    End Enum

    Public Shared HF As 选择后端数据库 = 选择后端数据库.Access数据库

    Public Shared Function SetDataTable(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Shared Function ExecSQL(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function

End Class
