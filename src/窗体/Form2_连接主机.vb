''' <summary>
''' 连接主机（程序设置）：与 Form2_连接SQ 是同一个窗体，连接的是设置里的主机IP，
''' 端口、用户名、密码取已保存的连接设置。
''' </summary>
Public Class Form2_连接主机
    Inherits Form2_连接SQ

    ''' <summary>
    ''' This runs after MyBase.New, so these host, port, user and password values replace any that
    ''' the base constructor set.
    ''' </summary>
    Sub New()
        MyBase.New()
        Me.Text = "连接主机"
        SQLIP = API.主机IP
        SQLPort = 读写简用设置("IP", "sql端口", "", 简用设置文件).ToString
        SQLUser = 读写简用设置("IP", "sql用户名", "", 简用设置文件).ToString
        SQLPassword = 读写简用设置("IP", "sql密码", "", 简用设置文件).ToString
    End Sub
End Class
