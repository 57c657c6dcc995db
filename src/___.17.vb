Imports System.IO
Imports System.Web
Imports Microsoft.Win32

Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the import dialog and, on OK, looks up each imported product code in 成本单价 and appends
    ''' one grid row per match. It then puts the cursor on the first blank quantity cell and
    ''' recomputes the totals shown in TextBox1数量 and TextBox1总额. Any exception is passed to 错误提示.
    ''' </summary>
    Private Sub Button1批量导入商品信息_Click(sender As Object, e As EventArgs) Handles Button1批量导入商品信息.Click
        Try
            Dim _form_ As New Form2_批量导入出入库商品信息()
            If _form_.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    ' An empty first row (no product code) is removed before appending; the inner
                    ' Try ignores the error raised when the grid has no rows at all.
                    If DataGridView1.Rows(0).Cells("商品编号").Value Is Nothing Then
                        DataGridView1.Rows.RemoveAt(0)
                    End If
                Catch ex As Exception

                End Try
                ' The dialog's combo boxes give the names of the columns in DataGridView2批量导入 that
                ' hold the code and the quantity; rows whose code cell is null or empty are
                ' skipped.
                For i = 0 To _form_.DataGridView2批量导入.RowCount - 1
                    '判断商品编号单元格是否有数据
                    If _form_.DataGridView2批量导入.Rows(i).Cells(_form_.ComboBox1商品ID.Text).Value IsNot Nothing AndAlso Not _form_.DataGridView2批量导入.Rows(i).Cells(_form_.ComboBox1商品ID.Text).Value.ToString() = "" Then
                        ' Before going into the SQL text, the code loses surrounding spaces and
                        ' every %, ', ; and --, so " A'01; " becomes "A01".
                        Dim 编号 As String = _form_.DataGridView2批量导入.Rows(i).Cells(_form_.ComboBox1商品ID.Text).Value.ToString().Trim().Replace("%", "").Replace("'", "").Replace(";", "").Replace("--", "")
                        Dim 数量 As String = _form_.DataGridView2批量导入.Rows(i).Cells(_form_.ComboBox1数量.Text).Value.ToString().Trim().Replace("%", "").Replace("'", "").Replace(";", "").Replace("--", "")
                        ' Exact match is the default, and 开头, 结尾 and 包含 replace it with LIKE
                        ' patterns. No branch closes the string literal: the query below appends
                        ' the closing quote and the row limit. For example, code ABC with 开头 ends
                        ' as LIKE 'ABC%' limit 0,50.
                        Dim sql1 As String = "where 商品自定义编号='" + 编号
                        '根据当前查询的结果是不是包含，来设置查询条件
                        If _form_.ComboBox1条件前.Text = "开头" Then
                            sql1 = "where 商品自定义编号 LIKE '" + 编号 + "%"
                        End If
                        If _form_.ComboBox1条件前.Text = "结尾" Then
                            sql1 = "where 商品自定义编号 LIKE '%" + 编号
                        End If
                        If _form_.ComboBox1条件前.Text = "包含" Then
                            sql1 = "where 商品自定义编号 LIKE '%" + 编号 + "%"
                        End If
                        ' At most 50 rows come back, but only the first is used, so a pattern that
                        ' matches several products adds just whichever row the database returns
                        ' first.
                        Dim dt As DataTable = 数据库.查询("select * from 成本单价 " & sql1 & "' limit 0,50")
                        If (dt.Rows.Count > 0) Then
                            ' Rows.Add returns the index of the new row, and every cell below is
                            ' written through that index.
                            Dim _index_ As Integer = DataGridView1.Rows.Add()
                            DataGridView1.Rows(_index_).Cells("单号").Value = dt.Rows(0).Item("商品ID").ToString()
                            DataGridView1.Rows(_index_).Cells("商品编号").Value = dt.Rows(0).Item("商品自定义编号").ToString()
                            DataGridView1.Rows(_index_).Cells("商品名称").Value = dt.Rows(0).Item("商品名称").ToString()
                            DataGridView1.Rows(_index_).Cells("国条码").Value = dt.Rows(0).Item("国条码").ToString()
                            DataGridView1.Rows(_index_).Cells("自定义编号").Value = dt.Rows(0).Item("商品自定义编号").ToString()
                            DataGridView1.Rows(_index_).Cells("规格").Value = dt.Rows(0).Item("规格").ToString()
                            DataGridView1.Rows(_index_).Cells("市场价格").Value = dt.Rows(0).Item("零售价格").ToString()
                            DataGridView1.Rows(_index_).Cells("最低售价").Value = dt.Rows(0).Item("最低售价").ToString()
                            DataGridView1.Rows(_index_).Cells("会员价").Value = dt.Rows(0).Item("VIP价格").ToString()
                            DataGridView1.Rows(_index_).Cells("批发价").Value = dt.Rows(0).Item("批发价格").ToString()
                            DataGridView1.Rows(_index_).Cells("成本单价").Value = dt.Rows(0).Item("成本单价").ToString()
                            DataGridView1.Rows(_index_).Cells("所属供应商").Value = dt.Rows(0).Item("供应商").ToString()
                            ' Both the first-level and second-level category numbers are resolved
                            ' against the 类别 table; when no row matches, that category cell stays
                            ' empty.
                            Dim dt2 As DataTable = 数据库.查询("SELECT * FROM 类别 where 类别编号=" & dt.Rows(0).Item("类别编号").ToString())
                            If dt2.Rows.Count > 0 Then
                                DataGridView1.Rows(_index_).Cells("所属类别").Value = dt2.Rows(0).Item("名称").ToString()
                            End If
                            Dim dt3 As DataTable = 数据库.查询("SELECT * FROM 类别 where 类别编号=" & dt.Rows(0).Item("二级类编号").ToString())
                            If dt3.Rows.Count > 0 Then
                                DataGridView1.Rows(_index_).Cells("二级类别").Value = dt3.Rows(0).Item("名称").ToString()
                            End If
                            ' The unit price is the retail price unless the form-level 状态 equals
                            ' 1, in which case it is the cost price; the text converts implicitly
                            ' to Double.
                            Dim 数量_ As Double = dt.Rows(0).Item("零售价格").ToString()
                            If 状态 = 1 Then
                                数量_ = dt.Rows(0).Item("成本单价").ToString()
                            End If
                            ' The picture starts as the default resource. With storage mode "file"
                            ' and a non-empty binary column, the bytes are converted by 字节转图片.
                            ' Otherwise a non-empty 图片位置 that exists under 图片目录 is loaded from
                            ' disk.
                            Dim _image_ As Image = My.Resources.默认图片
                            If 数据库.图片存储方式 = "file" AndAlso Not dt.Rows(0).Item("二进制图片编码").ToString() = "" Then
                                _image_ = 公共模块.字节转图片(dt.Rows(0).Item("二进制图片编码"))
                            ElseIf Not dt.Rows(0).Item("图片位置").ToString().Trim() = "" AndAlso My.Computer.FileSystem.FileExists(公共模块.图片目录 & dt.Rows(0).Item("图片位置").ToString().Trim()) Then
                                _image_ = Image.FromFile(公共模块.图片目录 & dt.Rows(0).Item("图片位置").ToString())
                            End If
                            DataGridView1.Rows(_index_).Cells("图片_").Value = _image_
                            DataGridView1.Rows(_index_).Cells("单价").Value = Convert.ToDouble(数量_)
                            ' The warehouse name defaults to the product's own 所属仓库. If any grid
                            ' row except the last already has the same 仓库编号_, that row's 所属仓库 text
                            ' is used instead, and the last such row wins.
                            Dim 所属仓库 As String = dt.Rows(0).Item("所属仓库").ToString()
                            For _j = 0 To DataGridView1.Rows.Count - 2
                                If DataGridView1.Rows(_j).Cells("仓库编号_").Value IsNot Nothing Then
                                    If DataGridView1.Rows(_j).Cells("仓库编号_").Value.ToString() = dt.Rows(0).Item("仓库编号").ToString() Then
                                        所属仓库 = DataGridView1.Rows(_j).Cells("所属仓库").Value
                                    End If
                                End If
                            Next
                            DataGridView1.Rows(_index_).Cells("所属仓库").Value = 所属仓库
                            DataGridView1.Rows(_index_).Cells("所属仓库").Value = 所属仓库
                            DataGridView1.Rows(_index_).Cells("类别编号").Value = dt.Rows(0).Item("类别编号").ToString()
                            DataGridView1.Rows(_index_).Cells("仓库编号_").Value = dt.Rows(0).Item("仓库编号").ToString()
                            ' The quantity is stored as the imported text. 小计 multiplies it by the
                            ' unit price through implicit conversion, so quantity 3 at 12.5 gives
                            ' 37.5.
                            DataGridView1.Rows(_index_).Cells("数量").Value = 数量
                            DataGridView1.Rows(_index_).Cells("小计").Value = 数量 * Convert.ToDouble(数量_)
                        End If
                    End If
                Next
                ' The automatic product lookup panel is hidden once the import is done.
                Panel1自动查询产品.Visible = False '隐藏表格选择框
                DataGridView1.Focus()
                '定非编辑的单元格
                For i As Integer = 0 To DataGridView1.RowCount - 1
                    If DataGridView1.Rows(i).Cells("数量").Value = "总数量:" Or DataGridView1.Rows(i).Cells("数量").Value = "" Then
                        '设置当前单元格
                        DataGridView1.CurrentCell = DataGridView1.Rows(i).Cells("数量")
                        Exit For
                    End If
                Next
                ' BeginEdit(True) opens the chosen cell for editing with its content selected.
                DataGridView1.BeginEdit(True) '进入编辑行,是editmode变成editprogrammatically模式
                ' Only rows with a non-empty product code and a non-empty quantity count toward
                ' the totals.
                Dim 合计数量 As Double = 0
                Dim 合计金额 As Double = 0
                For i As Integer = 0 To DataGridView1.RowCount - 1 '累计总数量和总金额
                    If DataGridView1.Rows(i).Cells("商品编号").Value IsNot Nothing AndAlso Not DataGridView1.Rows(i).Cells("商品编号").Value.ToString() = "" Then
                        If DataGridView1.Rows(i).Cells("数量").Value.ToString().Trim() <> "" Then
                            合计数量 += DataGridView1.Rows(i).Cells("数量").Value.ToString()
                            合计金额 += Convert.ToDouble(DataGridView1.Rows(i).Cells("小计").Value.ToString()).ToString(金额格式)
                        End If
                    End If
                Next
                TextBox1数量.Text = 合计数量
                ' The summed amount goes through 金额格式化 for display, while the quantity total is
                ' shown as is.
                TextBox1总额.Text = 金额格式化(合计金额)
            End If
        Catch ex1 As Exception
            错误提示(ex1)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the help text for the set-quantity field through 显示说明, placed against TextBox1套数; any
    ''' error is ignored.
    ''' </summary>
    Private Sub PictureBox1套数据说明_Click(sender As Object, e As EventArgs) Handles PictureBox1套数据说明.Click
        Try
            显示说明("即填写套数，要把所有套数内的商品数量写上，单价是成本加价，" & vbCrLf & "也可自行修改单价，修改套数单价后，不一", TextBox1套数)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Closing the combination panel only hides it, so the bound template grid stays as loaded.
    ''' </summary>
    Private Sub PictureBox1关闭商品组合_Click(sender As Object, e As EventArgs) Handles PictureBox1关闭商品组合.Click
        Try
            Panel1商品组合框.Visible = False '隐藏表格选择框
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button1显示商品组合_Click(sender As Object, e As EventArgs) Handles Button1显示商品组合.Click
        Try
            ' The size must be set before positioning, because 商品组合框位置 uses the panel's width to
            ' align its right edge.
            Panel1商品组合框.Width = 600
            Panel1商品组合框.Height = 300
            商品组合框位置()
            读取数据()
            Panel1商品组合框.Visible = True
        Catch ex As Exception
            错误提示(ex)
        End Try

    End Sub

    Public Sub 商品组合框位置()
        Try
            ' The right edge lines up with the right edge of Panel2快速添加商品, and the top lines up
            ' with the import button. For example, Panel2 at X 100 with width 800 and a 600-wide
            ' panel gives X 300.
            Me.Panel1商品组合框.Location = New Point(Me.Panel2快速添加商品.Location.X + Panel2快速添加商品.Width - Panel1商品组合框.Width, Me.Button1批量导入商品信息.Location.Y)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Rebinds the combination grid to every row of 商品组合模板. The old source is cleared first, and
    ''' two columns are mapped to 备注 and 编号 before binding; failures go to 错误提示.
    ''' </summary>
    Public Sub 读取数据()
        Try
            Try
                DataGridView1商品组合.DataSource = Nothing
            Catch ex As Exception
            End Try
            Dim dt7 As DataTable = 数据库.查询("select * from 商品组合模板")
            Column1商品组合_备注.DataPropertyName = "备注"
            Column1商品组合_编号.DataPropertyName = "编号"
            DataGridView1商品组合.DataSource = dt7
        Catch ex As Exception
            错误提示(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws a 1-based row number in each row header, right-aligned and vertically centred, in an
    ''' area 4 px narrower than the header.
    ''' </summary>
    Private Sub DataGridView1商品组合_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles DataGridView1商品组合.RowPostPaint
        Try
            '显示行号
            Dim rectangle As System.Drawing.Rectangle = New Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, DataGridView1商品组合.RowHeadersWidth - 4, e.RowBounds.Height)
            Windows.Forms.TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), DataGridView1商品组合.RowHeadersDefaultCellStyle.Font, rectangle, DataGridView1商品组合.RowHeadersDefaultCellStyle.ForeColor, Windows.Forms.TextFormatFlags.VerticalCenter Or Windows.Forms.TextFormatFlags.Right)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub DataGridView1商品组合_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1商品组合.CellContentDoubleClick
        Try
            ' The current row's Column3备注 value is copied into TextBox1读取商品组合. The panel is then
            ' hidden and the quick-add button's click handler is called directly, with the button
            ' as sender and Nothing as event args.
            If DataGridView1商品组合.CurrentRow.Cells("Column3备注").Value IsNot Nothing Then
                Dim 编号 As String = DataGridView1商品组合.CurrentRow.Cells("Column3备注").Value.ToString()
                TextBox1读取商品组合.Text = 编号
                Panel1商品组合框.Visible = False '隐藏表格选择框
                Button1快速添加出入库商品ok_Click(Button1快速添加出入库商品ok, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' While the combination panel is visible, it is repositioned whenever the form's location
    ''' changes, so it stays aligned with the quick-add panel.
    ''' </summary>
    Private Sub 入库单_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Panel1商品组合框.Visible Then
                商品组合框位置()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
