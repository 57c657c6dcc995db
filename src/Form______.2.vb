''' <summary>
''' Shows the records of the 自定义费用 table in a grid, with a highlighted total row underneath, and
''' lets the user filter them by remark, status and date range. Every load goes through 读取数据, which
''' takes the WHERE fragment that the search button builds, or an empty string for all rows. Adding
''' opens Form_自定义费用_添加 and reloads the whole list. Editing reuses that dialog in edit mode, and
''' both editing and deleting change the grid row in place instead of reloading it. Some handlers
''' report errors through Fun22.错误捕获, while others discard them silently.
''' </summary>
Public Class Form_自定义费用

    Private Sub Form_其它价格_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Turning off auto-generation keeps the grid to the designer's columns, which 读取数据
            ' binds by DataPropertyName.
            Me.DataGridView1.AutoGenerateColumns = False
            Me.ComboBox1状态.SelectedIndex = 0
            Column1金额.DefaultCellStyle.Format = Fun22.金额式
            Column1金额.DefaultCellStyle.NullValue = Fun22.两位小数

            读取数据("")
        Catch ex As Exception
            Fun22.错误捕获(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The sql argument is pasted directly after the table name in both queries, so it must be
    ''' empty or a clause starting with a space, such as " where 1=1 And ...". The same filter feeds
    ''' the list and the sum, so the total covers the listed rows.
    ''' </summary>
    Public Sub 读取数据(sql As String)
        Try

            ' The old source is detached before rebinding, and any failure while doing so is
            ' ignored.
            Try : Me.DataGridView1.DataSource = Nothing : Catch ex As Exception : End Try

            Dim dttri As DataTable = 数据库操作.取得数据库数据表("select * from 自定义费用 " & sql & " group by 日期,序号 order by 日期 DESC,序号 DESC")
            Column1备注.DataPropertyName = "备注"
            Column1日期.DataPropertyName = "日期"
            Column1状态.DataPropertyName = "状态"
            Column1金额.DataPropertyName = "金额"
            Column1自定义费用ID.DataPropertyName = "自定义费用ID"

            Me.DataGridView1.DataSource = dttri
            Dim dt1 As DataTable = 数据库操作.取得数据库数据表("Select Sum(金额) AS 总额 From 自定义费用 " & sql)

            If dt1.Rows.Count > 0 Then
                ' The total goes into a row added after the listed rows (加合计行), so it is lost on
                ' the next reload.
                Dim NewRow As DataGridViewRow = 加合计行(Me.DataGridView1)
                NewRow.Cells("Column1日期").Value = "总额"
                If dt1.Rows(0)("总额").ToString Is Nothing OrElse dt1.Rows(0)("总额").ToString = "" Then
                    NewRow.Cells("Column1金额").Value = "0"
                Else
                    NewRow.Cells("Column1金额").Value = Convert.ToDouble(dt1.Rows(0)("总额")).ToString(Fun22.两位小数)

                End If
                NewRow.DefaultCellStyle.BackColor = Color.FromArgb(227, 244, 255)
                NewRow.DefaultCellStyle.Font = New Font("微软雅黑", 9, FontStyle.Bold)
                NewRow.DefaultCellStyle.ForeColor = Color.DodgerBlue
            End If

        Catch ex As Exception
            Fun22.错误捕获(ex)
        End Try
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Try
            ' The rectangle is 4 pixels narrower than the row header, so the right-aligned number
            ' does not touch the grid edge.
            Dim rect As Rectangle = New Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, Me.DataGridView1.RowHeadersWidth - 4, e.RowBounds.Height)
            ' Numbering is 1-based, so RowIndex 0 shows "1". The total row is numbered as well.
            TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), Me.DataGridView1.RowHeadersDefaultCellStyle.Font, rect, Me.DataGridView1.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1添加_Click(sender As Object, e As EventArgs) Handles Button1添加.Click
        Try
            Dim addform As New Form_自定义费用_添加
            ' The list reloads only when the dialog returns OK, and it reloads without any filter,
            ' so an active search is dropped.
            If addform.ShowDialog = Windows.Forms.DialogResult.OK Then
                读取数据("")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1开始搜索_Click(sender As Object, e As EventArgs) Handles Button1开始搜索.Click
        Try
            Dim ss As String = Me.TextBox1备注.Text.Trim
            If ss = "" And ss.Contains("'") And Me.DateTimePicker开始日期.Checked = False And Me.DateTimePicker结束日期.Checked = False Then
                Fun22.提示("请输入搜索条件", Me.TextBox1备注)
                Me.TextBox1备注.Focus()
                Exit Sub
            End If
            ' Starting with "1=1" lets every optional condition below be appended with the same "
            ' And" prefix.
            Dim sql As String = " where 1=1"
            Dim 标号 As String = "'"
            If 数据库操作.数据库类型 = "SQLSERVER" Then
                标号 = "'"
            End If
            If ss <> "" Then
                ' Doubling single quotes keeps a remark such as O'Neil from ending the SQL string
                ' literal early.
                sql = sql & " And 备注 like '%" & ss.Replace("'", "''") & "%'"
            End If
            ' Choosing "全部" means no status condition is added.
            If Me.ComboBox1状态.Text <> "全部" Then
                sql = sql & " And 状态='" & ComboBox1状态.Text.Replace("'", "''") & "'"
            End If
            If Me.DateTimePicker开始日期.Checked And Me.DateTimePicker结束日期.Checked Then
                ' When both dates are checked, " 23:59:59" is appended to the end date so that
                ' records later on that day still match. The dates are turned into text by Visual
                ' Basic's Date-to-String conversion.
                sql = sql & " And 日期>=" & 标号 & Me.DateTimePicker开始日期.Value.Date & 标号 & " And 日期<=" & 标号 & Me.DateTimePicker结束日期.Value.Date & " 23:59:59" & 标号
            Else
                If Me.DateTimePicker开始日期.Checked Then
                    sql = sql & " And 日期>=" & 标号 & Me.DateTimePicker开始日期.Value.Date & 标号

                End If
                If Me.DateTimePicker结束日期.Checked Then
                    sql = sql & " And 日期<=" & 标号 & Me.DateTimePicker结束日期.Value.Date & 标号
                End If
            End If
            读取数据(sql)
        Catch ex As Exception
            Fun22.错误捕获(ex)
        End Try
    End Sub

    Private Sub 修改选中ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 修改选中ToolStripMenuItem.Click
        Try
            ' The ID is read from the hidden ID column of the selected row and passed to the
            ' dialog as an Integer. An error here is discarded silently.
            Dim id As String = Me.DataGridView1.CurrentRow.Cells("Column1自定义费用ID").Value.ToString
            Dim addform As New Form_自定义费用_添加
            addform.修改 = True
            addform.修改id = CInt(id)
            addform.ComboBox1状态.Text = Me.DataGridView1.CurrentRow.Cells("Column1状态").Value.ToString
            addform.DateTimePicker1日期.Value = CDate(Me.DataGridView1.CurrentRow.Cells("Column1日期").Value.ToString)
            addform.TextBox1金额.Text = Me.DataGridView1.CurrentRow.Cells("Column1金额").Value.ToString
            addform.TextBox1备注.Text = Me.DataGridView1.CurrentRow.Cells("Column1备注").Value.ToString
            If addform.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' After OK, the dialog's values are copied back into the grid cells without a
                ' reload, so the total row is not recalculated.
                Me.DataGridView1.CurrentRow.Cells("Column1状态").Value = addform.ComboBox1状态.Text
                Me.DataGridView1.CurrentRow.Cells("Column1日期").Value = addform.DateTimePicker1日期.Value
                Me.DataGridView1.CurrentRow.Cells("Column1金额").Value = addform.TextBox1金额.Text
                Me.DataGridView1.CurrentRow.Cells("Column1备注").Value = addform.TextBox1备注.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 全部清空ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 全部清空ToolStripMenuItem.Click
        Try
            ' Nothing is deleted unless the user types exactly the phrase asked for. Cancelling
            ' returns "", which does not match.
            If InputBox("警告：该操作将会清空您的所有数据且无法恢复！" & vbCrLf & "请输入：清空后确认清空", "非常危险的操作", "") = "清空后确认清空" Then
                Me.DataGridView1.Rows.Clear()
                数据库操作.运行("delete from 自定义费用")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 删除选中ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 删除选中ToolStripMenuItem.Click
        Try
            Dim id As String = Me.DataGridView1.CurrentRow.Cells("Column1自定义费用ID").Value.ToString
            数据库操作.运行("delete from 自定义费用 where 自定义费用ID=" & id)
            Me.DataGridView1.Rows.RemoveAt(Me.DataGridView1.CurrentRow.Index)
        Catch ex As Exception
            Fun22.错误捕获(ex)
        End Try
    End Sub

End Class
