' 入库单 (issue 14): opened as Form1 opens it for a new inbound document (src/Form1.12.vb:64-69), its
' Shown set-up (src/___.4.vb) numbers the document one past the largest stored number, dates it now
' and leaves the lines empty.
Public Class DocumentTests

    <Fact>
    Public Sub 新入库单显示单号日期和空明细()
        ' The largest stored document number, in the program's database.
        Dim 库 As String = StandIn.SqliteEngine.LocalPath(StandIn.SqliteEngine.ConnectionValues(数据库访问.公用函数.获取连接字符串())("Data Source"))
        If Not File.Exists(库) Then StandIn.DatabaseTemplate.CreateDatabase(库)
        执行(库, "insert into 入库单 (单据编号) values (@no)", "899998")
        Try
            Using f As New Global.norrivan.入库单()
                f.状态 = 1
                ' Message boxes that the set-up raises are answered, as the user would.
                Dim 答复 As New Timer With {.Interval = 200}
                AddHandler 答复.Tick, Sub()
                                        For Each o As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().FullName.Contains("MessageBox")).ToList()
                                            o.Close()
                                        Next
                                    End Sub
                答复.Start()
                f.Show()
                For i As Integer = 1 To 20
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                Next
                答复.Stop()

                Assert.Equal("899999", f.TextBox1单据编号.Text)
                Assert.Equal(Date.Today, f.DateTimePicker1单据日期.Value.Date)
                Assert.True(f.DataGridView1.Rows.Cast(Of DataGridViewRow)().All(Function(r) r.IsNewRow))
            End Using
        Finally
            执行(库, "delete from 入库单 where 单据编号 = @no", "899998")
        End Try
    End Sub

    Private Shared Sub 执行(库 As String, sql As String, 单号 As String)
        Using db As Microsoft.Data.Sqlite.SqliteConnection = StandIn.SqliteEngine.OpenFile(库)
            Dim cmd As Microsoft.Data.Sqlite.SqliteCommand = db.CreateCommand()
            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@no", 单号)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
