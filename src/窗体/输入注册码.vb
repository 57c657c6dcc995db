''' <summary>
''' 输入注册码：显示机器码，把用户输入的注册码交给 wl_serial_key 并以确定返回。
''' 是否有效不在这里判断：调用方（Form1.输入注册码_Click）写入注册码文件，下次启动时由原有检查判断。
''' </summary>
Public Class 输入注册码

    Private Sub 输入注册码_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the shared MachineCode value as it stands when the form loads.
        Me.TextBox1机器码.Text = MachineCode
    End Sub

    Private Sub Button1确定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定.Click
        ' The entry is only trimmed, so an empty entry is still accepted and returns OK.
        wl_serial_key = Me.TextBox1注册码.Text.Trim
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
