' Operators (issue 14): 员工信息.修改操作员_Click (src/____.15.vb:90-110) opens 添加操作员vb with 员工是否修改 and
' 员工修改id set; its Load reads that operator's row from 11操作员信息 (a view of tUsers) and ticks the rights the row grants.
Imports 数据库访问

Public Class OperatorTests

    ''' <summary>
    ''' xUnit creates a new instance for each test, so 库() runs before every test in this class.
    ''' </summary>
    Public Sub New()
        库()
    End Sub

    <Fact>
    Public Sub 员工管理列出tUsers的操作员_删除后从tUsers删除()
        Dim 姓名 As String = "测试" & Guid.NewGuid().ToString("N").Substring(0, 8)
        执行("insert into tUsers (fName, fPwd, fCu) values (@a, 'abc', '1,1,1,1')", 姓名)
        ' The form is shown as this user with these employee rights, and the grid must also list a
        ' 管理员 row.
        Global.norrivan.CurrentUserName = "管理员" : Global.norrivan.PermEmployee = "1,1,1,1"
        ' Every 200 ms the timer closes any open form whose type name contains MessageBox, so
        ' message boxes raised by the delete do not block the test.
        Using f As New Global.norrivan.员工信息(), t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each o As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().FullName.Contains("MessageBox")).ToList()
                                       o.Close()
                                   Next
                               End Sub
            f.Show()
            ' Cell 1 holds the operator name and cell 6 the rights string, as the assertions below
            ' read them.
            Dim 行 As List(Of DataGridViewRow) = f.DataGridView1.Rows.Cast(Of DataGridViewRow)().ToList()
            Assert.Contains(行, Function(r) Convert.ToString(r.Cells(1).Value) = "管理员")
            Dim 新行 As DataGridViewRow = 行.First(Function(r) Convert.ToString(r.Cells(1).Value) = 姓名)
            Assert.Equal("1,1,1,1", 新行.Cells(6).Value)
            ' The delete menu item works on the current row, so the new operator's row is made
            ' current first.
            f.DataGridView1.CurrentCell = 新行.Cells(1)
            ' The timer is started only now, so it is running while the delete's message boxes may
            ' be open.
            t.Start()
            f.删除操作员ToolStripMenuItem.PerformClick()
        End Using
        ' The count is read straight from tUsers, so the assertion checks the stored row and not
        ' only the grid.
        Assert.Equal("0", 查询("select count(*) from tUsers where fName = @a", 姓名))
    End Sub

    <Fact>
    Public Sub 修改已有操作员时显示其权限()
        Dim 姓名 As String = "测试" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim id As Long
        ' last_insert_rowid() depends on the connection, so it must run in the same batch as the
        ' insert to return this row's ID.
        Using db As Microsoft.Data.Sqlite.SqliteConnection = StandIn.SqliteEngine.OpenFile(库)
            Dim cmd As Microsoft.Data.Sqlite.SqliteCommand = db.CreateCommand()
            ' Each rights string is a list of comma fields read as view, add, modify, delete, and
            ' an empty field means unticked. For example, '1,,1,' ticks view and modify, which
            ' matches the employee assertions below.
            cmd.CommandText = "insert into tUsers (fName, fSE, fEm) values (@a, '1,,1', '1,,1,'); select last_insert_rowid()"
            cmd.Parameters.AddWithValue("@a", 姓名)
            id = CLng(cmd.ExecuteScalar())
        End Using
        Try
            Using f As New Global.norrivan.添加操作员vb()
                ' The edit flag and id are set before Show, because the Load that reads the
                ' operator's row runs when the form is shown.
                f.员工是否修改 = True
                f.员工修改id = CInt(id)
                f.Show()
                Application.DoEvents()
                Assert.Equal(姓名, f.TextBox1姓名.Text)
                Assert.True(f.CheckBox1公司信息查看.Checked)
                Assert.True(f.CheckBox1公司信息修改.Checked)
                Assert.True(f.CheckBox1员工查看.Checked)
                Assert.False(f.CheckBox1员工添加.Checked)
                Assert.True(f.CheckBox1员工修改.Checked)
                Assert.False(f.CheckBox1员工删除.Checked)
            End Using
        Finally
            Using db As Microsoft.Data.Sqlite.SqliteConnection = StandIn.SqliteEngine.OpenFile(库)
                Dim cmd As Microsoft.Data.Sqlite.SqliteCommand = db.CreateCommand()
                ' The id is a Long read from the database, so it is concatenated into the SQL
                ' without quotes.
                cmd.CommandText = "delete from tUsers where ID = " & id
                cmd.ExecuteNonQuery()
            End Using
        End Try
    End Sub

End Class
