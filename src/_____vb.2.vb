' Closes this form when its close button is clicked, silently ignoring any exception.
Partial Public Class 添加操作员vb
    Inherits System.Windows.Forms.Form

    Private Sub 关闭_Click(sender As Object, e As EventArgs) Handles Button1关闭窗口.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
