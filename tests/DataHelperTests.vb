' Data helpers (issue 4): 公司资料's own save and load of gongsi (src/____.14.vb), through its own helper
' names GPT1sql语句操作 and GPT1sql数据表, change and read rows in the program's database.
Imports System.Reflection
Imports 数据库访问

Public Class DataHelperTests

    <Fact>
    Public Sub 公司资料保存后再打开读回()
        Dim 库 As String = StandIn.SqliteEngine.LocalPath(StandIn.SqliteEngine.ConnectionValues(公用函数.获取连接字符串())("Data Source"))
        If Not File.Exists(库) Then StandIn.DatabaseTemplate.CreateDatabase(库)
        Dim 名称 As String = "公司" & Guid.NewGuid().ToString("N")
        ' The right to save company data, as the login sets it.
        权限模块.PermCompany = "1,1,1,1"
        Dim 标志 As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        Try
            ' The save answers with a modal notice; it is closed as the user would.
            Dim 答复 As New Timer With {.Interval = 200}
            AddHandler 答复.Tick, Sub()
                                    For Each o As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) TypeOf x Is Global.norrivan.Form2_提示窗口).ToList()
                                        o.Close()
                                    Next
                                End Sub
            答复.Start()
            Using f As New Global.norrivan.公司资料()
                f.TextBox1公司名称.Text = 名称
                f.TextBox1电话.Text = "0571-1234"
                GetType(Global.norrivan.公司资料).GetMethod("Button1确定_Click", 标志).Invoke(f, New Object() {Nothing, EventArgs.Empty})
            End Using
            答复.Stop()

            Using f As New Global.norrivan.公司资料()
                GetType(Global.norrivan.公司资料).GetMethod("公司资料_Load", 标志).Invoke(f, New Object() {Nothing, EventArgs.Empty})
                Assert.Equal(名称, f.TextBox1公司名称.Text)
                Assert.Equal("0571-1234", f.TextBox1电话.Text)
            End Using
        Finally
            Using db As Microsoft.Data.Sqlite.SqliteConnection = StandIn.SqliteEngine.OpenFile(库)
                Dim cmd As Microsoft.Data.Sqlite.SqliteCommand = db.CreateCommand()
                cmd.CommandText = "delete from gongsi where gongsi = @name"
                cmd.Parameters.AddWithValue("@name", 名称)
                cmd.ExecuteNonQuery()
            End Using
        End Try
    End Sub

End Class
