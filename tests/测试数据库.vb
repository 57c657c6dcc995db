' The program's database as the tests reach it directly: the file the data module (公用函数) opens, made from the
' schema when no test has made it yet, and statements run on it with their values as @a, @b, … in order.
Imports 数据库访问

Friend Module 测试数据库

    Friend Function 库() As String
        Dim 文件 As String = StandIn.SqliteEngine.LocalPath(StandIn.SqliteEngine.ConnectionValues(公用函数.获取连接字符串())("Data Source"))
        If Not File.Exists(文件) Then StandIn.DatabaseTemplate.CreateDatabase(文件)
        Return 文件
    End Function

    Friend Sub 执行(sql As String, ParamArray 值() As String)
        Using db As Microsoft.Data.Sqlite.SqliteConnection = StandIn.SqliteEngine.OpenFile(库)
            命令(db, sql, 值).ExecuteNonQuery()
        End Using
    End Sub

    Friend Function 查询(sql As String, ParamArray 值() As String) As String
        Using db As Microsoft.Data.Sqlite.SqliteConnection = StandIn.SqliteEngine.OpenFile(库)
            Return Convert.ToString(命令(db, sql, 值).ExecuteScalar())
        End Using
    End Function

    Private Function 命令(db As Microsoft.Data.Sqlite.SqliteConnection, sql As String, 值() As String) As Microsoft.Data.Sqlite.SqliteCommand
        Dim cmd As Microsoft.Data.Sqlite.SqliteCommand = db.CreateCommand()
        cmd.CommandText = sql
        For i As Integer = 0 To 值.Length - 1
            cmd.Parameters.AddWithValue("@" & ChrW(AscW("a"c) + i), 值(i))
        Next
        Return cmd
    End Function

End Module
