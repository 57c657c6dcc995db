Imports 数据库访问
' 产品选择's names for the data helpers; each hands on to 公用函数.
Partial Public Class 产品选择

    ' Not "本地": imported products go through executeSql into the database, not through SqlClient.
    Private 产品保存的位置 As String = ""

    Public Function query(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Function 从数据库取出记录(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Function 查询数据(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Function executeSql(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function

    Public Function 访问数据库设备类(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function

    Public Function 执行SQL(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function

    Public Function insertReturnId(ByVal sql As String) As Integer
        Return 公用函数.执行并返回标识(sql)
    End Function

End Class
