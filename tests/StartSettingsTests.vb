' Start and settings (issue 23): a second start, the SQL Server choice, renamed columns, USB backup.
Imports LxteF16QD7ZyjxAJge

Public Class StartSettingsTests

    ' 另一个同名进程在运行时再启动：提示一直显示到用户点确定，然后主窗口结束，不再去登录。
    <Fact>
    Public Sub 重复启动时提示到关闭为止然后结束()
        Dim 目录 As String = Path.Combine(Path.GetTempPath(), "另一份" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(目录)
        Dim 另一份 As String = Path.Combine(目录, Process.GetCurrentProcess.ProcessName)
        File.Copy("/bin/sleep", 另一份)
        Dim p As Process = Process.Start(另一份, "60")
        Dim 提示显示次数 As Integer = 0
        Dim 出现登录 As Boolean = False
        Dim 应答 As New Timer With {.Interval = 200}
        AddHandler 应答.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                    If TypeOf f Is 程序登录 Then 出现登录 = True : f.Close()
                                    If TypeOf f Is Form2_程序已启动 AndAlso f.Visible Then
                                        提示显示次数 += 1
                                        If 提示显示次数 = 5 Then CType(f, Form2_程序已启动).Button1确定.PerformClick()
                                    End If
                                Next
                            End Sub
        Try
            应答.Start()
            Dim 主窗口 As Form1 = Global.norrivan.My.MyProject.Forms.Form1
            主窗口.Show()
            应答.Stop()
            Assert.Equal(5, 提示显示次数)
            Assert.True(主窗口.IsDisposed)
            Assert.False(出现登录)
        Finally
            应答.Stop()
            p.Kill()
            p.WaitForExit()
            Directory.Delete(目录, True)
        End Try
    End Sub

End Class
