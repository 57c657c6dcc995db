' Form1 的加密锁与联网更新字段（Form1_Load、更新 使用）。
Partial Public Class Form1
    Private LockResult As UInteger
    Private LockHandle As UInteger
    Private LockCount As Integer
    Private VendorId As String
    ''' <summary>
    ''' Sized at two bytes per character of LockDataTemplate, so changing that constant changes the
    ''' buffer length.
    ''' </summary>
    Private LockBuffer As Byte() = New Byte(LockDataTemplate.Length * 2 - 1) {}
    Private HardIdBuffer As Byte() = New Byte(15) {}
    Private Const LockDataTemplate As String = ""
    Private LockText As String
    Private 网页内容 As String = ""
    Private 资源网址 As String
    Private 网盘地址 As String
    Private 更新网址 As String
    Private 校验标记 As String
    Private 重试次数 As Integer

    ''' <summary>
    ''' Passes its own sender and event arguments straight to Button验证油墨_Click, so it runs exactly
    ''' that button's click code.
    ''' </summary>
    Private Sub VerifyLockData(ByVal sender As Object, ByVal e As System.EventArgs)
        Button验证油墨_Click(sender, e)
    End Sub
End Class
