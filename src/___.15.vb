' 入库单 form handlers that fill the item grid DataGridView1 and update the quantity and amount
' totals. Products can be added in bulk from a picker dialog, from a saved product combination, or
' from an earlier stock document's number. The last two build a comma-separated list and pass it
' to 读取商品信息 with susload set around the call. Two text boxes show grey placeholder hints that
' clear on focus and come back when left empty. Settings and picker-person buttons open helper
' dialogs or save the quick-add option.
Partial Public Class 入库单
    Inherits Form

    ''' <summary>
    ''' Flags shared by the handlers: suspost is set when a bulk add is confirmed, susress being
    ''' True suppresses the total recalculation after a bulk add, and susload is True only while a
    ''' quick-add load is running.
    ''' </summary>
    Dim susress, suspost, susload As Boolean
    Private Sub 批量添加产品ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 批量添加产品ToolStripMenuItem.Click
        Try
            Dim customForm As New Form_出入库单_批量导入产品
            If customForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                suspost = True
                ' The dialog's 选择商品ID is placed inside an IN (...) list, so it must be a
                ' comma-separated list of IDs; nothing happens unless the dialog returns OK.
                Dim name = 读取资料("select * from [产品信息] where ID in (" + customForm.选择商品ID + ")")
                If name.Rows.Count > 0 Then
                    ' 行号 counts alongside the For Each, so name.Rows(行号) is the same row as rn.
                    Dim 行号 As Integer = 0
                    For Each rn As DataRow In name.Rows
                        Dim 产品编号 As String = rn("产品编号").ToString
                        Dim 产品名称, 仓库, 仓库2, 型号规格, 颜色, 尺寸, 数量, 成本价格, 备注, 附件, 货号, 产品状态 As String
                        Dim 价格 As Double
                        产品名称 = rn("Form_产品名称").ToString
                        仓库 = ""
                        仓库2 = ""
                        ' Looks up the row's Form_仓库 value in [名称1]; if no row matches, 仓库 stays
                        ' empty and the grid cell is blank.
                        Dim DT_产品名称 As DataTable = 读取资料("select * from [名称1] where ID=" + name.Rows(行号)("Form_仓库").ToString)
                        If DT_产品名称.Rows.Count > 0 Then
                            仓库 = DT_产品名称.Rows(0)("ID").ToString
                        End If
                        Dim DT_仓库2 As DataTable = 读取资料("select * from [名称1] where ID=" + name.Rows(行号)("Form_仓库2").ToString)
                        If DT_仓库2.Rows.Count > 0 Then
                            仓库2 = DT_仓库2.Rows(0)("ID").ToString
                        End If
                        数量 = 1
                        价格 = rn("价格1").ToString
                        ' When 状态 is 1, the price comes from 出库价格 instead of 价格1.
                        If 状态 = 1 Then
                            价格 = rn("出库价格").ToString
                        End If
                        成本价格 = rn("成本价").ToString
                        产品状态 = rn("Form_型号").ToString
                        型号规格 = rn("Form_型号").ToString
                        货号 = rn("货号").ToString
                        价格 = Convert.ToDouble(价格)
                        Dim imag As Image = 空图片
                        If CheckBox1显示产品图片.Checked Then
                            ' A stored image in Form_图片 is used only when users is empty;
                            ' otherwise, or if that field is blank, the file at 数据文件路径 plus 图片路径
                            ' is tried. Any load failure falls back to 空图片.
                            If users = "" AndAlso name.Rows(行号)("Form_图片") IsNot Nothing AndAlso name.Rows(行号)("Form_图片").ToString.Trim <> "" Then
                                Try
                                    imag = 读取图片(name.Rows(行号)("Form_图片"))
                                Catch ex As Exception
                                    imag = 空图片
                                End Try
                            ElseIf name.Rows(行号)("图片路径").ToString.Trim <> "" AndAlso My.Computer.FileSystem.FileExists(数据文件路径 + name.Rows(行号)("图片路径").ToString.Trim) Then
                                Try
                                    imag = Drawing.Bitmap.FromFile(数据文件路径 + name.Rows(行号)("图片路径").ToString)
                                Catch ex As Exception
                                    imag = 空图片
                                End Try
                            End If
                        End If
                        备注 = rn("备注").ToString
                        尺寸 = rn("出库价格").ToString
                        颜色 = rn("价格1").ToString
                        附件 = rn("附件").ToString
                        Try
                            ' Scales the picture to 100x100 for the grid; if that fails, the
                            ' unscaled image is kept.
                            imag = New Bitmap(imag, 100, 100)
                        Catch ex As Exception

                        End Try

                        ' Each product becomes a new grid row with quantity 1, and 列13 and 列11
                        ' both get the price.
                        Dim index As Integer = DataGridView1.Rows.Add()
                        DataGridView1.Rows(index).Cells("列0").Value = 产品编号
                        DataGridView1.Rows(index).Cells("列1").Value = imag
                        DataGridView1.Rows(index).Cells("列2").Value = 产品名称
                        DataGridView1.Rows(index).Cells("列8").Value = 仓库
                        DataGridView1.Rows(index).Cells("列9").Value = 仓库2
                        DataGridView1.Rows(index).Cells("列10").Value = 数量
                        DataGridView1.Rows(index).Cells("列13").Value = 价格
                        DataGridView1.Rows(index).Cells("列11").Value = 价格
                        DataGridView1.Rows(index).Cells("列16").Value = 成本价格
                        DataGridView1.Rows(index).Cells("列17").Value = 货号
                        DataGridView1.Rows(index).Cells("列18").Value = 产品状态
                        DataGridView1.Rows(index).Cells("列4").Value = 型号规格
                        DataGridView1.Rows(index).Cells("列5").Value = 备注
                        DataGridView1.Rows(index).Cells("列6").Value = 尺寸
                        DataGridView1.Rows(index).Cells("列7").Value = 颜色
                        DataGridView1.Rows(index).Cells("列3").Value = 附件
                        行号 = 行号 + 1
                    Next


                    Try
                        ' Recomputes the totals over every grid row, skipping rows whose 列2 name
                        ' is empty. Example: two rows with quantity 1 and prices 5 and 7.5 give 计算
                        ' = 2 and 总价 = 12.5.
                        If susress = False Then
                            Dim 计算 As Integer = 0
                            Dim 总价 As Double = 0
                            For c As Integer = 0 To DataGridView1.RowCount - 1
                                If Me.DataGridView1.Rows(c).Cells("列2").Value IsNot Nothing AndAlso DataGridView1.Rows(c).Cells("列2").Value.ToString <> "" Then
                                    If DataGridView1.Rows(c).Cells("列10").Value.ToString.Trim <> "" Then
                                        计算 = 计算 + CDbl(DataGridView1.Rows(c).Cells("列10").Value.ToString)
                                        Dim g As Double = Convert.ToDouble(DataGridView1.Rows(c).Cells("列11").Value.ToString)
                                        总价 = 总价 + (g.ToString(Val小数点))
                                    End If
                                End If
                            Next
                            TextBox1数量.Text = 计算
                            TextBox1总额.Text = 回车都(总价)
                        End If
                    Catch ex As Exception
                        错误输出(ex)
                    End Try
                End If
            End If

        Catch ex As Exception
            错误输出(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shared by the six remark boxes: double-clicking an empty box fills it with its trimmed Tag.
    ''' A missing Tag throws, and the exception is silently ignored.
    ''' </summary>
    Private Sub TextBox1备注1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1备注1.MouseDoubleClick, TextBox1备注2.MouseDoubleClick, TextBox1备注3.MouseDoubleClick, TextBox1备注4.MouseDoubleClick, TextBox1备注5.MouseDoubleClick, TextBox1备注6.MouseDoubleClick
        Try
            If CType(sender, TextBox).Text.Trim = "" Then
                If CType(sender, TextBox).Tag.ToString.Trim <> "" Then
                    CType(sender, TextBox).Text = CType(sender, TextBox).Tag.ToString.Trim
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Buttonu关闭_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonu关闭.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Opens the combination manager modally; nothing on this form is reloaded afterwards.
    ''' </summary>
    Private Sub Button1读取商品组合管理_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1读取商品组合管理.Click
        Try
            Dim form2 As New Form2_产品组合
            form2.ShowDialog()
        Catch ex As Exception
            错误输出(ex)
        End Try
    End Sub

    Private Sub TextBox1读取商品组合_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1读取商品组合.Enter
        Try
            ' Placeholder pattern: focus clears the hint text and switches to black; Leave
            ' restores the hint in Gainsboro when the box is empty.
            If Me.TextBox1读取商品组合.Text = "在这里输入商品组合名称" Then
                Me.TextBox1读取商品组合.Text = ""
                Me.TextBox1读取商品组合.ForeColor = Color.Black
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox1读取商品组合_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1读取商品组合.Leave
        If Me.TextBox1读取商品组合.Text = "" Then
            Me.TextBox1读取商品组合.Text = "在这里输入商品组合名称"
            Me.TextBox1读取商品组合.ForeColor = Color.Gainsboro
        End If
    End Sub

    Private Sub TextBox1读取商品组合_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1读取商品组合.KeyPress
        Try
            ' Enter (character 13) runs the same handler as the OK button; the Nothing arguments
            ' are unused there.
            If (e.KeyChar = Chr(13)) Then
                Button1快速添加出入库商品ok_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            错误输出(ex)
        End Try

    End Sub

    Private Sub Button1快速添加出入库商品ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1快速添加出入库商品ok.Click
        Try
            If Me.TextBox1读取商品组合.Text.Trim <> "" Then
                If Me.TextBox1读取商品组合.Text.Trim = "在这里输入商品组合名称" Then
                    MsgBox("请输入商品组合名称！")
                Else
                    ' Finds the combination by exact name, with single quotes doubled. Its 产品列表
                    ' stores IDs separated by "&", which are turned into commas before loading. An
                    ' unknown name does nothing.
                    Dim dtb_product As DataTable = 读取资料("select * from [商品组合] where 名称='" + Me.TextBox1读取商品组合.Text.Trim.Replace("'", "''") + "'")
                    If dtb_product.Rows.Count > 0 Then
                        susload = True
                        读取商品信息(dtb_product.Rows(0)("产品列表").ToString.Replace("&", ","))
                        Me.TextBox1读取商品组合.Text = "在这里输入商品组合名称"
                        Me.TextBox1读取商品组合.ForeColor = Color.Gainsboro
                        ' If 读取商品信息 throws, control jumps to the empty Catch, this reset is
                        ' skipped, susload stays True and no message is shown.
                        susload = False
                    End If
                End If
            Else
                MsgBox("请输入商品组合名称！")
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox1旧单据编号_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1旧单据编号.Enter
        Try
            If Me.TextBox1旧单据编号.Text = "输入出/入库编号按回车快速添加" Then
                Me.TextBox1旧单据编号.Text = ""
                Me.TextBox1旧单据编号.ForeColor = Color.Black
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox1旧单据编号_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1旧单据编号.Leave
        If Me.TextBox1旧单据编号.Text = "" Then
            Me.TextBox1旧单据编号.Text = "输入出/入库编号按回车快速添加"
            Me.TextBox1旧单据编号.ForeColor = Color.Gainsboro
        End If
    End Sub

    Private Sub Button1旧单据编号_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1旧单据编号.Click
        Try
            If Me.TextBox1旧单据编号.Text.Trim <> "" Then
                If Me.TextBox1旧单据编号.Text.Trim = "输入出/入库编号按回车快速添加" Then
                    MsgBox("请输入出/入库编号！")
                Else
                    ' Finds the earlier document by its number, then collects FB from every
                    ' [出入库大写] row whose FD equals that document's ID.
                    Dim dtb_form As DataTable = 读取资料("select * from [出入库单] where 出入库编号='" + Me.TextBox1旧单据编号.Text.Trim.Replace("'", "''") + "'")
                    If dtb_form.Rows.Count > 0 Then
                        Dim dtb_formB As DataTable = 读取资料("select * from [出入库大写] where FD='" & dtb_form.Rows(0)("ID") & "'")
                        If dtb_formB.Rows.Count > 0 Then
                            Dim s As String = ""
                            Dim mi As Integer = 0
                            For Each ro As DataRow In dtb_formB.Rows
                                ' mi marks only the first row, so three rows A, B, C give "A,B,C"
                                ' with no leading comma.
                                If mi = 0 Then
                                    s = ro("FB")
                                    mi += 1
                                Else
                                    s = s & "," & ro("FB")
                                End If
                            Next
                            susload = True
                            读取商品信息(s)
                            ' Unlike the combination box, the typed number stays in the box and
                            ' only its colour turns grey.
                            Me.TextBox1旧单据编号.ForeColor = Color.Gainsboro
                            susload = False
                        End If
                    End If
                End If
            Else
                MsgBox("请输入出/入库编号！")
            End If

        Catch ex As Exception
            错误输出(ex)
        End Try
    End Sub

    Private Sub TextBox1旧单据编号_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1旧单据编号.KeyPress
        Try
            If (e.KeyChar = Chr(13)) Then
                Button1旧单据编号_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            错误输出(ex)
        End Try
    End Sub

    Private Sub CheckBox1开启快速添加商品_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1开启快速添加商品.Click
        Try
            写入资料("数据库文件\my.mdb", "快速添加出入库商品", CheckBox1开启快速添加商品.Checked, 应用设置阿拉丁)
            If CheckBox1开启快速添加商品.Checked = True Then
                Panel3快速添加商品.Visible = True
                Panel2快速添加商品.Visible = True
                Panel套数.Visible = True
            Else
                Panel3快速添加商品.Visible = False
                Panel2快速添加商品.Visible = False
                Panel套数.Visible = False
            End If
            输出错误("设置成功，请重新打开页面！")
        Catch ex As Exception
            错误输出(ex)
        End Try
    End Sub

    Private Sub Button领料人管理_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button领料人管理.Click
        Try
            ' The same editor is pointed at the 领料人 table and field, and the picker-person data is
            ' reloaded after it closes, whatever the dialog result.
            Dim customForm As Form2_领料人 = New Form2_领料人
            customForm.表名 = "领料人"
            customForm.字段 = "领料人"
            customForm.ShowDialog()
            读取领料人数据()
        Catch ex As Exception
            错误输出(ex)
        End Try
    End Sub
End Class
