''' <summary>
''' 更新主机IP（程序设置）：把输入的主机IP存入设置 [系统设置] 主机IP，并交给 API.主机IP。
''' </summary>
Public Class Form2_更新主机IP

    Private Sub Form2_更新主机IP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TextBox1主机IP.Text = API.主机IP
    End Sub

    Private Sub Button1确定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定.Click
        Try
            API.主机IP = Me.TextBox1主机IP.Text.Trim
            API.WriteINI("系统设置", "主机IP", API.主机IP, API.INI文件路径)
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub
End Class
