''' <summary>
''' Keeps a list of records in the database table named by 表名, with one text column named by 字段 plus
''' 排序 and 加入时间, and shows it in a grid. On load, 读取数据 binds the grid. The save button inserts a new
''' row, or updates the row picked through the grid's edit column. The delete column removes a row
''' from both the table and the grid. panduan and ID刚才操作的物品ID carry the edit choice from the grid
''' click to the save. 表名 and 字段 must be set before the form loads, since the query and the column
''' bindings are built from them.
''' </summary>
Public Class Form2_领料人
    Public 表名 As String = ""
    Public 字段 As String = "姓名"
    ''' <summary>
    ''' False makes the next save an insert. True makes it update the row whose ID is held in
    ''' ID刚才操作的物品ID. Both are reset after a successful update.
    ''' </summary>
    Dim panduan As Boolean = False
    Dim ID刚才操作的物品ID As Integer = 0
    Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。

    End Sub

    Private Sub Form2_领料人_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only the designer's columns are shown, bound by the DataPropertyName values set in
            ' 读取数据.
            DataGridView1.AutoGenerateColumns = False
            读取数据()
        Catch ex As Exception
            小助手.日志写入.写入(ex)
        End Try
    End Sub
    Public Sub 读取数据()
        Try
            DataGridView1.DataSource = Nothing
            ' Rows are sorted by 排序 ascending, then by newest 加入时间 first.
            Dim tempdt As DataTable = pubkj.数据库处理.查询数据(代码库.数据库.sql_select_ + 表名 + " order by 排序,加入时间 desc")
            ' The key column is the table name plus "ID", so 表名 "领料人" binds to 领料人ID.
            Me.Column1ID.DataPropertyName = 表名 + "ID"
            Me.Column1姓名.DataPropertyName = 字段
            Me.Column1排序.DataPropertyName = "排序"

            DataGridView1.DataSource = tempdt
        Catch ex As Exception
            小助手.日志写入.写入(ex)
        End Try
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Try
            ' The bounds are 4 pixels narrower than the header, so the right-aligned number stays
            ' off its edge. Row index 0 is drawn as "1".
            Dim headerBounds As New Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, Me.DataGridView1.RowHeadersWidth - 4, e.RowBounds.Height)
            TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), Me.DataGridView1.RowHeadersDefaultCellStyle.Font, headerBounds, Me.DataGridView1.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1确定保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定保存.Click
        Try
            Dim 要保存的值 As String = ""
            If TextBox姓名.Text.Trim = "" Then
                MsgBox(字段 + "不能为空！")
                TextBox姓名.Focus()
                Exit Sub
            Else
                要保存的值 = TextBox姓名.Text.Trim
            End If

            If TextBox排序.Text.Trim = "" Then
                ' A blank order becomes 1. Non-numeric text makes CInt throw, which is logged, and
                ' nothing is saved.
                TextBox排序.Text = "1"
            End If
            Dim pai As Integer = CInt(TextBox排序.Text)


            If panduan = False Then
                ' Single quotes are doubled so they stay literal in the SQL, so O'Neil becomes
                ' 'O''Neil'.
                If pubkj.数据库处理.更新数据(代码库.数据库.sql_insertinto_ + 表名 + " (" + 字段 + ",排序) values('" + 要保存的值.Replace("'", "''") + "'," + CStr(pai) + ")") Then
                    TextBox姓名.Text = ""
                    读取数据()
                    ' The order box moves one step forward, so a record saved with 3 leaves 4 for
                    ' the next one.
                    TextBox排序.Text = CStr(pai + 1)
                End If
            Else
                ' The update also resets 加入时间 to the server's current time.
                If pubkj.数据库处理.更新数据(代码库.数据库.sql_update_ + 表名 + " set " + 字段 + "='" + 要保存的值.Replace("'", "''") + "',排序=" + CStr(pai) + ",加入时间=getdate() where " + 表名 + "ID=" + CStr(ID刚才操作的物品ID)) Then
                    TextBox姓名.Text = ""

                    ' The grid row is updated in place rather than reloaded; the row is found by
                    ' the ID whose 修改 was clicked.
                    For Each r As DataGridViewRow In DataGridView1.Rows
                        If Not r.IsNewRow AndAlso CInt(r.Cells("Column1ID").Value) = ID刚才操作的物品ID Then
                            r.Cells("Column1姓名").Value = 要保存的值
                            r.Cells("Column1排序").Value = pai
                        End If
                    Next

                    panduan = False
                    ID刚才操作的物品ID = 0
                End If
            End If

        Catch ex As Exception
            小助手.日志写入.写入(ex)
        End Try
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Try
            ' Column 2 starts an edit and column 3 deletes. These indexes follow the designer's
            ' column order.
            If e.ColumnIndex = 2 Then
                panduan = True
                ' Values are read from the current row into the text boxes, so the next save
                ' updates that ID.
                ID刚才操作的物品ID = CInt(DataGridView1.CurrentRow.Cells("Column1ID").Value)
                TextBox姓名.Text = CStr(DataGridView1.CurrentRow.Cells("Column1姓名").Value)
                TextBox排序.Text = CStr(DataGridView1.CurrentRow.Cells("Column1排序").Value)
            End If

            If e.ColumnIndex = 3 AndAlso MsgBox("确定要删除这条记录吗？", MsgBoxStyle.YesNo, "删除提示") = MsgBoxResult.Yes Then
                Dim idd As Integer = CInt(DataGridView1.CurrentRow.Cells("Column1ID").Value)
                If pubkj.数据库处理.更新数据(代码库.数据库.sql_delete_ + 表名 + " where " + 表名 + "ID=" + CStr(idd)) Then
                    ' Only after the delete succeeds is the row taken out of the grid, without a
                    ' reload.
                    DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
                End If
            End If
        Catch sss As Exception
            小助手.日志写入.写入(sss)
        End Try
    End Sub

    Private Sub TextBox姓名_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox姓名.KeyPress
        Try
            ' Pressing Enter saves. The handler never reads its arguments, so passing Nothing is
            ' enough.
            If e.KeyChar = ControlChars.Cr Then
                Button1确定保存_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
