' Start and settings (issue 23): a second start, the SQL Server choice, renamed columns, USB backup, database backup.
Imports 数据库访问

''' <summary>
''' Each test drives the program's own forms in this process and answers their modal prompts from a
''' WinForms Timer. The Tick only fires while messages are pumped, for example inside a modal form's
''' loop or during Application.DoEvents. Files and rows each test changes are put back in its
''' Finally block.
''' </summary>
Public Class StartSettingsTests

    ' 另一个同名进程在运行时再启动：提示一直显示到用户点确定，然后主窗口结束，不再去登录。
    <Fact>
    Public Sub 重复启动时提示到关闭为止然后结束()
        ' A copy of /bin/sleep, named after this process, makes Process.Start yield a second
        ' process with the same ProcessName. The folder name is unique per run.
        Dim 目录 As String = Path.Combine(Path.GetTempPath(), "另一份" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(目录)
        Dim 另一份 As String = Path.Combine(目录, Process.GetCurrentProcess.ProcessName)
        File.Copy("/bin/sleep", 另一份)
        ' The argument "60" keeps the copy alive far longer than the test needs. Finally kills it.
        Dim p As Process = Process.Start(另一份, "60")
        Dim 提示显示次数 As Integer = 0
        Dim 出现登录 As Boolean = False
        Dim 应答 As New Timer With {.Interval = 200}
        AddHandler 应答.Tick, Sub()
                                ' ToArray takes a snapshot, because closing a form while iterating
                                ' would change OpenForms.
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                    ' The login form is only recorded and closed, so reaching it
                                    ' fails the last assertion instead of hanging the test.
                                    If TypeOf f Is 程序登录 Then 出现登录 = True : f.Close()
                                    If TypeOf f Is Form2_程序已启动 AndAlso f.Visible Then
                                        提示显示次数 += 1
                                        ' OK is clicked on the fifth tick that finds the prompt
                                        ' visible. This proves the prompt stayed up about a second
                                        ' (5 × 200 ms) on its own, and the count stays at 5 once
                                        ' it is gone.
                                        If 提示显示次数 = 5 Then CType(f, Form2_程序已启动).Button1确定.PerformClick()
                                    End If
                                Next
                            End Sub
        Try
            应答.Start()
            ' This is the My.Forms default instance, as at program start. Show runs Load, which
            ' only returns here after the prompt's loop has ended.
            Dim 主窗口 As Form1 = Global.norrivan.My.MyProject.Forms.Form1
            主窗口.Show()
            应答.Stop()
            Assert.Equal(5, 提示显示次数)
            ' A disposed main window shows that Load closed it instead of going on to the login.
            Assert.True(主窗口.IsDisposed)
            Assert.False(出现登录)
        Finally
            应答.Stop()
            ' Kill and WaitForExit must both finish before Directory.Delete, so the copied
            ' executable is no longer held.
            p.Kill()
            p.WaitForExit()
            Directory.Delete(目录, True)
        End Try
    End Sub

    ' 程序设置 里选 SQL数据库 和一个库并保存；下次启动（数据模块重新读设置）时状态栏显示 SQL数据库，
    ' 新加的供应商存进所选的库（SqlClient 替身的 <库名>.mdf），不进 Access 文件。
    <Fact>
    Public Sub 选了SQL数据库后下次启动用所选的库()
        ' The settings file text is kept so Finally can write it back, or delete the file if there
        ' was none before.
        Dim 设置 As String = 配置文件路径()
        Dim 原设置 As String = If(File.Exists(设置), File.ReadAllText(设置), Nothing)
        ' An 8-hex suffix gives a fresh database name. Its .mdf sits in StartupPath, where 查询
        ' opens it.
        Dim 库名 As String = "测试库" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim 库 As String = Path.Combine(Application.StartupPath, 库名 & ".mdf")
        Dim 主窗口 As Form1 = Nothing
        Try
            ' The SQL fields are filled as a user would fill them; 确定保存 writes them to the
            ' settings file.
            Using s As New 程序设置()
                s.Show()
                s.RadioButton1SQL数据库.PerformClick()
                s.TextBox1sqlip.Text = "127.0.0.1"
                s.TextBox1sql端口.Text = "1433"
                s.TextBox1sql用户名.Text = "sa"
                s.ComboBox1sql数据库.Text = 库名
                s.Button1确定保存.PerformClick()
            End Using
            ' Clearing the default instance makes the next access build a new Form1, whose Load
            ' runs against the reloaded settings.
            Global.norrivan.My.MyProject.Forms.Form1 = Nothing
            下次启动()
            Dim 应答 As New Timer With {.Interval = 200}
            AddHandler 应答.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                        If TypeOf f Is 程序登录 Then CType(f, 程序登录).Button1登录.PerformClick()
                                    Next
                                End Sub
            应答.Start()
            主窗口 = Global.norrivan.My.MyProject.Forms.Form1
            主窗口.Show()
            应答.Stop()
            ' The status label shows which kind of database the data module picked up after the
            ' restart.
            Assert.Equal("目前使用数据库：SQL数据库", 主窗口.ToolStripStatusLabel1数据库.Text)
            Using a As New 添加供应商()
                a.Show()
                a.TextBox1名称.Text = "甲库供应商"
                a.Button1确定保存.PerformClick()
            End Using
            ' The supplier saved through 添加供应商 must be found in the chosen database file, where
            ' count = "1".
            Assert.Equal("1", 查询(库, "select count(*) from 供应商 where 名称 = '甲库供应商'"))
        Finally
            If 主窗口 IsNot Nothing Then 主窗口.Close()
            ' After the settings are restored, 下次启动 runs again so later tests read the original
            ' values.
            If 原设置 Is Nothing Then File.Delete(设置) Else File.WriteAllText(设置, 原设置)
            下次启动()
            File.Delete(库)
        End Try
    End Sub

    ' 产品选择 → 重命名数据字段 写下的新列名，在产品中心（标签与表头）和新开的 入库单 表头都显示：两处读同一个文件。
    <Fact>
    Public Sub 重命名的列在产品中心和入库单显示新名()
        ' 文件重命名列 is the single file that both the picker and 入库单 read. Its old text is kept for
        ' Finally.
        Dim 文件 As String = 文件重命名列
        Dim 原文 As String = If(File.Exists(文件), File.ReadAllText(文件), Nothing)
        ' 已填 makes the rename dialog get filled once only; later ticks leave it alone.
        Dim 已填 As Boolean = False
        Dim 应答 As New Timer With {.Interval = 200}
        AddHandler 应答.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                    If TypeOf f Is Form_重命名列 AndAlso Not 已填 Then
                                        已填 = True
                                        ' Each line holds one key=value pair, separated by CRLF.
                                        ' The assertions below expect 品名, 货品 and 售价 back.
                                        CType(f, Form_重命名列).TextBox1.Text = "商品名称=品名" & vbCrLf & "名称重命名=货品" & vbCrLf & "价格名称=售价"
                                        ' BeginInvoke posts the click to run after this tick
                                        ' returns, inside the dialog's own loop.
                                        f.BeginInvoke(New MethodInvoker(AddressOf CType(f, Form_重命名列).Button1.PerformClick))
                                    ElseIf f.GetType().FullName.Contains("MessageBox") Then
                                        f.Close()
                                    End If
                                Next
                            End Sub
        Try
            ' Removing any earlier file leaves only this test's names in effect.
            File.Delete(文件)
            应答.Start()
            Using p As New 产品选择()
                p.Show()
                ' PerformClick opens the rename dialog modally and returns once the timer has
                ' filled and confirmed it.
                p.重命名数据字段ToolStripMenuItem.PerformClick()
                Assert.Equal("品名", p.Label商品名称.Text)
                Assert.Equal("货品", p.DataGridView1.Columns("名称").HeaderText)
            End Using
            ' 状态 is set before Show, so Load already sees it.
            Using r As New 入库单()
                r.状态 = 1
                r.Show()
                ' Messages are pumped for about one second (20 × 50 ms) so the form's loading can
                ' finish before the header is read.
                For i As Integer = 1 To 20
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                Next
                Assert.Equal("售价", r.DataGridView1.Columns("价格").HeaderText)
            End Using
        Finally
            应答.Stop()
            If 原文 Is Nothing Then File.Delete(文件) Else File.WriteAllText(文件, 原文)
        End Try
    End Sub

    ' 数据备份到U盘（默认勾选）：备份目录里有程序的数据库（公用函数 打开的文件）和 报表；之后删掉的行，恢复后又回来。
    <Fact>
    Public Sub U盘备份带走数据库和模板恢复时带回原处()
        ' The database path is the Data Source of the connection string that 公用函数 returns. The
        ' file is created from the template if it is missing.
        Dim 库 As String = StandIn.SqliteEngine.LocalPath(StandIn.SqliteEngine.ConnectionValues(公用函数.获取连接字符串())("Data Source"))
        If Not File.Exists(库) Then StandIn.DatabaseTemplate.CreateDatabase(库)
        Dim U盘 As String = Path.Combine(Path.GetTempPath(), "U盘" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(U盘)
        ' The unique supplier name lets 计数 count just this test's row.
        Dim 名称 As String = "备份供应商" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim 计数 As String = "select count(*) from 供应商 where 名称 = '" & 名称 & "'"
        查询(库, "insert into 供应商 (名称, 标记, 停用) values ('" & 名称 & "', 0, 0)")
        ' Message boxes are closed through BeginInvoke, so each close runs after the tick, inside
        ' the box's loop.
        Dim 答复 As New Timer With {.Interval = 200}
        AddHandler 答复.Tick, Sub()
                                For Each o As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().FullName.Contains("MessageBox")).ToList()
                                    o.BeginInvoke(New MethodInvoker(AddressOf o.Close))
                                Next
                            End Sub
        Try
            答复.Start()
            Using f As New Form2_备份数据到U盘()
                f.Show()
                f.TextBox1U盘目录.Text = U盘
                f.Button1开始备份.PerformClick()
                等到(Function() f.Button1开始备份.Enabled)
                ' Single requires the backup to have made exactly one folder in the fresh target.
                Dim 备份 As String = Directory.GetDirectories(U盘).Single()
                ' Excel.exe inside the backup is opened as the database and must still hold the
                ' inserted row.
                Assert.Equal("1", 查询(Path.Combine(备份, "Excel.exe"), 计数))
                Assert.True(Directory.Exists(Path.Combine(备份, "报表")))
                ' A template written into the backup's 报表 folder must be copied back to
                ' StartupPath\报表 by the restore.
                File.WriteAllText(Path.Combine(备份, "报表", 名称 & ".grf"), 名称)

                查询(库, "delete from 供应商 where 名称 = '" & 名称 & "'")
                ' The row is deleted from the live database first, so only the restore can bring
                ' the count back to "1".
                f.TabControl1.SelectedTab = f.TabPage2恢复
                f.TextBox1恢复U盘目录.Text = 备份
                ' Clicked as the user clicks it: PerformClick does nothing while the newly selected tab is not yet shown.
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Button1开始恢复, {EventArgs.Empty})
                等到(Function() f.Button1开始恢复.Enabled)
                Assert.Equal("1", 查询(库, 计数))
                Assert.True(File.Exists(Path.Combine(Application.StartupPath, "报表", 名称 & ".grf")))
            End Using
        Finally
            答复.Stop()
            ' The restored template and the row are removed even when an assertion failed.
            File.Delete(Path.Combine(Application.StartupPath, "报表", 名称 & ".grf"))
            查询(库, "delete from 供应商 where 名称 = '" & 名称 & "'")
            Directory.Delete(U盘, True)
        End Try
    End Sub

    ' 数据库备份（菜单在注册之后，这里直接打开备份窗体）：一秒后再备份一次，两份都留下并列出。
    <Fact>
    Public Sub 数据库备份一秒后再备份两份都留下()
        ' A small placeholder data.mdb is created in 数据; the backups are expected in 备份.
        Dim 数据 As String = Path.Combine(Application.StartupPath, "数据")
        Dim 目录 As String = Path.Combine(Application.StartupPath, "备份")
        Directory.CreateDirectory(数据)
        File.WriteAllText(Path.Combine(数据, "data.mdb"), "库")
        Try
            Using f As New 备份数据库()
                f.Show()
                ' The count is taken before the clicks, since the list may already show earlier
                ' backups.
                Dim 之前 As Integer = f.ListBox1.Items.Count
                f.Button1.PerformClick()
                ' A 1.1 s pause puts the two backups in different seconds; both must be kept and
                ' listed.
                Threading.Thread.Sleep(1100)
                f.Button1.PerformClick()
                Assert.Equal(之前 + 2, f.ListBox1.Items.Count)
                Assert.Equal(之前 + 2, Directory.GetFiles(目录, "*.mdb").Length)
            End Using
        Finally
            Directory.Delete(数据, True)
            ' 备份 is removed only if it exists, since a failed run may never have created it.
            If Directory.Exists(目录) Then Directory.Delete(目录, True)
        End Try
    End Sub

    ''' <summary>
    ''' Pumps messages, checks the condition, then sleeps 50 ms, for at most 200 rounds (about 10
    ''' s). On timeout it returns silently and leaves the failure to the caller's assertion.
    ''' </summary>
    Private Shared Sub 等到(条件 As Func(Of Boolean))
        For i As Integer = 1 To 200
            Application.DoEvents()
            If 条件() Then Exit For
            Threading.Thread.Sleep(50)
        Next
    End Sub

    ' 程序再启动时数据模块与设置值重新读设置文件。
    Private Shared Sub 下次启动()
        ' Invoking the type initializers reruns the Shared constructors of 实参 and 公用函数, so their
        ' shared values are read from the settings file again, as at a new start.
        GetType(实参).TypeInitializer.Invoke(Nothing, Nothing)
        GetType(公用函数).TypeInitializer.Invoke(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens the given file, runs the statement and returns the first column of the first row as
    ''' text. Convert.ToString gives "" for Nothing or DBNull. It also serves inserts and deletes,
    ''' where the result is ignored.
    ''' </summary>
    Private Shared Function 查询(库 As String, sql As String) As String
        Using db As Microsoft.Data.Sqlite.SqliteConnection = StandIn.SqliteEngine.OpenFile(库)
            Dim cmd As Microsoft.Data.Sqlite.SqliteCommand = db.CreateCommand()
            cmd.CommandText = sql
            Return Convert.ToString(cmd.ExecuteScalar())
        End Using
    End Function

End Class
