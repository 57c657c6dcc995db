' Drives two inventory tabs. The stock-alarm tab builds a WHERE fragment from the category combo,
' the search box or a below-minimum condition, and hands it to 读取数据. The stock-count tab keeps a
' page number and a page total, and its paging buttons call the two-argument 盘点读取数据 with the
' stored category and condition. A full stock-count load starts on a background thread that at
' once hands all its work to the UI thread. Shared flags (数据源已加载, 选择分类 and the per-combo focus
' flags) gate the category events, so selection changes made while a combo lacks focus are
' ignored.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checked by both category handlers; while False, category changes trigger no reload.
    ''' </summary>
    Private 数据源已加载 As Boolean
    Private Menu导航标识 As String
    Private 读取数据刷新禁用 As Boolean
    ''' <summary>
    ''' Name of the active tab's label; set to "Label1库存盘点" when the stock-count tab opens, and each
    ''' category handler compares against its own label name.
    ''' </summary>
    Private 选择分类 As String
    ''' <summary>
    ''' True only while 读取分类 runs inside the parameterless 盘点读取数据.
    ''' </summary>
    Private 分类读取完毕 As Boolean

#Region "库存报警"
    ''' <summary>
    ''' Last filter used on the alarm grid; 入库ToolStripMenuItem_Click reuses it to refresh after a
    ''' successful receipt.
    ''' </summary>
    Dim 库存报警_设置分类 As String
    ''' <summary>
    ''' Set by Enter and cleared by Leave, so only user-driven selection changes reload the alarm
    ''' grid.
    ''' </summary>
    Dim 库存报警_分类处于焦点 As Boolean

    ''' <summary>
    ''' Keeps the totals grid scrolled sideways in step with the main stock-count grid.
    ''' </summary>
    Private Sub DataGridView1库存盘点_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles DataGridView1库存盘点.Scroll
        '设置合计栏的位置
        Try
            DataGridView1库存盘点合计.HorizontalScrollingOffset = DataGridView1库存盘点.HorizontalScrollingOffset
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

    Private Sub DataGridView1库存盘点_ColumnWidthChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs) Handles DataGridView1库存盘点.ColumnWidthChanged
        '设置合计栏宽度
        Try
            ' Assumes both grids have the same column order; a non-text column fails the cast, and
            ' the handler takes that exception.
            DataGridView1库存盘点合计.Columns(CType(e.Column, DataGridViewTextBoxColumn).Index).Width = CType(e.Column, DataGridViewTextBoxColumn).Width
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one row to the stock-count grid: y, z and w go to the minimum, maximum and current
    ''' stock columns, and the rest are strings copied into cells by column name.
    ''' </summary>
    Private Sub 读取一行数据库存盘点合计(ByVal i As Integer, ByVal a As String, ByVal b As String, _
                                        ByVal c As String, ByVal d As String, ByVal e As String, ByVal f As String, ByVal g As String, _
                                        ByVal h As String, ByVal j As String, ByVal k As String, ByVal l As String, ByVal y As Double, _
                                        ByVal z As Double, ByVal w As Double, ByVal q As String, ByVal r As String, ByVal m As String, _
                                        ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String)
        '将一行的数据显示到"库存盘点"这张表格
        Try
            ' Rows whose name is blank are skipped; a Nothing name throws here and is passed to
            ' the handler.
            If b.Trim() <> "" Then
                Dim n As Integer = DataGridView1库存盘点.Rows.Add()
                DataGridView1库存盘点.Rows(n).Cells("商品id").Value = i
                DataGridView1库存盘点.Rows(n).Cells("列_分类").Value = a
                DataGridView1库存盘点.Rows(n).Cells("商品名称").Value = b
                DataGridView1库存盘点.Rows(n).Cells("列_品牌").Value = c
                DataGridView1库存盘点.Rows(n).Cells("分类关系").Value = d
                DataGridView1库存盘点.Rows(n).Cells("列_型号").Value = e
                DataGridView1库存盘点.Rows(n).Cells("列_参数").Value = f
                DataGridView1库存盘点.Rows(n).Cells("列_供应商").Value = g
                DataGridView1库存盘点.Rows(n).Cells("列_采购员").Value = h
                DataGridView1库存盘点.Rows(n).Cells("合计").Value = j
                DataGridView1库存盘点.Rows(n).Cells("列_备注").Value = k
                DataGridView1库存盘点.Rows(n).Cells("列_单位").Value = l
                DataGridView1库存盘点.Rows(n).Cells("列_最低库存量").Value = y
                DataGridView1库存盘点.Rows(n).Cells("列_最高库存量").Value = z
                DataGridView1库存盘点.Rows(n).Cells("列_当前库存").Value = w
                DataGridView1库存盘点.Rows(n).Cells("列_保修期限").Value = q
                DataGridView1库存盘点.Rows(n).Cells("列_位置").Value = r
                DataGridView1库存盘点.Rows(n).Cells("列_标签编码").Value = m
                DataGridView1库存盘点.Rows(n).Cells("列_单价").Value = p1
                DataGridView1库存盘点.Rows(n).Cells("列_货币").Value = p2
                DataGridView1库存盘点.Rows(n).Cells("列_交易时间").Value = p3
                DataGridView1库存盘点.Rows(n).Cells("列_添加时间").Value = p4
                DataGridView1库存盘点.Rows(n).Cells("列_更新时间").Value = p5
            End If
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

    Private Sub ComboBox1库存报警分类_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1库存报警分类.SelectedIndexChanged
        '显示指定分类
        Try
            ' And (not AndAlso) evaluates all three conditions; a reload happens only when data is
            ' loaded, this tab is active and the combo has focus.
            Dim go As Boolean = 数据源已加载 And 选择分类 = "Label1库存报警" And 库存报警_分类处于焦点
            If go Then
                Dim i As Integer = CType(ComboBox1库存报警分类.SelectedItem, Common.ComboBoxItem).Value
                ' A value of 0 clears the filter and reloads everything instead of filtering by
                ' category.
                go = (i <> 0)
                If go Then
                    If CheckBox1报警_包含子分类.Checked Then
                        Dim y As String = ""
                        ' For example, if 获取子分类(5, "") returned "7,8," then y is "7,8,5,";
                        ' trimming gives " 位置排序 in ( 7,8,5)".
                        y = Common.获取子分类(i, "") + i.ToString + ","
                        ' Because "," was just appended, the last character is always a comma, so
                        ' the trim below always runs.
                        Dim z As String = y.Substring(y.Length - 1, 1)
                        If z = "," Then
                            y = y.Substring(0, y.Length - 1)
                        End If
                        库存报警_设置分类 = " 位置排序 in ( " + y + ")"
                    Else
                        库存报警_设置分类 = " 位置排序 = " & i
                    End If
                    读取数据(库存报警_设置分类)
                Else
                    库存报警_设置分类 = ""
                    读取数据(库存报警_设置分类)
                End If
            End If
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

    Private Sub ComboBox1库存报警分类_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1库存报警分类.Enter
        库存报警_分类处于焦点 = True
    End Sub

    Private Sub ComboBox1库存报警分类_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1库存报警分类.Leave
        库存报警_分类处于焦点 = False
    End Sub

    Private Sub Button2库存报警开始查找_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2库存报警开始查找.Click
        Try
            Dim keyword As String = TextBox1库存报警查找条件.Text.Trim()
            ' The placeholder text counts as empty input.
            If keyword = "" Or keyword = "输入查找条件" Then
                Common.显示提示信息("请输入查找条件", TextBox1库存报警查找条件)
                TextBox1库存报警查找条件.Focus()
                Exit Sub
            End If
            ' Doubling single quotes keeps the keyword inside the SQL string literal.
            keyword = keyword.Replace("'", "''")
            库存报警_设置分类 = " 品名 like '%" & keyword & "%' or 型号 like '%" & keyword & "%' or 品牌 like '%" & keyword & "%'  or 参数 like '%" & keyword & "%' or 品牌 like '%" & keyword & "%'"
            读取数据(库存报警_设置分类)
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads items below their minimum stock; this condition is not stored in 库存报警_设置分类, so a
    ''' refresh after a receipt uses the previous filter.
    ''' </summary>
    Private Sub Button1库存报警_加载全部_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1库存报警_加载全部.Click
        '重新加载全部数据
        Try
            读取数据(" 数量 < 最低库存量 ")
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

    Private Sub TextBox1库存报警查找条件_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1库存报警查找条件.KeyPress
        '按下回车后开始搜索
        Try
            ' Enter runs the search with Nothing arguments; any exception here is silently
            ' swallowed.
            If e.KeyChar = ChrW(Keys.Return) Then Button2库存报警开始查找_Click(Nothing, Nothing)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 入库ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 入库ToolStripMenuItem.Click
        '入库
        Try
            ' Requires a selected row; with no current row the exception goes to the handler.
            Dim id As Integer = CInt(DataGridView1库存报警.CurrentRow.Cells("列id").Value.ToString())
            Dim f1 As New 入库单
            ' The receipt form is opened in alarm mode for the selected item id; the grid is
            ' reloaded only if it returns OK.
            f1.状态 = 1
            f1.报警入库 = True
            f1.报警入库id = id
            Dim ds As DialogResult = f1.ShowDialog()
            If ds = Windows.Forms.DialogResult.OK Then
                读取数据(库存报警_设置分类)
            End If
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

#End Region

#Region "库存盘点"
    Private 库存盘点_页码 As Integer
    Private 库存盘点_总页数 As Integer
    Private 库存盘点_设置分类 As String
    Private 库存盘点_设置条件 As String
    Dim 库存盘点_分类已加载 As Boolean
    Dim 库存盘点_分类处于焦点 As Boolean

    Private Sub TextBox1盘点_每页商品数_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1盘点_每页商品数.Leave
        '每页商品数量
        Try
            ' Persists the typed text under the key 每页商品数 when the box loses focus.
            Common.saveint_db(_更新配置表, "每页商品数", TextBox1盘点_每页商品数.Text, Common.数据库连接)
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

    Private Sub Button1盘点_头页_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1盘点_头页.Click
        '单击首页按钮
        Try
            库存盘点_页码 = 1
            盘点读取数据(库存盘点_设置分类, 库存盘点_设置条件)
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

    Private Sub Button1盘点_上一页_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1盘点_上一页.Click
        '单击上一页按钮
        Try
            库存盘点_页码 = 库存盘点_页码 - 1
            ' Clamped at the first page.
            If 库存盘点_页码 < 1 Then 库存盘点_页码 = 1
            盘点读取数据(库存盘点_设置分类, 库存盘点_设置条件)
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

    Private Sub Button1盘点_下一页_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1盘点_下一页.Click
        '单击下一页按钮
        Try
            库存盘点_页码 = 库存盘点_页码 + 1
            ' Clamped at the last page; if 库存盘点_总页数 is 0 the page becomes 0.
            If 库存盘点_页码 > 库存盘点_总页数 Then 库存盘点_页码 = 库存盘点_总页数
            盘点读取数据(库存盘点_设置分类, 库存盘点_设置条件)
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

    Private Sub Button1盘点_尾页_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1盘点_尾页.Click
        '单击尾页按钮
        Try
            库存盘点_页码 = 库存盘点_总页数
            盘点读取数据(库存盘点_设置分类, 库存盘点_设置条件)
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

    Private Sub Button1盘点_跳转_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1盘点_跳转.Click
        '单击转到某页
        Try
            库存盘点_页码 = CInt(TextBox1盘点_跳转.Text.Trim())
            盘点读取数据(库存盘点_设置分类, 库存盘点_设置条件)
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

    Private Sub ToolStripButton1库存盘点_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1库存盘点.Click
        '显示库存盘点
        Try
            改变菜单按钮背景(ToolStripButton1库存盘点)
            库存盘点_分类已加载 = True
            ' Setting 库存盘点_分类已加载 first makes the call below run the full background load; that
            ' click handler resets the flag, so later direct clicks only switch tabs.
            Button1库存盘点.Visible = True
            Common.设定提示内容("请输入查找条件双击库存数量可修正库存", Label双击修正盘点库存提示)
            Button1库存盘点_Click(Nothing, Nothing)
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

    Private Sub Button1库存盘点_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1库存盘点.Click
        '单击库存盘点按钮，显示已加载数据
        Try
            ' An empty stored value means no setting; a non-boolean value makes CBool throw.
            If Common.read_db(_更新配置表, "盘点_包含子分类", "", Common.数据库连接).ToString() <> "" Then
                CheckBox1盘点_包含子分类.Checked = CBool(Common.read_db(_更新配置表, "盘点_包含子分类", "", Common.数据库连接).ToString())
            End If
            选择分类 = "Label1库存盘点"
            PictureBox1入库信息关闭.Parent = Button1库存盘点
            PictureBox1入库信息关闭.Visible = True
            Menu导航标识 = Button1库存盘点.Text
            设置导航背景标识()
            Button1库存盘点.BackgroundImage = My.Resources.toolstripbackgroundimage_selected
            Try
                ' Selecting a page that was removed from the TabControl throws, so the catch
                ' re-adds it and selects it again.
                TabControl1.SelectTab(TabPage1库存盘点)
            Catch ex As Exception
                TabControl1.TabPages.Add(TabPage1库存盘点)
                TabControl1.SelectTab(TabPage1库存盘点)
            End Try
            If 库存盘点_分类已加载 Then
                PictureBox1进度条.Parent = TabPage1库存盘点
                PictureBox1进度条.Visible = True
                PictureBox1进度条.BringToFront()
                ' Centres the progress image horizontally and 80 pixels above vertical centre;
                ' e.g. form width 1000 and image width 200 give X = 400.
                PictureBox1进度条.Location = New Point(Me.Width / 2 - PictureBox1进度条.Width / 2, Me.Height / 2 - 80)
                读取数据刷新禁用 = False
                ' The thread runs the parameterless overload, which marshals itself back to the UI
                ' thread.
                Dim 任务线程 As New System.Threading.Thread(AddressOf 盘点读取数据)
                任务线程.IsBackground = True
                任务线程.Start()
            End If
            库存盘点_分类已加载 = False
            盘点合计宽度()
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Thread entry point; the whole load is passed to the UI thread. 分类读取完毕 is True only while
    ''' 读取分类 runs. Each full load restarts at page 1 with the current search (sql查询语句_盘点).
    ''' </summary>
    Public Sub 盘点读取数据()
        Try
            If Me.InvokeRequired Then
                ' Invoke is synchronous, so the background thread waits until the whole load
                ' finishes on the UI thread.
                Me.Invoke(New MethodInvoker(AddressOf 盘点读取数据))
                Return
            End If
            分类读取完毕 = True
            读取分类()
            分类读取完毕 = False
            库存盘点_页码 = 1
            盘点读取数据(sql查询语句_盘点, 当前页_开始时间_盘点)
            Try
                ' The progress image is hidden only after the load; a failure here is handled
                ' separately so the outer handler is not reached.
                PictureBox1进度条.Visible = False
            Catch ex As Exception
                Common.HandleException(ex)
            End Try
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub


    Private Sub ComboBox1盘点分类_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1盘点分类.SelectedIndexChanged
        '显示指定分类
        Try
            ' Same gate as the alarm combo, checked against the stock-count label and focus flag.
            Dim go As Boolean = 数据源已加载 And 选择分类 = "Label1库存盘点" And 库存盘点_分类处于焦点
            If go Then
                库存盘点_页码 = 1
                Dim i As Integer = CType(ComboBox1盘点分类.SelectedItem, Common.ComboBoxItem).Value
                go = (i <> 0)
                If go Then
                    If CheckBox1盘点_包含子分类.Checked Then
                        Dim y As String = ""
                        y = Common.获取子分类(i, "") + i.ToString + ","
                        Dim z As String = y.Substring(y.Length - 1, 1)
                        If z = "," Then
                            y = y.Substring(0, y.Length - 1)
                        End If
                        库存盘点_设置分类 = " 位置排序 in ( " + y + ")"
                    Else
                        库存盘点_设置分类 = " 位置排序 = " & i
                    End If

                    库存盘点_设置条件 = ""

                    盘点读取数据(库存盘点_设置分类, 库存盘点_设置条件)
                Else
                    库存盘点_设置分类 = ""
                    库存盘点_设置条件 = ""

                    盘点读取数据(库存盘点_设置分类, 库存盘点_设置条件)
                End If
            End If
        Catch ex As Exception
            Common.HandleException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the combo as user-focused so the selection handler is allowed to reload.
    ''' </summary>
    Private Sub ComboBox1盘点分类_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1盘点分类.Enter
        库存盘点_分类处于焦点 = True
    End Sub

    Private Sub ComboBox1盘点分类_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1盘点分类.Leave
        库存盘点_分类处于焦点 = False
    End Sub

#End Region

End Class
