Imports 数据库访问
' SqliteHelper (入库单, src/___.4.vb) and DataAccess.SqliteHelper / DataAccess.DbHelper
' (添加操作员, src/_____.4.vb; 订单组, src/Form2______add.vb): query and execute hand on to 公用函数.
Public Class SqliteHelper

    ' Compared with a hidden string: no picture storage is chosen.
    Public Shared 图片存储方式 As String = ""

    Public Shared Function GetTable(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

End Class

Namespace DataAccess

    Public Class SqliteHelper

        Public Shared DatabaseType As String = "Access"

        Public Shared Function ExecuteSql(ByVal sql As String) As Boolean
            Return 公用函数.执行Sql(sql)
        End Function

    End Class

    Public Class DbHelper

        ' Compared with "云": the local database is used.
        Public Shared DATA_SOURCE As String = "Access"

        Public Shared Function ExecuteSql(ByVal sql As String) As Boolean
            Return 公用函数.执行Sql(sql)
        End Function

        Public Shared Function GetDataTable(ByVal sql As String) As DataTable
            Return 公用函数.获取数据表(sql)
        End Function

    End Class

End Namespace
