Imports norrivan

Public Class StartTests
    ' 与程序启动时一样建主窗口（My.Forms 的默认实例），在没有数据库的程序目录里跑它的 Load：
    ' 先从模板放出数据库，登录框出现、用默认操作员登录，然后工具栏按钮打开它的页面。
    <Fact>
    Public Sub 新目录启动时登录后工具栏打开页面()
        Dim 目录 As String = Application.StartupPath
        ' With Excel.exe and AccessRun removed, the startup folder has no database, so Load must
        ' put one out from the template; the Excel.exe check below confirms it.
        File.Delete(Path.Combine(目录, "Excel.exe"))
        If Directory.Exists(Path.Combine(目录, "AccessRun")) Then Directory.Delete(Path.Combine(目录, "AccessRun"), True)
        Dim 登录框出现 As Boolean = False
        ' Each tick clicks 登录 on any login form, logging in with the default operator.
        Dim 应答 As New Timer With {.Interval = 200}
        AddHandler 应答.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                    If TypeOf f Is 程序登录 Then
                                        登录框出现 = True
                                        CType(f, 程序登录).Button1登录.PerformClick()
                                    End If
                                Next
                            End Sub
        应答.Start()
        Dim 主窗口 As Form1 = Global.norrivan.My.MyProject.Forms.Form1
        主窗口.Show()
        应答.Stop()

        Assert.True(登录框出现)
        Assert.Equal("管理员", CurrentUserName)
        Assert.True(File.Exists(Path.Combine(目录, "Excel.exe")))
        主窗口.ToolStripButton1进出汇总.PerformClick()
        ' The toolbar button must select its tab page in TabControl1.
        Assert.Same(主窗口.TabPage1商品入库信息, 主窗口.TabControl1.SelectedTab)
        主窗口.Close()
    End Sub
End Class
