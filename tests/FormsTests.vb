' Forms (issue 10): the login checks the user and password against tUsers; the supplier centre lists a supplier
' saved through 添加供应商's own save.
Imports 数据库访问

''' <summary>
''' xUnit builds a new instance of the class for each test, so the constructor's call to 库() runs
''' before every test here.
''' </summary>
Public Class FormsTests

    Public Sub New()
        库()
    End Sub

    <Fact>
    Public Sub 登录拒绝错误密码接受正确密码()
        ' The random eight-character suffix keeps the user name unique, so the insert cannot clash
        ' with another row and the cleanup deletes only this user.
        Dim 用户 As String = "测试" & Guid.NewGuid().ToString("N").Substring(0, 8)
        执行("insert into tUsers (fName, fPwd, fEm) values (@a, @b, @c)", 用户, "mima123", "1,1,1,1")
        Try
            ' The flag is reset first so that the first assertion shows the effect of the wrong
            ' password and not a login left over from another test.
            Global.norrivan.IsLoggedIn = False
            Using f As New Global.norrivan.程序登录()
                f.Show()
                f.ComboBox1用户名.Text = 用户
                f.TextBox1密码.Text = "cuowu"
                f.Button1登录.PerformClick()
                Assert.False(Global.norrivan.IsLoggedIn)

                ' The same form instance is reused, so a correct password must still log in after
                ' a rejected attempt.
                f.TextBox1密码.Text = "mima123"
                f.Button1登录.PerformClick()
                Assert.True(Global.norrivan.IsLoggedIn)
                Assert.Equal(用户, Global.norrivan.CurrentUserName)
                ' The expected value is the fEm value inserted above, so the login must carry that
                ' column into PermEmployee.
                Assert.Equal("1,1,1,1", Global.norrivan.PermEmployee)
            End Using
        Finally
            执行("delete from tUsers where fName = @a", 用户)
        End Try
    End Sub

    <Fact>
    Public Sub 供应商中心列出新添加的供应商()
        Dim 名称 As String = "测试供应商" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Try
            Using f As New Global.norrivan.添加供应商()
                f.Show()
                f.TextBox1名称.Text = 名称
                f.TextBox1联系人.Text = "张三"
                ' Leaving the Using block disposes the add form after its save, before the list
                ' form reads the table.
                f.Button1确定保存.PerformClick()
            End Using
            Using f As New Global.norrivan.供应商()
                f.Show()
                ' DoEvents runs the queued messages so the list form can fill its grid before it
                ' is read.
                Application.DoEvents()
                Assert.Contains(名称, f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("Column1名称").Value.ToString()))
            End Using
        Finally
            执行("delete from 供应商 where 名称 = @a", 名称)
        End Try
    End Sub

End Class
