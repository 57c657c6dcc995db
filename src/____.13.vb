Partial Public Class 产品选择
    Inherits Form

    ''' <summary>
    ''' Column display order is written to the ini file only while this flag is True; otherwise
    ''' reordering columns is not saved.
    ''' </summary>
    Private 初次加载 As Boolean
    ''' <summary>
    ''' Path of the ini file that the column widths are written to when the form closes.
    ''' </summary>
    Private 产品中心Widthini As String = 所有列宽度txtname '用于保存表格的列宽

    Private Sub DataGridView2批量导入_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles DataGridView2批量导入.RowPostPaint
        Try
            Dim rectangle1 As Rectangle

            ' The rectangle spans the row header minus a 4-pixel margin, so the right-aligned
            ' number stays clear of the header's right edge.
            rectangle1 = New Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, DataGridView2批量导入.RowHeadersWidth - 4, e.RowBounds.Height)
            ' Numbers rows from 1. For example, RowIndex 0 shows "1" and RowIndex 4 shows "5".
            TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString, DataGridView2批量导入.RowHeadersDefaultCellStyle.Font,
                       rectangle1, DataGridView2批量导入.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.VerticalCenter _
                       Or TextFormatFlags.Right)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub 增加ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 增加ToolStripMenuItem.Click
        Try

            ' In outbound mode with the stock-display setting off, a row whose stock is 0 cannot
            ' be added.
            If 出库 = True And 是否启用显示库存 = False Then
                Dim 库存 As String = DataGridView1.CurrentRow.Cells("库存").Value.ToString

                If 库存 = 0 Then MsgBox("库存为0的商品不能进行出库操作！") : Exit Sub
            End If

            Dim 产品ID As String = DataGridView1.CurrentRow.Cells("id").Value.ToString

            ' The ID is appended only if it is not already in the comma list. Adding 7 to "5,7"
            ' changes nothing, while adding 9 gives "5,7,9".
            If Array.IndexOf(TextBox1等待添加产品ID.Text.Split(","c), 产品ID) < 0 Then
                ' An empty box takes the bare ID, which avoids a leading comma.
                If TextBox1等待添加产品ID.Text.Trim = "" Then
                    TextBox1等待添加产品ID.Text = 产品ID
                Else
                    TextBox1等待添加产品ID.Text += "," & 产品ID

                End If

                显示信息(产品ID & "已添加到已选择商品里，如果需要批量选择，请使用Ctrl和Shirt来进行多选！", TextBox1等待添加产品ID)
            End If
        Catch ex As Exception
            异常上报(ex)
        End Try
    End Sub
    Private Sub 产品选择_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' When the selection panel is visible or expiring goods are being queried, the chosen
            ' IDs are published and DialogResult is set to OK so the caller can read them.
            If GroupBox1等待添加产品ID.Visible = True Or 查询即将过期商品 = True Then
                选择商品ID = TextBox1等待添加产品ID.Text.Trim
                Me.DialogResult = Windows.Forms.DialogResult.OK

            End If
        Catch ex As Exception
            异常上报(ex)
        End Try

        Try
            ' Each column's width is stored under its column name in the 产品中心设置 section.
            For i As Integer = 0 To Me.DataGridView1.ColumnCount - 1

                Dim ColumnName As String

                ColumnName = DataGridView1.Columns(i).Name


                更新ini文件("产品中心设置", ColumnName, DataGridView1.Columns(i).Width, 产品中心Widthini)
            Next
        Catch ex As Exception
            异常上报(ex)
        End Try

    End Sub

    Private Sub Button1完成商品选择_Click(sender As Object, e As EventArgs) Handles Button1完成商品选择.Click
        Try
            ' If nothing has been picked yet, the confirm handler runs first with e as Nothing,
            ' then the form closes.
            If TextBox1等待添加产品ID.Text.Trim = "" Then Button1确定选中商品_Click(Button1确定选中商品, Nothing)
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Wired to Click rather than CheckedChanged. The condition panel is disabled while the
    ''' ID-based check is on.
    ''' </summary>
    Private Sub CheckBox1批量导入判断_商品ID_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1批量导入判断_商品ID.Click
        Try
            If CheckBox1批量导入判断_商品ID.Checked = True Then
                Panel2判断条件.Enabled = False


            Else
                Panel2判断条件.Enabled = True

            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub DataGridView1_ColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles DataGridView1.ColumnDisplayIndexChanged

        Try
            If 初次加载 = True Then
                ' Every column's DisplayIndex is rewritten, not just the one that moved, because a
                ' single move can shift the others.
                For i As Integer = 0 To Me.DataGridView1.ColumnCount - 1
                    更新ini文件("产品中心设置", DataGridView1.Columns(i).Name, DataGridView1.Columns(i).DisplayIndex, 产品中心Columnini)
                Next
            End If
        Catch ex As Exception
            异常上报(ex)
        End Try


    End Sub

    Private Sub CheckBox1第一行为标题_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1第一行为标题.CheckedChanged

    End Sub

    Private Sub PictureBox关闭过期提示_Click(sender As Object, e As EventArgs) Handles PictureBox关闭过期提示.Click

        Try

            显示过期提示 = False
            更新ini文件("产品中心设置", "上次运行时间", 显示过期提示, 系统设置ini)
            ' The flag is written as False to the system ini, and the message says prompting
            ' returns on the next run.
            MsgBox("我们将暂时停止提示，待下次运行会重新提示！")
        Catch ex As Exception

        End Try
    End Sub

    Private Delegate Sub 显示数据表委托(dt As DataTable)
    Private Delegate Sub 隐藏进度条委托()
    Private Delegate Sub 提示注册委托()
    ''' <summary>
    ''' Carries one product row: the two prices as Double, the image as Image, and the other fields
    ''' as strings.
    ''' </summary>
    Private Delegate Sub 添加产品行委托(ID As String, 编码 As String, 产品图片 As Image, 名称 As String, 助记码 As String, 分类 As String, 过期时间 As String, 规格 As String, 库存 As String, 单位 As String, 单价 As Double, 出库价 As Double, 条码 As String, 报警数 As String, 备注 As String, 自定义1 As String, 自定义2 As String, 自定义3 As String, 自定义4 As String, 自定义5 As String, 自定义6 As String)

End Class
