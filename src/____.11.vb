' Event handlers for a product-selection form. They reload sheet names from an Excel file path and
' then start a worker thread on 导入数据1, and they queue chosen product IDs into TextBox1等待添加产品ID.
' The paging buttons change 当前页号 and hand each load to a background thread on 读取分页数据. The picture
' checkbox resizes grid rows and loads images on another thread, using thumbnails made by
' ReduceImage.
Imports 公共函数库.公共模块
Imports 字符串资源.字符串表

Partial Public Class 产品选择
    Inherits Form

    ''' <summary>
    ''' Starts 导入数据1 on a new thread and returns at once; IsBackground is left at its default,
    ''' unlike the paging threads, and a failure to start is ignored.
    ''' </summary>
    Public Sub 线程读取2()
        Try
            Dim td自定义码选择 As New System.Threading.Thread(AddressOf 导入数据1)
            td自定义码选择.Start()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Button1重新读取_Click returns immediately while this is False.
    ''' </summary>
    Dim X4KPOhrmWg As Boolean
    Dim 表名读取完毕 As Boolean
    Private Sub Button1重新读取_Click(sender As Object, e As EventArgs) Handles Button1重新读取.Click
        Try

            ' Nothing on the form changes unless this flag is set.
            If X4KPOhrmWg = False Then Return

            Try
                ' An empty path shows a message and exits before any controls are changed.
                If TextBox1EXCEL文件地址.Text.Trim = "" Then MsgBox(取字符串(70850)) : Exit Sub
            Catch ex As Exception
                记录异常(ex)
            End Try

            ' 表名读取完毕 stays False while the sheet names are being read and is set True only
            ' after GetExcelTableNames returns or fails.
            Me.表名读取完毕 = False
            ' The sheet combo is disabled and the busy picture is shown before the sheet-name
            ' read, which blocks this thread.
            ComboBox1表名.Enabled = False
            PictureBox1雷达效果.Visible = True
            Try
                ' Clearing the binding keeps rows from a previous file out of view; a failure here
                ' is ignored.
                Me.DataGridView2批量导入.DataSource = Nothing
            Catch ex2 As Exception
            End Try

            Try
                ' This runs on the UI thread, so the form waits for it; an error is logged and the
                ' flow still goes on to set the flag and start the import.
                Me.GetExcelTableNames(TextBox1EXCEL文件地址.Text.Trim)
            Catch ex As Exception
                记录异常(ex)
            End Try
            Me.表名读取完毕 = True
            ' Invoke called from the UI thread runs 线程读取2 right here, which then starts 导入数据1 on
            ' its own thread.
            Me.Invoke(New delegate无参数(AddressOf 线程读取2))
        Catch ex2 As Exception
            记录异常(ex2)
        End Try
    End Sub

    ''' <summary>
    ''' Appends product IDs to the waiting box, separated by 取字符串(53130). The duplicate check is a
    ''' substring test on the whole box text, so an ID is skipped whenever its characters already
    ''' appear anywhere in it.
    ''' </summary>
    Private Sub Button1确定选中商品_Click(sender As Object, e As EventArgs) Handles Button1确定选中商品.Click

        Try
            Dim 选中数 As Integer = DataGridView1.SelectedRows.Count

            ' When exactly one data row exists and it is selected (Rows.Count counts the new-row
            ' placeholder), this branch is skipped and only the current row is queued below.
            If 选中数 <> DataGridView1.Rows.Count - 1 OrElse 选中数 > 1 Then

                ' Example: 3 data rows (Rows.Count 4) with 1 selected gives 1 <> 3, so this loop
                ' runs; 3 of 3 selected still enters it because 3 > 1.
                Dim 新增ID As String = ""
                For i As Integer = 0 To 选中数 - 1
                    Dim 前缀 As String = 取字符串(23214)
                    If 选择商品ID = "" Then 前缀 = ""
                    ' A null cell value makes ToString throw; the exception is logged and the IDs
                    ' added so far stay in the box.
                    Dim 商品ID As String = DataGridView1.SelectedRows(i).Cells(取字符串(12062)).Value.ToString
                    If TextBox1等待添加产品ID.Text.Contains(商品ID) = False Then
                        If TextBox1等待添加产品ID.Text.Trim = "" Then
                            TextBox1等待添加产品ID.Text = 商品ID
                            新增ID = 商品ID
                        Else
                            TextBox1等待添加产品ID.Text = TextBox1等待添加产品ID.Text & 取字符串(53130) & 商品ID
                            新增ID = 新增ID & 取字符串(53130) & 商品ID
                        End If
                    End If
                Next

                ' The hint lists only IDs added by this click; if every selected ID was already
                ' present, no hint is shown.
                If 新增ID <> "" Then
                    显示提示(新增ID & 取字符串(110028), TextBox1等待添加产品ID)
                End If
                ' Leaving here keeps the CurrentRow path below from adding an ID a second time.
                Return
            End If
            Dim 目标 As String = DataGridView1.CurrentRow.Cells(取字符串(12062)).Value.ToString
            If TextBox1等待添加产品ID.Text.Contains(目标) = False Then
                If TextBox1等待添加产品ID.Text.Trim = "" Then
                    TextBox1等待添加产品ID.Text = 目标
                Else
                    TextBox1等待添加产品ID.Text = TextBox1等待添加产品ID.Text & 取字符串(53130) & 目标
                End If
                显示提示(目标 & 取字符串(110028), TextBox1等待添加产品ID)
            End If
        Catch ex As Exception
            记录异常(ex)
        End Try

    End Sub

    Private Sub TextBox1搜索商品名称_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox1搜索商品名称.MouseClick
        Try
        Catch ex As Exception
            记录异常(ex)
        End Try
    End Sub

    Dim yMAPT2C6ff As String

    Private Sub TextBox1搜索商品名称_Leave(sender As Object, e As EventArgs) Handles TextBox1搜索商品名称.Leave
        ' Every statement after Then on this line runs only when the box was empty; the final Trim
        ' test reads the text after the placeholder has been written into it.
        If TextBox1搜索商品名称.Text = "" Then TextBox1搜索商品名称.Text = 取字符串(99388) : TextBox1搜索商品名称.ForeColor = Color.Gainsboro : If TextBox1搜索商品名称.Text.Trim = "" Then Me.yMAPT2C6ff = ""
    End Sub

    Private Sub TextBox1搜索商品名称_Enter(sender As Object, e As EventArgs) Handles TextBox1搜索商品名称.Enter
        Try
            ' Only text that exactly equals the placeholder is cleared, so anything the user typed
            ' is kept on entry.
            If TextBox1搜索商品名称.Text = 取字符串(99388) Then TextBox1搜索商品名称.Text = "" : TextBox1搜索商品名称.ForeColor = Color.Black
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by the page-size and jump boxes; key characters in the ChrW(65296) to ChrW(65305)
    ''' range are passed through 全角转半角 before the box receives them.
    ''' </summary>
    Private Sub TextBox1每页商品数_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1每页商品数.KeyPress, TextBox1跳转.KeyPress
        Try
            If e.KeyChar >= ChrW(65296) AndAlso e.KeyChar <= ChrW(65305) Then e.KeyChar = 全角转半角(e.KeyChar)
        Catch ex As Exception
            记录异常(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the page size under the same section and key that 按钮1重置 reads back.
    ''' </summary>
    Private Sub TextBox1每页商品数_Leave(sender As Object, e As EventArgs) Handles TextBox1每页商品数.Leave
        Try
            写配置(取字符串(18632), 取字符串(107406), TextBox1每页商品数.Text, 配置文件路径)
        Catch ex As Exception
            记录异常(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Written on the UI thread just before each 读取分页数据 thread is started; 上一页 and 下一页 keep it
    ''' between 1 and 总页数值.
    ''' </summary>
    Dim 当前页号 As Integer   '表示当前第几页
    Dim 总页数值 As Integer   '表示总页数

    Private Sub Button1头页_Click(sender As Object, e As EventArgs) Handles Button1头页.Click
        Try
            当前页号 = 1
            PictureBox1进度条.Visible = True
            Dim thread5 As New Threading.Thread(AddressOf 读取分页数据)
            thread5.IsBackground = True
            thread5.Start()
        Catch ex As Exception
            记录异常(ex)
        End Try
    End Sub

    Private Sub Button1上一页_Click(sender As Object, e As EventArgs) Handles Button1上一页.Click

        Try
            当前页号 = 当前页号 - 1
            If 当前页号 < 1 Then 当前页号 = 1
            PictureBox1进度条.Visible = True

            Dim thread5 As New Threading.Thread(AddressOf 读取分页数据)
            thread5.IsBackground = True
            thread5.Start()
        Catch ex As Exception
            记录异常(ex)
        End Try
    End Sub

    Private Sub Button1下一页_Click(sender As Object, e As EventArgs) Handles Button1下一页.Click

        Try
            当前页号 = 当前页号 + 1
            ' Example: with 总页数值 = 5, page 5 becomes 6 and is clamped to 5; if 总页数值 is 0, the
            ' result is 0.
            If 当前页号 > 总页数值 Then 当前页号 = 总页数值
            PictureBox1进度条.Visible = True
            Dim thread5 As New Threading.Thread(AddressOf 读取分页数据)
            thread5.IsBackground = True
            thread5.Start()
        Catch ex As Exception
            记录异常(ex)
        End Try
    End Sub

    Private Sub Button1尾页_Click(sender As Object, e As EventArgs) Handles Button1尾页.Click
        Try
            当前页号 = 总页数值
            PictureBox1进度条.Visible = True

            Dim thread5 As New Threading.Thread(AddressOf 读取分页数据)
            thread5.IsBackground = True
            thread5.Start()
        Catch ex As Exception
            记录异常(ex)
        End Try
    End Sub

    Private Sub Button1跳转_Click(sender As Object, e As EventArgs) Handles Button1跳转.Click
        Try
            当前页号 = CInt(Me.TextBox1跳转.Text.Trim)
            PictureBox1进度条.Visible = True

            Dim thread5 As New Threading.Thread(AddressOf 读取分页数据)
            thread5.IsBackground = True                '子线程与主线程同步退出
            thread5.Start()
        Catch ex As Exception
            记录异常(ex)
        End Try
    End Sub


    Private Sub 出入库记录_Click(sender As Object, e As EventArgs) Handles 商品出入库历史记录ToolStripMenuItem.Click
        Try
            ' A non-numeric cell makes CInt throw and the error is logged; only a positive ID
            ' opens the history dialog.
            Dim 商品ID As Integer = CInt(Me.DataGridView1.CurrentRow.Cells(取字符串(12062)).Value.ToString)
            ' All statements after Then belong to the If: the modal dialog takes this form's size
            ' and window state.
            If 商品ID > 0 Then Dim F6 As New 商品详细历史记录 : F6.Width = Me.Width : F6.Height = Me.Height : F6.WindowState = Me.WindowState : F6.商品ID = 商品ID : F6.ShowDialog()
        Catch ex As Exception
            记录异常(ex)
        End Try
    End Sub

    Private Sub ComboBox报警数_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox报警数.SelectedIndexChanged
        Try
        Catch ex As Exception
            记录异常(ex)

        End Try
    End Sub

    Private Sub TextBox1批量导入报警数_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1批量导入报警数.KeyPress
        Try

            If e.KeyChar >= ChrW(65296) AndAlso e.KeyChar <= ChrW(65305) Then e.KeyChar = 全角转半角(e.KeyChar)
            ' A key equal to 取字符串(112022) is replaced by a hyphen.
            If e.KeyChar = 取字符串(112022) Then e.KeyChar = "-"c
        Catch ex As Exception
            记录异常(ex)
        End Try
    End Sub

    Private Sub 按钮1重置_Click(sender As Object, e As EventArgs)
        Try
            Me.tabPage3.Enabled = False
            ' Falls back to 取字符串(36710) when the stored page size is empty; the setting is read
            ' twice, once for the test and once for the value.
            If 读配置(取字符串(18632), 取字符串(107406), "", 配置文件路径).ToString <> "" Then Me.TextBox1每页商品数.Text = 读配置(取字符串(18632), 取字符串(107406), "", 配置文件路径).ToString Else Me.TextBox1每页商品数.Text = 取字符串(36710)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 删除选中行ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 删除选中行ToolStripMenuItem.Click
        Try
            Dim 选中行数 As Integer = DataGridView2批量导入.SelectedRows.Count
            If 选中行数 > 1 Then

                ' Removing from the highest SelectedRows index down keeps the lower indices valid
                ' as the collection shrinks; with 3 selected, items 2, 1 and then 0 are removed.
                For i As Integer = 选中行数 To 1 Step -1
                    Me.DataGridView2批量导入.Rows.RemoveAt(Me.DataGridView2批量导入.SelectedRows(i - 1).Index)
                Next
            Else
                ' With no selected row, SelectedRows(0) throws and the error is logged.
                Me.DataGridView2批量导入.Rows.RemoveAt(Me.DataGridView2批量导入.SelectedRows(0).Index)
            End If
        Catch ex As Exception
            记录异常(ex)
        End Try
    End Sub

    Private Sub DataGridView1_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView1.Scroll
        Try
            ' Keeps the totals grid scrolled in step with the main grid.
            Me.DataGridView1合计.HorizontalScrollingOffset = Me.DataGridView1.HorizontalScrollingOffset
        Catch ex As Exception
            记录异常(ex)
        End Try
    End Sub

    Private Sub DataGridView1_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        Try
            ' Widths are matched by column index, so both grids need the same column order; a
            ' column that is not a text-box column makes the cast throw, and the error is logged.
            Me.DataGridView1合计.Columns(CType(e.Column, DataGridViewTextBoxColumn).Index).Width = CType(e.Column, DataGridViewTextBoxColumn).Width
        Catch ex As Exception
            记录异常(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the original image unchanged when both sizes are ≤ 0, or when it is already smaller
    ''' than the target; otherwise it returns a new bitmap and disposes the original. The caller
    ''' owns whichever image comes back.
    ''' </summary>
    Public Function ReduceImage(imageFile As String, toWidth As Integer, toHeight As Integer) As Image

        Dim 原图 As Image = Image.FromFile(imageFile)

        If toWidth <= 0 AndAlso toHeight <= 0 Then Return 原图

        If toWidth > 0 AndAlso toHeight > 0 Then
            ' When both sizes are given, the image is stretched to exactly that size without
            ' keeping its aspect ratio; a 50x300 image with target 100x100 still becomes 100x100.
            If 原图.Width < toWidth AndAlso 原图.Height < toHeight Then Return 原图
        ElseIf toWidth <= 0 AndAlso toHeight > 0 Then
            If 原图.Height < toHeight Then Return 原图
            ' Example: 400x200 with toHeight 100 gives toWidth = 400*100/200 = 200.
            toWidth = CInt(原图.Width * toHeight / 原图.Height)
        ElseIf toHeight <= 0 AndAlso toWidth > 0 Then
            If 原图.Width < toWidth Then Return 原图
            toHeight = CInt(原图.Height * toWidth / 原图.Width)
        End If
        Dim 缩略图 As Image = New Bitmap(toWidth, toHeight)
        Using g As Graphics = Graphics.FromImage(缩略图)
            g.InterpolationMode = Drawing2D.InterpolationMode.High
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.Clear(Color.Transparent)
            g.DrawImage(原图, New Rectangle(0, 0, toWidth, toHeight), New Rectangle(0, 0, 原图.Width, 原图.Height), GraphicsUnit.Pixel)
            原图.Dispose()
            Return 缩略图
        End Using

    End Function

    Private Sub Button1选择产品图片_Click(sender As Object, e As EventArgs) Handles Button1选择产品图片.Click
        Try
            Dim 对话框 As New OpenFileDialog
            对话框.Title = 取字符串(112028)
            对话框.Filter = 取字符串(112044)
            对话框.ShowDialog()
            ' FileName is empty when the dialog is cancelled, so nothing is changed.
            If 对话框.FileName.Length <> 0 Then
                Me.PictureBox1产品图片地址.ImageLocation = 对话框.FileName

                Dim 文件名 As String = System.IO.Path.GetFileName(对话框.FileName)

                Dim 目标 As String = 程序路径 & 取字符串(41524) & 文件名
                Dim 年月日 As String = 文件名

                ' A name that already exists gets a timestamp from format 取字符串(53926), joined with
                ' 取字符串(18458), before the extension.
                If My.Computer.FileSystem.FileExists(目标) Then

                    年月日 = (DateTime.Now).ToString(取字符串(53926))
                    年月日 = System.IO.Path.GetFileNameWithoutExtension(文件名) & 取字符串(18458) & 年月日 & System.IO.Path.GetExtension(文件名)


                    目标 = 程序路径 & 取字符串(41524) & 年月日
                End If

                Try
                    ' Saves a thumbnail of at most 100x100; if loading or saving fails, the
                    ' original file is copied to the target instead.
                    Using 批量处理方法 As Image = ReduceImage(对话框.FileName, 100, 100)
                        批量处理方法.Save(目标)
                    End Using
                Catch ex As Exception
                    My.Computer.FileSystem.CopyFile(对话框.FileName, 目标)
                End Try

                ' The box stores only the possibly renamed file name, not the full path.
                Me.TextBox1产品图片地址.Text = 年月日
            End If

        Catch ex As Exception
            记录异常(ex)
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the checkbox state. RowTemplate sets the height for rows added later, and the loop
    ''' resizes existing rows: 100 when pictures are shown, 23 when hidden.
    ''' </summary>
    Private Sub CheckBox1显示产品图片_Click(sender As Object, e As EventArgs) Handles CheckBox1显示产品图片.Click
        Try
            写配置(取字符串(18632), 取字符串(41558), CStr(Me.CheckBox1显示产品图片.Checked), 配置文件路径)
            If Me.CheckBox1显示产品图片.Checked Then
                Me.DataGridView1.Columns(取字符串(52454)).Visible = True
                Me.DataGridView1合计.Columns(取字符串(6938)).Visible = True

                Me.DataGridView1.RowTemplate.Height = 100
                For i As Integer = 0 To Me.DataGridView1.RowCount - 1
                    Me.DataGridView1.Rows(i).Height = 100
                Next

                Me.PictureBox1进度条.Visible = True
                ' Images are loaded on a background thread while the progress picture is shown.
                Dim thread5 As New Threading.Thread(AddressOf 加载产品图片)
                thread5.IsBackground = True
                thread5.Start()
            Else
                Me.DataGridView1.Columns(取字符串(52454)).Visible = False
                Me.DataGridView1合计.Columns(取字符串(6938)).Visible = False
                Me.DataGridView1.RowTemplate.Height = 23
                For i As Integer = 0 To Me.DataGridView1.RowCount - 1
                    Me.DataGridView1.Rows(i).Height = 23
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
