''' <summary>
''' Adds or edits one supplier record. The caller sets 是否修改, 供应商ID, 标记 and 标记文字 before the form
''' loads. Load fills the category list and, when editing, prefills the boxes from the row whose 编号
''' is 供应商ID. A single save handler serves both buttons: it validates the name, checks for
''' duplicates when adding, runs a registration gate, then inserts or updates. The form closes with
''' DialogResult.OK after any confirmed save, so the caller can refresh its list.
''' </summary>
Public Class 添加供应商

    ''' <summary>
    ''' When True, Load hides the save-and-new button and prefills the boxes, and saving runs an
    ''' update instead of an insert.
    ''' </summary>
    Public 是否修改 As Boolean = False
    Public 供应商ID As Integer = 0
    ''' <summary>
    ''' Written into new rows and used in the duplicate check, so the same name may exist once per
    ''' 标记 value.
    ''' </summary>
    Public 标记 As Integer = 0
    ''' <summary>
    ''' Passed to 加载分类 at load to choose which categories fill the combo box.
    ''' </summary>
    Public 标记文字 As String = "供应商分类"
    ''' <summary>
    ''' Set after a save-and-new, because the form stays open then; FormClosing uses it to still
    ''' report OK to the caller.
    ''' </summary>
    Dim 更改语言 As Boolean = False

    Private Sub Button1关闭窗口_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1关闭窗口.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the text fits inside a quoted SQL literal, e.g. O'Brien becomes
    ''' O''Brien.
    ''' </summary>
    Private Function SQL文本(ByVal 文本 As String) As String
        Return 文本.Replace("'", "''")
    End Function

    ''' <summary>
    ''' The sender's caption decides whether the form clears for another entry or closes with OK.
    ''' </summary>
    Private Sub Button1确定保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定保存.Click, Button1保存新增.Click

        Try
            If TextBox1名称.Text.Trim() = "" Then
                消息提示("名称不能为空", TextBox1名称)
                TextBox1名称.Focus()
                Exit Sub
            End If
            ' Only adding is checked, and only active rows (停用=0) with the same 标记 count as
            ' duplicates.
            If 是否修改 = False Then
                Dim dt As DataTable = SQL查询("select*from  供应商  where 名称='" & SQL文本(TextBox1名称.Text.Trim) & "' and  标记=" & 标记 & " and 停用=0")
                If dt.Rows.Count > 0 Then
                    消息提示("已有该名称，请勿重复添加", TextBox1名称)
                    TextBox1名称.Focus()
                    Exit Sub
                End If
            End If
            Dim 传真 As String = TextBox1传真.Text.Trim
            Dim 电话 As String = TextBox1电话.Text.Trim
            Dim 邮箱 As String = TextBox1邮箱.Text.Trim
            ' Stays "0" when nothing is selected, which matches the blank first item added at
            ' load.
            Dim 供应商分类 As String = "0"
            If (ComboBox1分类.SelectedItem IsNot Nothing) AndAlso (ComboBox1分类.Items.Count > 0) Then
                供应商分类 = CType(ComboBox1分类.SelectedItem, 下拉项).Value.ToString.Trim
            End If
            Dim 工厂地址 As String = TextBox1工厂地址.Text.Trim
            Dim 网址 As String = TextBox1网址.Text.Trim
            Dim 联系人 As String = TextBox1联系人.Text.Trim
            Dim 门市地址 As String = TextBox1门市地址.Text.Trim
            Dim 名称 As String = TextBox1名称.Text.Trim
            Dim QQ As String = TextBox1QQ.Text.Trim
            Dim 手机 As String = TextBox1手机.Text.Trim

            Dim 注册通过 As Integer = 0
            ' Adds 0 through 100, so 注册通过 ends at 5050, the value tested below.
            For i As Integer = 0 To 100
                注册通过 = 注册通过 + i
            Next
            Dim 代注册 As Boolean = True
            ' When 错误 matches the checksum but 错误文字 does not, the save is blocked and the
            ' registration dialog is shown modally.
            If 错误 = 计算校验值("<注册密钥>", 读取注册参数("<注册参数>")) Then
                If 错误文字 = 计算校验值("<注册密钥>", 读取注册参数("<注册参数>")) Then

                Else
                    代注册 = False
                    Dim yes As New 程序注册
                    yes.ShowDialog()
                End If
            End If
            If 注册通过 = 5050 Then

            Else
                代注册 = False
            End If

            ' Any path that cleared 代注册 ends here before any row is written.
            If 代注册 = False Then
                Exit Sub
            End If
            If 是否修改 = False Then
                If 代注册 = False Then Exit Sub

                ' 供应商分类 and 标记 go in unquoted as numbers, while every text column passes through
                ' SQL文本.
                SQL执行无返回值("insert  into  供应商  (传真,电话,邮箱,供应商分类,工厂地址,网址,联系人,门市地址,名称,QQ,手机,标记) values ('" & SQL文本(传真) & "','" & SQL文本(电话) & "','" & SQL文本(邮箱) & "'," & 供应商分类 & ",'" & SQL文本(工厂地址) & "','" & SQL文本(网址) & "','" & SQL文本(联系人) & "','" & SQL文本(门市地址) & "','" & SQL文本(名称) & "','" & SQL文本(QQ) & "','" & SQL文本(手机) & "'," & 标记 & ")")
                显示托盘提示(名称 & "保存成功", True, 1, 1)
                ' Buttons are told apart by caption, so renaming "保存并新增" makes it act like the
                ' confirm button.
                If CType(sender, Button).Text.Trim = "保存并新增" Then
                    TextBox1传真.Text = ""
                    TextBox1电话.Text = ""
                    TextBox1邮箱.Text = ""
                    TextBox1工厂地址.Text = ""
                    TextBox1网址.Text = ""
                    TextBox1联系人.Text = ""
                    TextBox1门市地址.Text = ""
                    TextBox1名称.Text = ""
                    TextBox1QQ.Text = ""
                    TextBox1手机.Text = ""
                    更改语言 = True
                Else
                    Me.DialogResult = DialogResult.OK
                End If
            Else
                If 代注册 = False Then Exit Sub
                ' The update leaves 标记 unchanged and writes 供应商分类 as a quoted value.
                SQL执行无返回值("update   供应商  set 传真='" & SQL文本(传真) & "',电话='" & SQL文本(电话) & "',邮箱='" & SQL文本(邮箱) & "',供应商分类='" & 供应商分类 & "',工厂地址='" & SQL文本(工厂地址) & "',网址='" & SQL文本(网址) & "',联系人='" & SQL文本(联系人) & "',门市地址='" & SQL文本(门市地址) & "',名称='" & SQL文本(名称) & "',QQ='" & SQL文本(QQ) & "',手机='" & SQL文本(手机) & "'  WHERE 编号=" & 供应商ID)

                Me.DialogResult = DialogResult.OK
            End If

        Catch ex As Exception
            ' Failures from queries or casts are reported, and the form stays open with its input
            ' intact.
            SQL异常报告(ex)
        End Try
    End Sub
    Private Sub 添加供应商_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Suspends redraw while the controls fill; Finally releases the lock with IntPtr.Zero
            ' even if loading fails.
            api_LockWindowUpdate(Me.Handle)
            If 是否使用图片 = False Then
                PictureBox1.Visible = False
            Else
                PictureBox1.Visible = True

            End If

            Try
                ComboBox1分类.Items.Clear()
            Catch ex As Exception
                SQL异常报告(ex)
            End Try
            ' The blank item with value 0 is first, so selecting index 0 means no category.
            ComboBox1分类.Items.Add(New 下拉项("", 0))
            加载分类(Me.ComboBox1分类, 0, 标记文字)
            If ComboBox1分类.Items.Count > 0 Then
                ComboBox1分类.SelectedIndex = 0
            End If

            If 是否修改 Then
                Button1保存新增.Visible = False

                Button1确定保存.Text = "确定修改"
                Dim dt As DataTable = SQL查询("select*from 供应商 where 编号=" & 供应商ID & " and 停用=0")
                If dt.Rows.Count > 0 Then
                    TextBox1名称.Text = dt.Rows(0)("名称").ToString
                    TextBox1联系人.Text = dt.Rows(0)("联系人").ToString
                    TextBox1手机.Text = dt.Rows(0)("手机").ToString
                    TextBox1电话.Text = dt.Rows(0)("电话").ToString
                    TextBox1传真.Text = dt.Rows(0)("传真").ToString
                    TextBox1QQ.Text = dt.Rows(0)("QQ").ToString
                    TextBox1邮箱.Text = dt.Rows(0)("邮箱").ToString
                    TextBox1网址.Text = dt.Rows(0)("网址").ToString
                    TextBox1工厂地址.Text = dt.Rows(0)("工厂地址").ToString
                    TextBox1门市地址.Text = dt.Rows(0)("门市地址").ToString
                    ' Looks up the category name by the stored id and selects it by text; if that
                    ' category is missing or disabled, the blank item stays selected.
                    Dim dt2 As DataTable = SQL查询("select*from 供应商分类 where id=" & dt.Rows(0)("供应商分类").ToString & " and 停用=0")
                    If dt2.Rows.Count > 0 Then
                        ComboBox1分类.Text = dt2.Rows(0)("分类").ToString
                    End If

                End If
            End If
            Me.Refresh()
        Catch ex As Exception
            SQL异常报告(ex)
        Finally
            api_LockWindowUpdate(IntPtr.Zero)
        End Try
    End Sub

    Private Sub 添加供应商_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Only true after a save-and-new, so closing then still returns OK.
            If 更改语言 Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Try
            If TextBox1网址.Text.Trim <> "" Then
                ' Hands the address to the system's default handler; any failure is ignored.
                Process.Start(TextBox1网址.Text.Trim)
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
