''' <summary>
''' 系统调用参数（Form2_打印入库单2）：列出打印入库单时程序填入报表的参数名，供编辑模板时使用。
''' </summary>
Public Class Form2_打印入库单参数

    Private Sub Button1关闭_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1关闭.Click
        Me.Close()
    End Sub
End Class
