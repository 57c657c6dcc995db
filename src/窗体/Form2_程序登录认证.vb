''' <summary>
''' 网络帐号认证（设置 bNetSetup = True 时由 Form1_Load 打开）：WebBrowser1 打开认证网页（网址由调用方给出），
''' 确定时把网页给出的用户名交给 Form1.NetUserName，状态栏据此显示当前网络用户。
''' </summary>
Public Class Form2_程序登录认证

    Private Sub Button1确定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定.Click
        Try
            Form1.NetUserName = Me.WebBrowser1.DocumentTitle
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub
End Class
