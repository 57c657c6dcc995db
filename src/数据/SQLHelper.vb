Imports 数据库访问
' SQLHelper (src/Form2__________.vb, src/Form_________.vb) and API_SQL.SQLHelper.SDtr (src/_____.3.vb).
Public Class SQLHelper

    ' Compared with Form2_出入库商品详细列表's 数据库类型标识1/2.
    Public Shared 数据库类型 As String = "Access"

    Public Shared Function Read(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Shared Function ExecuteNonQuery(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function

End Class

Public Class API_SQL
    Public Class SQLHelper
        Public Class SDtr
            Public Shared Function 行检索指定(ByVal sql As String) As DataTable
                Return 公用函数.获取数据表(sql)
            End Function
        End Class
    End Class
End Class
