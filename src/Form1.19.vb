' Event handlers for the main form's navigation icons, status-bar links, menu items, search boxes
' and stock-entry grid, each wrapped in Try so that most failures go to showerror and a few are
' silently ignored. Several handlers open modal dialogs and then react to the result, such as
' restarting after a key is saved or reapplying settings after the settings dialog closes.
' Grid-based actions read the current row of DataGridView1入库商品列表, and the right-click order view
' simply reuses the double-click handler.
Imports System.Diagnostics
Partial Public Class Form1
    Inherits Form

    Private Sub PictureBox1小鸟_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1小鸟.Click
        Try
            ' The copy happens only when the source under 更新依赖 exists and the target is absent, so
            ' an existing copy is never overwritten; a missing source ends the handler before
            ' J8npzLiRk5 is set.
            If My.Computer.FileSystem.FileExists(System_dir & "更新依赖\MSCOMCT2.OCX") Then
                If Not My.Computer.FileSystem.FileExists(System_dir & "MSCOMCT2.OCX") Then
                    My.Computer.FileSystem.CopyFile(System_dir & "更新依赖\MSCOMCT2.OCX", System_dir & "MSCOMCT2.OCX")
                End If
            Else
                Exit Sub
            End If
            J8npzLiRk5 = True
            Process.Start(System_dir & "MSCOMCT2.OCX")
        Catch ex As Exception
            showerror(ex)
        End Try
    End Sub
    Private Sub 联系我们_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1联系我们.Click, ToolStripStatusLabel1振剑软件.Click
        Try
            打开网站(网站)
        Catch ex As Exception
            showerror(ex)
        End Try
    End Sub

    Private Sub 联系我们_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel2联系我们.Click
        Try
            打开网站("http://weibo.com/example-user")
        Catch ex As Exception
            showerror(ex)
        End Try
    End Sub

    Private Sub 数据库设置ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 程序设置ToolStripMenuItem.Click, ToolStripStatusLabel1数据库.Click
        Try
            ' Permission level 0 for 当前用户 is required before the settings dialog opens.
            If Not 有权限(0, 当前用户) Then Exit Sub
            Dim f As New 程序设置
            f.ShowDialog()
            ' Settings may have changed while the dialog was open, so grid money formats and the
            ' visibility of the navigation pictures and the expiry menu are reapplied from 小鸟插件
            ' and 过期模式 afterwards.
            DGV金额格式()
            If Not 小鸟插件 Then
                PictureBox1导航动态蝴蝶.Visible = False
                PictureBox1小鸟.Visible = False
                PictureBox1导航背景.Visible = False
            Else
                PictureBox1导航动态蝴蝶.Visible = True
                PictureBox1小鸟.Visible = True
                PictureBox1导航背景.Visible = True
            End If
            即将过期商品ToolStripMenuItem.Visible = 过期模式
        Catch ex As Exception
            showerror(ex)
        End Try
    End Sub

    Private Sub 数据库备份ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数据库备份ToolStripMenuItem.Click
        Try
            ' The backup dialog opens only when 注册密码 equals this fixed literal; any other value
            ' shows the restart prompt instead.
            If (注册密码 = "YOUR_DEFAULT_KEY") Then
                Dim a1 As New 备份数据库
                a1.ShowDialog()
            Else
                MsgBox("请在导航处" & ChrW(&H201C) & "输入注册码" & ChrW(&H201D) & "，输入成功后重新启动软件才能备份。")
            End If
        Catch ex As Exception
            showerror(ex)
        End Try
    End Sub
    Private Sub 输入注册码_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 输入注册码ToolStripMenuItem.Click
        Try
            Dim f As New 输入注册码
            Dim fr As DialogResult = f.ShowDialog
            If fr = Windows.Forms.DialogResult.OK Then
                If MsgBox("确定要保存注册码并重新启动软件？", MsgBoxStyle.YesNo, "提示：") = MsgBoxResult.Yes Then
                    ' A blank or whitespace-only wl_serial_key is not written, but the program
                    ' still restarts.
                    If wl_serial_key.Trim <> "" Then
                        ' The False argument overwrites the file at tRwpwnIn2F rather than
                        ' appending.
                        My.Computer.FileSystem.WriteAllText(tRwpwnIn2F, wl_serial_key, False)
                    End If
                    Dim str As String = System.Reflection.Assembly.GetExecutingAssembly.Location
                    ' The new instance is started before the current process is killed, because
                    ' nothing after Kill would run.
                    Process.Start(str)
                    Dim thisProcess As Process = Process.GetCurrentProcess()
                    thisProcess.Kill()
                End If
            End If
        Catch ex As Exception
            showerror(ex)
        End Try
    End Sub

    Private Sub 创建TEST数据库ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' The Using blocks dispose the command and connection even if ExecuteNonQuery throws,
            ' in which case the progress line is already in ListBox1产品 but the completion message
            ' is skipped.
            Using conAccess As New OleDb.OleDbConnection(程序连接字符串)
            Using cmdAccess As New OleDb.OleDbCommand
            ListBox1产品.Items.Add("添加主要数据表")
            cmdAccess.CommandText = "YOUR_CREATE_TABLE_SQL"
            cmdAccess.Connection = conAccess
            conAccess.Open()
            cmdAccess.ExecuteNonQuery()
            conAccess.Close()
            End Using
            End Using
            MsgBox("数据库完毕")
        Catch ex As Exception
            showerror(ex)
        End Try
    End Sub

    Private Sub 查询报警条件输入框_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1库存报警查找条件.Enter
        Try
            ' The grey hint text doubles as the empty state: entering clears it and switches to
            ' black, and leaving an empty box restores it in Gainsboro, so the hint must match the
            ' Leave handler's string exactly.
            If TextBox1库存报警查找条件.Text = "输入型号或名称查询" Then
                TextBox1库存报警查找条件.Text = ""
                TextBox1库存报警查找条件.ForeColor = Color.Black
            End If
        Catch

        End Try
    End Sub

    Private Sub 查询报警条件输入框_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1库存报警查找条件.Leave
        Try
            If TextBox1库存报警查找条件.Text = "" Then
                TextBox1库存报警查找条件.Text = "输入型号或名称查询"
                TextBox1库存报警查找条件.ForeColor = Color.Gainsboro
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Unlike the stock-alarm box, this hint is cleared on Click rather than Enter, so tabbing into
    ''' the box leaves the hint in place.
    ''' </summary>
    Private Sub 入库查找搜索条件_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1入库商品方式搜索条件.Click
        Try
            If TextBox1入库商品方式搜索条件.Text = "输入型号或名称查询" Then
                TextBox1入库商品方式搜索条件.Text = ""
                TextBox1入库商品方式搜索条件.ForeColor = Color.Black
            End If
        Catch

        End Try
    End Sub

    Private Sub 入库查找搜索条件_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1入库商品方式搜索条件.Leave
        Try
            If TextBox1入库商品方式搜索条件.Text = "" Then
                TextBox1入库商品方式搜索条件.Text = "输入型号或名称查询"
                TextBox1入库商品方式搜索条件.ForeColor = Color.Gainsboro
            End If
        Catch

        End Try
    End Sub
    Private Sub DataGridView1入库商品列表_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1入库商品列表.RowPostPaint
        Try
            ' Row numbers are rewritten on every paint, so the ID cell always shows position plus
            ' one (the first row shows 1) regardless of sorting or deletions; errors such as a
            ' missing ID column are ignored.
            DataGridView1入库商品列表.Rows(e.RowIndex).Cells("ID").Value = e.RowIndex + 1
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridView1入库商品列表_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1入库商品列表.CellContentDoubleClick
        Try
            ' The SN text is converted implicitly to Integer; a non-numeric or empty value throws
            ' and reaches showerror, and zero or negative ids open nothing.
            Dim id As Integer = DataGridView1入库商品列表.CurrentRow.Cells("SN").Value.ToString
            If id > 0 Then
                Dim f As New 入库单
                ' The entry dialog is opened read-only for the selected record in the current
                ' 出入库模式, and an OK result refreshes the list through 入库信息.
                f.状态 = 出入库模式
                f.查看详细 = True
                f.查看详细ID = id
                Dim cc As DialogResult = f.ShowDialog()
                If cc = Windows.Forms.DialogResult.OK Then
                    入库信息("点击入库，跳转入库完毕" & 出入库模式)
                End If
            End If
        Catch ex As Exception
            showerror(ex)
        End Try
    End Sub

    Private Sub 查看订单ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查看订单ToolStripMenuItem.Click
        Try
            ' Passing Nothing works because the handler ignores sender and e and reads only the
            ' current row; any exception here is swallowed, including one inside showerror.
            DataGridView1入库商品列表_CellContentDoubleClick(Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 查看历史记录ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 商品出入库历史记录ToolStripMenuItem.Click
        Try
            ' Same conversion and positive-id rule as the double-click handler, but the product id
            ' comes from the S1 column.
            Dim id As Integer = DataGridView1入库商品列表.CurrentRow.Cells("S1").Value.ToString
            If id > 0 Then
                Dim f As New 商品详细历史记录
                f.商品ID = id
                f.ShowDialog()
            End If
        Catch ex As Exception
            showerror(ex)
        End Try
    End Sub

    Private Sub 删除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem.Click
        Try

            ' Only modes 1 and 2 check a level-3 permission, for the entry or exit operator
            ' respectively; any other mode reaches the confirmation without a check.
            If 出入库模式 = 1 Then
                If Not 有权限(3, 入库操作员) Then Exit Sub
            End If
            If 出入库模式 = 2 Then
                If Not 有权限(3, 出库操作员) Then Exit Sub
            End If
            If MsgBox("批量删除其所有数据包括订单号，如不再使用推荐删除，误删不还。", MsgBoxStyle.YesNo, "确定删除选项？") = MsgBoxResult.Yes Then
                ' Deletion runs on a separate thread, so this handler returns at once and
                ' exceptions raised inside 删除选中线程 are not caught by this Try.
                Dim th As New Threading.Thread(AddressOf 删除选中线程)
                th.Start()
            End If
        Catch ex As Exception
            showerror(ex)
        End Try
    End Sub

End Class
