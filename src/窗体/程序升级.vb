''' <summary>
''' 发现新版本时的升级提示（Form1.更新）。立即升级：确定，暂时升级 = False，调用方启动升级程序；
''' 暂不升级：确定，暂时升级 = True，调用方继续运行；关闭窗口：调用方结束程序。
''' </summary>
Public Class 程序升级
    ''' <summary>
    ''' Each new dialog starts with False, and only the 暂不升级 button sets it to True.
    ''' </summary>
    Public 暂时升级 As Boolean = False

    Private Sub Button1暂不升级_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1暂不升级.Click
        暂时升级 = True
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Button2转到网盘升级_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2转到网盘升级.Click
        Try
            ' The dialog stays open and its result stays unset, so the user still has to choose
            ' afterwards.
            API.打开网址(Main_Public.网盘新版本)
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub
End Class
