' Event handlers for the stock-alarm grid on Form1. They keep the totals grid's column widths
' matching the alarm grid, add alarm rows, convert full-width digits typed into the page text
' boxes, and save the per-page item count to the INI file. The paging buttons share the page
' counter 入库当前页, which is bounded by 入库总页数, and each one reloads through 读取数据(JLFpFulqkB). Every
' handler catches exceptions and passes them to 记录错误.
Imports 公用.公用模块
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    '改变库存报警列宽时同时改变合计的列宽
    Private Sub DataGridView1库存报警_ColumnWidthChanged(ByVal o As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1库存报警.ColumnWidthChanged
        Try
            ' The changed column's index is reused for the totals grid, so both grids must have
            ' the same column order. A column that isn't a text-box column fails the cast, and the
            ' error is logged.
            DataGridView1库存报警合计.Columns(CType(e.Column, DataGridViewTextBoxColumn).Index).Width = CType(e.Column, DataGridViewTextBoxColumn).Width
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub
    Private Sub ky4HjuBijs(ByVal 序号 As Integer, ByVal 编号 As String, ByVal 商品条码 As String, ByVal 商品名称 As String, ByVal 仓库 As String, ByVal 规格 As String, ByVal 型号 As String, ByVal 产地 As String, ByVal 单位 As String, ByVal 销售价 As Double, ByVal 安全库存 As Double, ByVal 供应商 As String, ByVal 备注 As String)
        Try
            ' Rows with a blank or whitespace-only barcode are skipped.
            If 商品条码.Trim <> "" Then DataGridView1库存报警.Rows.Add(序号, 编号, 商品条码, 商品名称, 仓库, 规格, 型号, 产地, 单位, 销售价, 安全库存, 供应商, 备注)
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub
    Private Sub 页码文本框_KeyPress(ByVal o As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1报警_跳转.KeyPress, TextBox1报警_每页商品数.KeyPress, TextBox1盘点_跳转.KeyPress, TextBox1盘点_每页商品数.KeyPress
        Try
            ' Characters U+FF10 to U+FF19 are the full-width digits 0 to 9. They are turned into
            ' ASCII digits so that CInt can parse the jump page number.
            If e.KeyChar >= ChrW(65296) AndAlso e.KeyChar <= ChrW(65305) Then e.KeyChar = 转半角(e.KeyChar)
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub
    Private Sub TextBox1报警_每页商品数_Leave(ByVal o As Object, ByVal e As System.EventArgs) Handles TextBox1报警_每页商品数.Leave
        Try
            写INI项(取表文本(18632), 取表文本(36644), TextBox1报警_每页商品数.Text, 配置文件位置)
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub
    Private Sub Button1报警_头页_Click(ByVal o As Object, ByVal e As System.EventArgs) Handles Button1报警_头页.Click
        Try
            入库当前页 = 1
            Me.读取数据(JLFpFulqkB)
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub
    Private Sub Button1报警_上一页_Click(ByVal o As Object, ByVal e As System.EventArgs) Handles Button1报警_上一页.Click
        Try
            入库当前页 -= 1
            ' This keeps the page at 1 or above. From page 1, the button reloads page 1.
            If 入库当前页 < 1 Then 入库当前页 = 1
            Me.读取数据(JLFpFulqkB)
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub
    Private Sub Button1报警_下一页_Click(ByVal o As Object, ByVal e As System.EventArgs) Handles Button1报警_下一页.Click
        Try
            入库当前页 += 1
            ' The page is clamped to the total page count. If 入库总页数 is 0, the page becomes 0.
            If 入库当前页 > 入库总页数 Then 入库当前页 = 入库总页数
            Me.读取数据(JLFpFulqkB)
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub
    Private Sub Button1报警_尾页_Click(ByVal o As Object, ByVal e As System.EventArgs) Handles Button1报警_尾页.Click
        Try
            入库当前页 = 入库总页数
            Me.读取数据(JLFpFulqkB)
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub
    Private Sub Button1报警_跳转_Click(ByVal o As Object, ByVal e As System.EventArgs) Handles Button1报警_跳转.Click
        Try
            入库当前页 = CInt(TextBox1报警_跳转.Text.Trim)
            Me.读取数据(JLFpFulqkB)
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub
End Class
