' Part of a product form that browses, edits, deletes and picks rows of 商品表 through a grid, with a
' second tab for editing. Editing reads the chosen id into 被选ID, refills the unit, spec and
' category drop-downs, and copies the row into the second tab's fields and picture box.
' Double-clicking a row either starts that edit or, when 商品选择 is set, appends the row id to a
' comma-separated pending list. The search-category drop-down builds a query or an empty filter
' into 搜索分类id and hands it to 读取数据, but only after 装载页面完成 is True.
Partial Public Class 产品选择
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gates the search-category handler so selection changes made before loading is complete do
    ''' not trigger a reload.
    ''' </summary>
    Dim 装载页面完成 As Boolean
    Dim 编辑商品开关 As Boolean
    ''' <summary>
    ''' Id of the product being edited, taken from the grid's current row or from 报警入库id when that
    ''' is nonzero.
    ''' </summary>
    Dim 被选ID As Integer
    Dim picx As Integer
    ''' <summary>
    ''' Holds either an empty string, for all products, or a full SELECT statement that 读取数据 runs.
    ''' </summary>
    Dim 搜索分类id As String

    Private Sub Button1管理_Click(sender As System.Object, e As System.EventArgs) Handles Button1管理.Click
        Try
            If 判断权限任意(0, 分类管理权限) = False Then Exit Sub
            Dim frm = New 产品分类
            frm.ShowDialog()
            Try
                ' After the category dialog closes, the three drop-downs are emptied and then
                ' refilled, so any change made in the dialog shows up.
                ComboBox1单位.Items.Clear()
                ComboBox1规格.Items.Clear()
                ComboBox1类别.Items.Clear()
            Catch ex As Exception
                报错(ex)
            End Try
            加载分类下拉(Me.ComboBox1单位, 0, "单位")
            加载分类下拉(Me.ComboBox1规格, 0, "规格")
            加载分类下拉(Me.ComboBox1类别, 0, "类别")
            读取分类()
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub

    Private Sub TextBox1编码_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1编码.KeyPress, TextBox1助记码.KeyPress, TextBox1条码.KeyPress, TextBox1单价.KeyPress
        Try
            ' Full-width digits ０ to ９ typed into code, mnemonic, barcode or price boxes are
            ' replaced by the result of GetSingleCharacter before the key reaches the box.
            If e.KeyChar >= "０"c AndAlso e.KeyChar <= "９"c Then e.KeyChar = GetSingleCharacter(e.KeyChar)
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub

    Private Sub CheckBox1检测同名_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox1检测同名.Click
        Try
            ' The checkbox state is saved to 系统设置 as soon as it is clicked, and errors are ignored
            ' without a message.
            SqlUPDATESingle("系统设置", "检测同名", CheckBox1检测同名.Checked, SqlStrAndReads)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 删除全部商品ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 删除全部商品ToolStripMenuItem.Click
        Try
            If 判断权限任意(3, 商品管理权限) = False Then Exit Sub
            ' The grid is cleared and the whole table deleted only when the typed text exactly
            ' matches the fixed literal; a cancelled prompt returns an empty string and does
            ' nothing.
            If InputBox("请输入管理员密码,确定删除全部商品", "敏感操作提示") = "ADMIN_PASSWORD" Then
                DataGridView1.Rows.Clear()
                执行SQL("delete from 商品表")
            End If
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub

    Private Sub 删除选中商品ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 删除选中商品ToolStripMenuItem.Click
        Try
            If 判断权限任意(3, 商品管理权限) = False Then Exit Sub
            If MsgBox("确定要删除选中的商品？", MsgBoxStyle.YesNo, "敏感操作提示") = MsgBoxResult.Yes Then
                PictureBox3删除.Visible = True
                删除选中线程()
            End If
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub

    Public Sub 删除选中线程()
        Try
            ' With several rows selected, each id is deleted separately; with one row, the id
            ' comes from CurrentRow instead.
            Dim title = DataGridView1.SelectedRows.Count
            If title > 1 Then
                ' The loop counts down because each RemoveAt shrinks SelectedRows. With 3
                ' selected, it reads index 2, then 1, then 0, and each stays valid.
                For i As Integer = title To 1 Step -1
                    Dim id As String = DataGridView1.SelectedRows(i - 1).Cells("id").Value.ToString
                    ' A row with an empty id is left in the grid and no SQL is run for it.
                    If id.ToString <> "" Then
                        执行SQL("delete from 商品表 where id=" + id)
                        DataGridView1.Rows.RemoveAt(DataGridView1.SelectedRows(i - 1).Index)
                    End If
                Next
            Else
                Dim id As Integer = DataGridView1.CurrentRow.Cells("id").Value.ToString
                执行SQL("delete from 商品表 where id=" & id)
                DataGridView1.Rows.RemoveAt(DataGridView1.SelectedRows(0).Index)
            End If
            PictureBox3删除.Visible = False
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub

    Private Sub 修改选中商品ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 修改选中商品ToolStripMenuItem.Click
        Try
            If 判断权限任意(2, 商品管理权限) = False Then Exit Sub
            ' A nonzero 报警入库id takes priority over the grid selection as the record to edit.
            If 报警入库id = 0 Then
                被选ID = DataGridView1.CurrentRow.Cells("id").Value.ToString
            Else
                被选ID = 报警入库id
            End If
            ' The search filters are cleared before the drop-downs are reloaded with parent 0.
            TextBox搜索类别.Text = ""
            TextBox搜索单位.Text = ""
            TextBox搜索规格.Text = ""
            加载分类下拉(Me.ComboBox1单位, 0, "单位")
            加载分类下拉(Me.ComboBox1规格, 0, "规格")
            加载分类下拉(Me.ComboBox1类别, 0, "类别")
            Dim dt = 查询数据("select * from 商品表 where id=" & 被选ID)
            If dt.Rows.Count > 0 Then
                TextBox1商品名称.Text = dt.Rows(0)("名称").ToString
                TextBox1编码.Text = dt.Rows(0)("编码").ToString
                ' Prices are parsed as Double and shown with the zxw2xs format; a non-numeric
                ' value throws and skips the rest of the fill.
                TextBox1单价.Text = Convert.ToDouble(dt.Rows(0)("单价").ToString()).ToString(zxw2xs)
                TextBox1出库价.Text = Convert.ToDouble(dt.Rows(0)("出库价").ToString()).ToString(zxw2xs)
                TextBox1助记码.Text = dt.Rows(0)("助记码").ToString
                TextBox1条码.Text = dt.Rows(0)("条码").ToString
                TextBox1备注.Text = dt.Rows(0)("备注").ToString
                TextBox1库存.Text = dt.Rows(0)("库存").ToString
                TextBox1自定义1.Text = dt.Rows(0)("自定义1").ToString
                TextBox1自定义2.Text = dt.Rows(0)("自定义2").ToString
                TextBox1自定义3.Text = dt.Rows(0)("自定义3").ToString
                TextBox1自定义4.Text = dt.Rows(0)("自定义4").ToString
                TextBox1自定义5.Text = dt.Rows(0)("自定义5").ToString
                TextBox1自定义6.Text = dt.Rows(0)("自定义6").ToString
                Try
                    TextBox1产品图片地址.Text = dt.Rows(0)("图片地址").ToString
                    ' When the stored path is blank or no file exists under 基础设置, and only when
                    ' 公司人员 is "066", the image comes from the 图片内容 bytes. If those cannot be read,
                    ' the getpictureNullBitmap result is used. The image is then written to that
                    ' path.
                    If dt.Rows(0)("图片地址").ToString.Trim = "" OrElse Not My.Computer.FileSystem.FileExists(基础设置 + dt.Rows(0)("图片地址").ToString) Then
                        If 公司人员 = "066" Then
                            TextBox1产品图片地址.Text = "图片为数据库存储"
                            TextBox1产品图片地址.Enabled = False
                            Dim 图片 As Image = getpictureNullBitmap()
                            Try
                                图片 = byteToImage(dt.Rows(0)("图片内容"))
                            Catch ex As Exception
                            End Try
                            PictureBox1产品图片地址.Image = 图片
                            图片.Save(基础设置 + dt.Rows(0)("图片地址").ToString)
                        End If
                    Else
                        PictureBox1产品图片地址.Image = Image.FromFile(基础设置 + dt.Rows(0)("图片地址").ToString)
                    End If
                Catch ex As Exception
                    报错(ex)
                End Try

                If 库存管理 = "手动" Then
                Else
                    ' Stock can be typed only when 库存管理 is "手动"; otherwise the box becomes
                    ' read-only, and nothing here makes it writable again.
                    TextBox1库存.ReadOnly = True
                End If
                Try
                    ' The text is converted implicitly to the control's Decimal value. A value
                    ' outside the control's range throws, and because the outer Try catches it,
                    ' the unit and category matching below is skipped as well.
                    NumericUpDown1报警数.Value = dt.Rows(0)("报警数").ToString
                    Try
                        ' Each drop-down item is matched by its ComboboxItem.Value against the
                        ' stored id. The spec loop stops at the first match, while the unit and
                        ' category loops keep going, so the last match wins.
                        For i As Integer = 0 To ComboBox1规格.Items.Count - 1
                            If Not ComboBox1规格.Items(i) Is Nothing Then
                                If CType(ComboBox1规格.Items(i), ComboboxItem).Value = dt.Rows(0)("规格").ToString Then
                                    ComboBox1规格.SelectedIndex = i
                                    Exit For
                                End If
                            End If
                        Next
                    Catch ex As Exception
                        报错(ex)
                    End Try
                    Try
                        For i As Integer = 0 To ComboBox1单位.Items.Count - 1
                            If Not ComboBox1单位.Items(i) Is Nothing Then
                                If CType(ComboBox1单位.Items(i), ComboboxItem).Value = dt.Rows(0)("单位").ToString Then
                                    ComboBox1单位.SelectedIndex = i
                                End If
                            End If
                        Next
                    Catch ex As Exception
                        报错(ex)
                    End Try
                    For i As Integer = 0 To ComboBox1类别.Items.Count - 1
                        If Not ComboBox1类别.Items(i) Is Nothing Then
                            If CType(ComboBox1类别.Items(i), ComboboxItem).Value = dt.Rows(0)("类别").ToString Then
                                ComboBox1类别.SelectedIndex = i
                            End If
                        End If
                    Next
                Catch ex As Exception
                    报错(ex)
                End Try
                编辑商品开关 = True
                ' In edit mode the code prefix box is disabled, and the tab and button captions
                ' switch to their edit versions.
                TextBox1编码前缀.Enabled = False
                TabPage2.Text = "修改商品"
                Button1确定添加.Text = "修改"
                TabControl1.SelectedTab = TabPage2
                TextBox1商品名称.SelectionStart = TextBox1产品图片地址.Text.Length
            End If
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        Try
            ' Outside pick mode a double-click opens the edit tab; in pick mode it adds the row's
            ' id to the pending list.
            If 商品选择 = False Then
                修改选中商品ToolStripMenuItem_Click(Nothing, Nothing)
            Else
                If 出库 And Not 允许负库存出库 Then
                    Dim Num = DataGridView1.CurrentRow.Cells("现有库存").Value.ToString
                    ' Num is a string compared with 0, so "0" converts and blocks the pick when
                    ' outbound use of negative stock is not allowed.
                    If Num = 0 Then
                        MsgBox("库存为0，不可选择")
                        Exit Sub
                    End If
                End If
                Dim ID = DataGridView1.CurrentRow.Cells("id").Value.ToString
                ' Both sides are wrapped in commas to force an exact id match. For example, with
                ' text "12,5" and ID "2", ",12,5," does not contain ",2,", so the text becomes
                ' "12,5,2".
                If ("," & TextBox1等待添加产品ID.Text & ",").Contains("," & ID & ",") = False Then
                    If TextBox1等待添加产品ID.Text.Trim = "" Then
                        TextBox1等待添加产品ID.Text = ID
                    Else
                        TextBox1等待添加产品ID.Text += "," + ID
                    End If
                End If
                ' The first addition shows a balloon on the pending-id box and sets irjf to 1;
                ' later additions show a balloon on the finish button.
                If irjf = 0 Then
                    Call 显示气泡(ID + "已添加", TextBox1等待添加产品ID)
                    irjf = 1
                Else
                    Call 显示按钮气泡("添加成功，如果有则可继续添加！", Button1完成商品选择)
                End If
            End If
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub

    Private Sub ComboBox1搜索分类_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1搜索分类.SelectedIndexChanged
        Try
            If 装载页面完成 Then
                PictureBox1进度条.Visible = True
                picx = 1
                Dim id As Integer = CType(ComboBox1搜索分类.SelectedItem, ComboboxItem).Value
                ' Item value 0 means no category filter, so an empty string is passed to 读取数据.
                If id = 0 Then
                    搜索分类id = ""
                    读取数据(搜索分类id)
                    Exit Sub
                Else
                    If CheckBox1包含子分类.Checked Then
                        Dim str = ""
                        ' The result of GetString is followed by the chosen id and a comma. If
                        ' GetString returned "7,9,", str becomes "7,9,3," for id 3 and is trimmed
                        ' to "7,9,3" for the IN list. The check below is always true because str
                        ' ends with the comma just appended.
                        str = GetString(id, "类别") + CStr(id) + ","
                        Dim str2 As String = str.Substring(str.Length - 1, 1)
                        If str2 = "," Then
                            str = str.Substring(0, str.Length - 1)
                        End If
                        搜索分类id = "select * from 商品表 where 类别 in (" + str + ")"
                        读取数据(搜索分类id)
                    Else
                        搜索分类id = "select * from 商品表 where 类别=" & id
                        读取数据(搜索分类id)
                    End If
                End If
            End If
        Catch ex As Exception
            报错(ex)
        End Try
        PictureBox1进度条.Visible = False
    End Sub
End Class
