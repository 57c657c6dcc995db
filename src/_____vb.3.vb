' Validates entry fields on this form as focus leaves them, and lets each group's select-all
' checkbox tick or clear its four related checkboxes at once. The password handler compares the
' two password boxes. The name handler queries the 员工 table through GetDataTable to reject a name
' that already exists, but only while 员工是否修改 is False. A failed check shows MaxMessageBox beside
' the offending box, which then regains focus. Every handler wraps its work in Try and passes any
' exception to MessageException.
Imports System.Windows.Forms

Partial Public Class 添加操作员vb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The confirmation check runs only when the password box has non-blank text. Both values are
    ''' trimmed before comparing, so "abc " matches "abc". A blank or mismatched confirmation
    ''' refocuses the confirm box, keeping the user there.
    ''' </summary>
    Private Sub TextBox1确定密码_Leave(sender As Object, e As EventArgs) Handles TextBox1确定密码.Leave
        Try
            If TextBox1密码.Text.Trim <> "" Then
                If TextBox1确定密码.Text.Trim = "" Then
                    MaxMessageBox("请输入确定密码", TextBox1确定密码)
                    TextBox1确定密码.Focus()
                    Exit Sub
                ElseIf TextBox1确定密码.Text.Trim <> TextBox1密码.Text.Trim Then
                    MaxMessageBox("两次密码不一致", TextBox1确定密码)
                    TextBox1确定密码.Focus()
                End If
            End If

        Catch ex As Exception
            MessageException(ex)
        End Try
    End Sub

    Private Sub TextBox1姓名_Leave(sender As Object, e As EventArgs) Handles TextBox1姓名.Leave
        Try
            ' While 员工是否修改 is True, the lookup is skipped, so an unchanged existing name is not
            ' reported as a duplicate.
            If 员工是否修改 = False Then
                Dim name As String = TextBox1姓名.Text.Trim
                ' Single quotes are doubled so that a name like O'Neil stays inside the SQL
                ' literal. Any returned row means the name is taken; a blank name still runs the
                ' query with an empty value.
                Dim table As DataTable = GetDataTable("select * from 员工 where 员工姓名='" & name.Replace("'", "''") & "'")
                If table.Rows.Count > 0 Then
                    MaxMessageBox(name & "员工已存在", TextBox1姓名)
                    ' Selecting the text leaves the duplicate highlighted, so typing replaces it.
                    TextBox1姓名.Focus()
                    TextBox1姓名.SelectAll()
                    TextBox1姓名.Focus()
                End If
            End If
        Catch ex As Exception
            MessageException(ex)
        End Try
    End Sub


    Private Sub CheckBox1员工全选_Click(sender As Object, e As EventArgs) Handles CheckBox1员工全选.Click
        Try
            ' This handles Click, so Checked already reflects the click. Setting the four boxes in
            ' code raises no Click and does not re-enter this handler. Unticking one child never
            ' clears the select-all box.
            Dim jy As Boolean = DirectCast(sender, CheckBox).Checked
            CheckBox1员工添加.Checked = jy
            CheckBox1员工查看.Checked = jy
            CheckBox1员工修改.Checked = jy
            CheckBox1员工删除.Checked = jy
        Catch ex As Exception
            MessageException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The same mirroring pattern applies to the 分类信息 group.
    ''' </summary>
    Private Sub CheckBox1分类信息全选_Click(sender As Object, e As EventArgs) Handles CheckBox1分类信息全选.Click
        Try
            Dim jy As Boolean = DirectCast(sender, CheckBox).Checked
            CheckBox1分类信息1.Checked = jy
            CheckBox1分类信息2.Checked = jy
            CheckBox1分类信息3.Checked = jy
            CheckBox1分类信息4.Checked = jy
        Catch ex As Exception
            MessageException(ex)
        End Try
    End Sub

    Private Sub CheckBox1供应商全选_Click(sender As Object, e As EventArgs) Handles CheckBox1供应商全选.Click
        Try
            Dim jy As Boolean = DirectCast(sender, CheckBox).Checked
            CheckBox2供应商1.Checked = jy
            CheckBox2供应商2.Checked = jy
            CheckBox2供应商3.Checked = jy
            CheckBox2供应商4.Checked = jy
        Catch ex As Exception
            MessageException(ex)
        End Try
    End Sub

    Private Sub CheckBox2商品中心全选_Click(sender As Object, e As EventArgs) Handles CheckBox2商品中心全选.Click
        Try
            Dim jy As Boolean = DirectCast(sender, CheckBox).Checked
            CheckBox2商品中心1.Checked = jy
            CheckBox2商品中心2.Checked = jy
            CheckBox2商品中心3.Checked = jy
            CheckBox2商品中心4.Checked = jy
        Catch ex As Exception
            MessageException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Although its name uses 选择 rather than 全选, this handler behaves like the other select-all
    ''' handlers.
    ''' </summary>
    Private Sub CheckBox2入库选择_Click(sender As Object, e As EventArgs) Handles CheckBox2入库选择.Click
        Try
            Dim jy As Boolean = DirectCast(sender, CheckBox).Checked
            CheckBox2入库1.Checked = jy
            CheckBox2入库2.Checked = jy
            CheckBox2入库3.Checked = jy
            CheckBox2入库4.Checked = jy
        Catch ex As Exception
            MessageException(ex)
        End Try
    End Sub

    Private Sub CheckBox2出库全选_Click(sender As Object, e As EventArgs) Handles CheckBox2出库全选.Click
        Try
            Dim jy As Boolean = DirectCast(sender, CheckBox).Checked
            CheckBox2出库1.Checked = jy
            CheckBox2出库2.Checked = jy
            CheckBox2出库3.Checked = jy
            CheckBox2出库4.Checked = jy
        Catch ex As Exception
            MessageException(ex)
        End Try
    End Sub

    Private Sub CheckBox2汇总全选_Click(sender As Object, e As EventArgs) Handles CheckBox2汇总全选.Click
        Try
            Dim jy As Boolean = DirectCast(sender, CheckBox).Checked
            CheckBox2汇总1.Checked = jy
            CheckBox2汇总2.Checked = jy
            CheckBox2汇总3.Checked = jy
            CheckBox2汇总4.Checked = jy
        Catch ex As Exception
            MessageException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The last group follows the same four-box mirroring.
    ''' </summary>
    Private Sub CheckBox2程序设置全选_Click(sender As Object, e As EventArgs) Handles CheckBox2程序设置全选.Click
        Try
            Dim jy As Boolean = DirectCast(sender, CheckBox).Checked
            CheckBox2程序设置1.Checked = jy
            CheckBox2程序设置2.Checked = jy
            CheckBox2程序设置3.Checked = jy
            CheckBox2程序设置4.Checked = jy
        Catch ex As Exception
            MessageException(ex)
        End Try
    End Sub

End Class
