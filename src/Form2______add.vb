''' <summary>
''' Dialog that creates or edits a row in the 订单组 table, holding a name, a remark and a slash-joined
''' list of order numbers from the list box. To edit an existing row, the caller sets 修改 and 修改ID
''' before showing the form. DialogResult becomes OK only after a successful save.
''' </summary>
Public Class Form2_合并订单_add
    ''' <summary>
    ''' When True, Load fills the fields from row 修改ID, and saving runs an update instead of an
    ''' insert.
    ''' </summary>
    Public 修改 As Boolean = False
    Public 修改ID As Int32 = 0
    Private Sub Button1添加单号_Click(sender As Object, e As EventArgs) Handles Button1添加单号.Click
        Try
            Dim frm As New Form2_合并订单_选择单号()
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The picker returns order numbers joined by "/". For example, "A1/ /A2/A1" adds
                ' A1 and A2 once each, skipping blank pieces and numbers already listed.
                Dim so As String() = frm.返回订单.Split("/")
                For i = 0 To so.Length - 1
                    If so(i).Trim <> "" Then
                        If Not (ListBox1单号.Items.Contains(so(i).Trim)) Then
                            ListBox1单号.Items.Add(so(i).Trim)
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            Logging.ErrorLog.Write(ex)
        End Try
    End Sub

    Private Sub Button1确定保存_Click(sender As Object, e As EventArgs) Handles Button1确定保存.Click
        Try
            Dim 订单编号列表 As String = ""
            If TextBox1名称.Text.Trim = "" Then
                MsgBox("请输入名称!") : TextBox1名称.Focus() : Exit Sub
            End If
            ' Items are joined with "/" in list order, the same format Load splits. For example,
            ' items A1 and A2 give "A1/A2".
            If ListBox1单号.Items.Count > 0 Then
                For i = 0 To ListBox1单号.Items.Count - 1
                    If 订单编号列表.Trim = "" Then
                        订单编号列表 = ListBox1单号.Items.Item(i)
                    Else
                        订单编号列表 = 订单编号列表 & "/" & ListBox1单号.Items.Item(i)
                    End If
                Next
            Else
                MsgBox("请添加订单!")
                ' With no orders, the picker opens right away, but the save does not continue
                ' afterwards; the user must press save again.
                Button1添加单号_Click(Button1添加单号, Nothing)
                Exit Sub
            End If

            Dim sql As String
            If 修改 = True Then
                ' Single quotes are doubled so that text containing apostrophes stays inside the
                ' SQL string literals.
                sql = "update [订单组] set 组名='" & TextBox1名称.Text.Trim.Replace("'", "''") & "',备注='" & TextBox1备注.Text.Trim.Replace("'", "''") & "' , 订单编号列表= '" & 订单编号列表.Replace("'", "''") & "' where id=" & 修改ID
                If DataAccess.DbHelper.DATA_SOURCE = "云" Then
                    sql = "update [订单组] set 组名='" & TextBox1名称.Text.Trim.Replace("'", "''") & "',备注='" & TextBox1备注.Text.Trim.Replace("'", "''") & "' , 订单编号列表= '" & 订单编号列表.Replace("'", "''") & "' where id=" & 修改ID
                End If
                If DataAccess.DbHelper.ExecuteSql(sql) Then
                    MsgBox("保存成功!")
                Else
                    ' On failure the dialog stays open with DialogResult unset, so the user can
                    ' retry.
                    Exit Sub
                End If
            Else

                ' The creation time is written as local time in "yyyy-MM-dd HH:mm:ss" text.
                sql = "insert into [订单组](组名,备注,创建时间,订单编号列表)values('" & TextBox1名称.Text.Trim.Replace("'", "''") & "','" & TextBox1备注.Text.Trim.Replace("'", "''") & "','" & Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & "','" & 订单编号列表.Replace("'", "''") & "') "
                If DataAccess.DbHelper.DATA_SOURCE = "云" Then
                    sql = "insert into [订单组](组名,备注,创建时间,订单编号列表)values('" & TextBox1名称.Text.Trim.Replace("'", "''") & "','" & TextBox1备注.Text.Trim.Replace("'", "''") & "','" & Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & "','" & 订单编号列表.Replace("'", "''") & "') "
                End If
                If DataAccess.DbHelper.ExecuteSql(sql) Then
                    MsgBox("新建订单组成功!")
                Else
                    Exit Sub
                End If
            End If

            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Logging.ErrorLog.Write(ex)
        End Try

    End Sub

    Private Sub 删除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 删除ToolStripMenuItem.Click
        Try
            ' Removes only the selected item and does nothing when no item is selected.
            If ListBox1单号.SelectedIndex >= 0 Then ListBox1单号.Items.RemoveAt(ListBox1单号.SelectedIndex)
        Catch ex As Exception
            Logging.ErrorLog.Write(ex)
        End Try
    End Sub

    Private Sub Form2_合并订单_add_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Loads only when editing with a positive id; if no row matches, the form stays empty.
            If 修改 = True And 修改ID > 0 Then
                Dim DT_XS As DataTable = DataAccess.DbHelper.GetDataTable("select * from [订单组] where id=" & 修改ID)
                If DT_XS.Rows.Count > 0 Then
                    TextBox1名称.Text = DT_XS.Rows(0).Item("组名").ToString
                    TextBox1备注.Text = DT_XS.Rows(0).Item("备注").ToString

                    ' Pieces are added without trimming or de-duplication, unlike in Button1添加单号.
                    ' An empty stored list adds one empty item.
                    Dim so As String() = DT_XS.Rows(0).Item("订单编号列表").ToString.Split("/")
                    For i = 0 To so.Length - 1
                        ListBox1单号.Items.Add(so(i))
                    Next
                End If
            End If
        Catch ex As Exception
            Logging.ErrorLog.Write(ex)
        End Try
    End Sub
End Class
