Imports 数据库访问
' 入库单's names for the data helpers; each hands on to 公用函数.
Partial Public Class 入库单

    ' Compared with "MySQL", "无数据库" and "Access": the Access SQL is sent.
    Private SQLType As String = "Access"
    Private 数据库类型 As String = "Access"

    Public Function 查询数据(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Function 读取资料(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Function 搜索返回表格(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Function GetDataTable(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    ' Takes only the WHERE clause; the product rows are 入库单's product table 产品信息 (src/___.15.vb).
    Public Function 读表(ByVal 条件 As String) As DataTable
        Return 公用函数.获取数据表("select * from 产品信息 " & 条件)
    End Function

    Public Function Execute(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function

    Public Function 插入并返回ID(ByVal sql As String) As Integer
        Return 公用函数.执行并返回标识(sql)
    End Function

End Class
