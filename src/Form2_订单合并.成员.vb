' Form2_订单合并：构造函数 AddHandler 的 Load。列表按设计器的列显示合并订单，
' 再按重命名文件改列标题（与 添加合并订单 后的刷新读同一个列表）。
Partial Public Class Form2_订单合并

    Private Sub Form2_订单合并_Load(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' AutoGenerateColumns is turned off before 读取合并订单, so only designer columns show. 重命名列
            ' then relabels those columns from the rename file.
            DataGridView1.AutoGenerateColumns = False
            读取合并订单("")
            重命名列()
        Catch ex As Exception
            MyErr(ex)
        End Try
    End Sub

End Class
