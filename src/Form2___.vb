''' <summary>
''' Lists invoice records in a grid and lets the user add, edit, delete and filter them. Each
''' refresh goes through 读取数据, which appends an optional SQL condition fragment to a fixed query and
''' binds the resulting DataTable to designer-defined columns. The add button and the edit cell open
''' Form2_发票记录_添加新记录 modally and reload the list once it closes. The search button builds the
''' condition fragment from the keyword box, the two optional date pickers, the date-column combo
''' box and the invoiced checkbox.
''' </summary>
Public Class Form2_发票记录
    Private Sub Button1添加新记录_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1添加新记录.Click
        Try
            Dim form2_发票记录_添加新记录 As New Form2_发票记录_添加新记录
            form2_发票记录_添加新记录.ShowDialog()
            读取数据("")
        Catch ex As Exception

        End Try
    End Sub
    Public Sub 读取数据(ByVal str As String)
        Try
            Try
                DataGridView1.DataSource = Nothing
            Catch ex As Exception
            End Try
            ' "Where 1=1" lets every caller's fragment start with " and". For example, str = " and
            ' 是否开票=1" yields "... Where 1=1  and 是否开票=1 Order by id desc", and an empty str
            ' returns all rows, newest id first.
            Dim table As DataTable = M.数据库.查询(("Select *from [发票记录] Where 1=1 " + str + " Order by id desc"))
            Column1供应商名称.DataPropertyName = "供应商名称"
            Column1开票金额.DataPropertyName = "开票金额"
            Column1开票日期.DataPropertyName = "开票日期"
            Column1订货日期.DataPropertyName = "订货日期"
            Column1订货金额.DataPropertyName = "订货金额"
            Column1是否开票.DataPropertyName = "是否开票"
            Column1发票记录id.DataPropertyName = "发票记录id"
            Column1备注.DataPropertyName = "备注"
            DataGridView1.DataSource = table
        Catch ex As Exception
            M.错误日志.写入(ex)
        End Try
    End Sub

    Private Sub Form2_发票记录_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DateTimePicker1订货日期开始.Format = DateTimePickerFormat.Custom
            DateTimePicker1订货日期开始.CustomFormat = "yyyy-MM-dd"
            DateTimePicker1订货日期开始.Value = Date.Now.ToString("yyyy-MM-dd")

            DateTimePicker1订货日期结束.Format = DateTimePickerFormat.Custom
            DateTimePicker1订货日期结束.CustomFormat = "yyyy-MM-dd"
            DateTimePicker1订货日期结束.Value = Date.Now.ToString("yyyy-MM-dd")

            ' Only the designer columns are shown, filled through the DataPropertyName mappings
            ' set in 读取数据.
            DataGridView1.AutoGenerateColumns = False
            读取数据("")
            ComboBox1日期状态.SelectedIndex = 0
            ' The pickers start unchecked, so no date condition applies until the user ticks one.
            DateTimePicker1订货日期开始.Checked = False
            DateTimePicker1订货日期结束.Checked = False
        Catch ex As Exception
            M.错误日志.写入(ex)
        End Try
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Try
            ' Column 7 opens the editor in edit mode for the clicked record's 发票记录id, then reloads
            ' the grid.
            If (e.ColumnIndex = 7) Then
                Dim form2_发票记录_添加新记录 As New Form2_发票记录_添加新记录
                form2_发票记录_添加新记录.修改 = True
                form2_发票记录_添加新记录.修改ID = DataGridView1.CurrentRow.Cells("Column1发票记录id").Value.ToString
                form2_发票记录_添加新记录.ShowDialog()
                读取数据("")
            End If

            ' Column 8 deletes the record by id and removes just that grid row instead of
            ' reloading.
            If (e.ColumnIndex = 8) Then
                Dim id As String = DataGridView1.CurrentRow.Cells("Column1发票记录id").Value.ToString
                M.数据库.执行("delete from [发票记录] where id=" + id)
                DataGridView1.Rows.RemoveAt(e.RowIndex)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Try
            Using b As New SolidBrush(Me.DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
                Dim j As String = (e.RowIndex).ToString
                ' RowIndex is zero-based, so the first row is numbered 1 in its header.
                Dim i As Integer = Convert.ToInt32(j) + 1
                Dim i1 As String = i.ToString
                e.Graphics.DrawString(i1, e.InheritedRowStyle.Font, b, e.RowBounds.Location.X, e.RowBounds.Location.Y + 5)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox1搜索_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1搜索.Enter
        Try
            ' "ES" is the placeholder text. Entering the box clears it and switches to black text,
            ' and leaving it empty puts the grey placeholder back.
            If (TextBox1搜索.Text = "ES") Then
                TextBox1搜索.Text = ""
                TextBox1搜索.ForeColor = System.Drawing.Color.Black
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox1搜索_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1搜索.Leave
        Try
            If (TextBox1搜索.Text = "") Then
                TextBox1搜索.Text = "ES"
                TextBox1搜索.ForeColor = System.Drawing.Color.Gray
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1开始搜索_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1开始搜索.Click
        Try
            ' Date values are wrapped in single quotes, or in double quotes when the database type
            ' is MYSQL.
            Dim span As String = "'"
            If (M.数据库.数据库类型 = "MYSQL") Then
                span = """"
            End If
            Dim sql As String = ""
            ' A keyword equal to the placeholder or blank adds no name condition. Otherwise single
            ' quotes are doubled, and for MYSQL each backslash becomes four backslashes.
            If (TextBox1搜索.Text.Trim <> "ES" AndAlso TextBox1搜索.Text.Trim <> "") Then
                Dim keyword As String = TextBox1搜索.Text.Trim()
                If (M.数据库.数据库类型 = "MYSQL") Then
                    keyword = keyword.Replace("\", "\\\\")
                End If
                sql = sql + " And (供应商名称 like " + "'%" + keyword.Replace("'", "''") + "%') "

            End If
            ' The combo box text is used directly as the column name in the date comparisons.
            Dim ctime As String = ComboBox1日期状态.Text
            ' Both pickers checked gives an inclusive range. A single checked picker gives only a
            ' lower or an upper bound.
            If (DateTimePicker1订货日期开始.Checked = True AndAlso DateTimePicker1订货日期结束.Checked = True) Then
                sql = sql + " and " + ctime + ">=" + span + DateTimePicker1订货日期开始.Value + span + " and " + ctime + "<=" + span + DateTimePicker1订货日期结束.Value + span
            Else
                If (DateTimePicker1订货日期开始.Checked = True) Then
                    sql = sql + " and " + ctime + ">=" + span + DateTimePicker1订货日期开始.Value + span
                Else

                    If (DateTimePicker1订货日期结束.Checked = True) Then
                        sql = sql + " and " + ctime + "<=" + span + DateTimePicker1订货日期结束.Value + span
                    End If
                End If
            End If

            ' Ticking the checkbox limits results to rows where 是否开票 is 1.
            If (CheckBox1是否开票.Checked = True) Then
                sql = sql + " and 是否开票=1"
            End If
            读取数据(sql)
        Catch ex As Exception
        End Try
    End Sub
End Class
