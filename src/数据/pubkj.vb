Imports 数据库访问
' pubkj.数据库处理 and 代码库.数据库: Form2_领料人's list tables (src/Form2____.vb).
Public Class pubkj
    Public Class 数据库处理

        Public Shared Function 查询数据(ByVal sql As String) As DataTable
            Return 公用函数.获取数据表(sql)
        End Function

        Public Shared Function 更新数据(ByVal sql As String) As Boolean
            Return 公用函数.执行Sql(sql)
        End Function

    End Class
End Class

' The statement heads that Form2_领料人 puts before its table name.
Public Class 代码库
    Public Class 数据库
        Public Const sql_select_ As String = "select * from "
        Public Const sql_insertinto_ As String = "insert into "
        Public Const sql_update_ As String = "update "
        Public Const sql_delete_ As String = "delete from "
    End Class
End Class
