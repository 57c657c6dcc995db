' Issue 28: a notice (Form2_提示窗口) closes itself, so 公司资料's save comes back with nobody closing it.
Public Class NoticeTests

    <Fact>
    Public Sub 公司资料保存后提示自行关闭()
        Dim 名称 As String = "提示" & Guid.NewGuid().ToString("N")
        库()
        Global.norrivan.权限模块.PermCompany = "1,1,1,1"
        ' Closes a notice still open after 5 s, so that a notice that stays open fails the test instead of hanging it.
        Dim 手关 As Boolean = False
        Dim 兜底 As New Timer With {.Interval = 5000}
        AddHandler 兜底.Tick, Sub()
                                For Each o As Form In Application.OpenForms.OfType(Of Global.norrivan.Form2_提示窗口)().ToList()
                                    手关 = True
                                    o.Close()
                                Next
                            End Sub
        兜底.Start()
        Using f As New Global.norrivan.公司资料()
            f.Show()
            f.TextBox1公司名称.Text = 名称
            f.Button1确定.PerformClick()
        End Using
        兜底.Stop()
        执行("delete from gongsi where gongsi = @a", 名称)
        Assert.False(手关)
    End Sub

End Class
