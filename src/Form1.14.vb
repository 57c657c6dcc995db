' Runs two panels of the main form: the stock-in list, whose rows open a stock-in dialog or a
' product view, and the stock-alarm tab, which loads categories and a paged list of alarm rows
' with a totals row under it. For the alarm tab, the toolbar button sets 库存报警状态 and calls
' Button1库存报警_Click. That handler starts a background thread on 库存报警ss, which at once hands itself
' back to the UI thread. 库存报警ss then runs 读取分类 and then 读取数据. The fields 状态选择, 库存报警分页, 库存报警分页总数
' and 库存报警定位 carry the filter and paging state between these calls.
Imports System.Threading
Imports 通用模块
Imports 数据访问
Imports 加解密

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim 状态栏内容 As String
    ''' <summary>
    ''' 0 means no status filter; any other value is appended as " and 状态= n" to list filters and
    ''' also passed to the 入库单 dialog.
    ''' </summary>
    Dim 状态选择 As Int32
#Region "入库信息"

    ''' <summary>
    ''' Collects the 入库id of every row, skipping Nothing or empty cells, into a "+"-joined list,
    ''' wraps it in braces after a fixed caption, and passes it with the status condition to
    ''' 入库信息商品方式.
    ''' </summary>
    Private Sub 查看所有订单的商品ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 查看所有订单的商品ToolStripMenuItem.Click
        Try
            Dim 商品编号List As String = ""
            For i As Int32 = 0 To DataGridView1入库.RowCount - 1
                If DataGridView1入库.Rows(i).Cells("入库id").Value IsNot Nothing AndAlso DataGridView1入库.Rows(i).Cells("入库id").Value.ToString <> "" Then
                    ' Row 0 gives its id with no separator and each later id gets a leading "+",
                    ' so ids 5 and 7 in rows 0 and 1 give "5+7".
                    If i = 0 Then
                        商品编号List = DataGridView1入库.Rows(i).Cells("入库id").Value.ToString
                    Else
                        商品编号List &= "+" & DataGridView1入库.Rows(i).Cells("入库id").Value.ToString
                    End If
                End If
            Next
            ' Only when at least one id was found does the query run and the product-view tab get
            ' selected.
            If 商品编号List.Trim <> "" Then
                商品编号List = "和编号如下商品相关的入库单信息{" & 商品编号List & "}"
                Dim 状态 As String = ""
                If 状态选择 = 0 Then
                    状态 = ""
                Else
                    状态 = " and " & "状态= " & 状态选择
                End If
                入库信息商品方式(商品编号List & 状态)
                TabControl1入库选项卡.SelectedTab = TabPage1按商品方式查看
            End If
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub

    Private Sub DataGridView1入库_CellContentDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1入库.CellContentDoubleClick
        Try
            ' The cell text is implicitly converted to Int32; a non-numeric value throws and is
            ' logged by the Catch below, so no dialog opens.
            Dim 商品编号 As Int32 = DataGridView1入库.CurrentRow.Cells("入库id").Value.ToString
            If 商品编号 > 0 Then
                Dim 入库单1 As New 入库单
                入库单1.Width = Me.Width
                入库单1.Height = Me.Height
                ' A set 状态选择 overrides the row; otherwise "已售后" maps to 1, any other non-blank
                ' status to 2, and a blank status leaves the dialog's 状态 unset.
                If 状态选择 > 0 Then
                    入库单1.状态 = 状态选择
                Else
                    Dim 入库单状态 As String = DataGridView1入库.CurrentRow.Cells("入库状态").Value.ToString
                    If 入库单状态.Trim <> "" Then
                        If 入库单状态.Trim = "已售后" Then
                            入库单1.状态 = 1
                        Else
                            入库单1.状态 = 2
                        End If
                    End If
                End If

                入库单1.查看详细 = True
                入库单1.查看详细ID = 商品编号
                Dim 结果 As DialogResult = 入库单1.ShowDialog()
                ' Only an OK result reloads the list, using the current 状态选择; 0 adds no status condition.
                If 结果 = DialogResult.OK Then
                    入库信息(If(状态选择 = 0, "", " and " & "状态= " & 状态选择))
                End If
            End If
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reuses the content handler, which reads only CurrentRow, so Nothing arguments are enough;
    ''' exceptions here are discarded.
    ''' </summary>
    Private Sub DataGridView1入库_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1入库.CellDoubleClick
        Try
            DataGridView1入库_CellContentDoubleClick(Nothing, Nothing)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "库存报警"
    Dim 菜单拦背景标识 As String
    ''' <summary>
    ''' 库存报警状态 asks the next Button1库存报警_Click to start a reload and is cleared there; 库存报警定位 true
    ''' makes 读取数据 add " and 库存报警.状态=0".
    ''' </summary>
    Dim 库存报警状态, 库存报警定位 As Boolean
    ''' <summary>
    ''' Current 1-based page; 读取数据 raises values of 0 or less to 1.
    ''' </summary>
    Dim 库存报警分页 As Int32
    ''' <summary>
    ''' Total page count; while it is 0, 读取数据 runs the Count(*) query and recomputes it.
    ''' </summary>
    Dim 库存报警分页总数 As Int32
    Dim 库存报警状态_正在读取分类 As Boolean

    ''' <summary>
    ''' Highlights the toolbar button, shows the side button and sets the reload flag before calling
    ''' its handler, so a load always starts from this path.
    ''' </summary>
    Private Sub ToolStripButton1库存报警_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1库存报警.Click
        Try
            改变菜单按钮背景(Me.ToolStripButton1库存报警)
            Button1库存报警.Visible = True
            库存报警状态 = True

            Button1库存报警_Click(Nothing, Nothing)

        Catch ex As Exception
            记录错误(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Checks whether all rows and all columns of the alarm grid are on screen, picking 19 when
    ''' some rows are hidden and a row height of 43 instead of 25 when some columns are hidden, then
    ''' deselects the totals row.
    ''' </summary>
    Public Sub 库存报警合计宽度()
        Try
            Dim 垂直滚动条隐藏 As Boolean = False
            Dim 隐藏水平 As Boolean = False
            If DataGridView1库存报警.DisplayedRowCount(False) = DataGridView1库存报警.RowCount Then
                垂直滚动条隐藏 = False
            Else
                垂直滚动条隐藏 = True
            End If
            Dim 加宽尺寸 As Int32 = 0
            If 垂直滚动条隐藏 Then
                加宽尺寸 = 19
            End If
            If DataGridView1库存报警.DisplayedColumnCount(False) = DataGridView1库存报警.ColumnCount Then
                隐藏水平 = False
            Else
                隐藏水平 = True
            End If

            Dim 行高度 As Int32 = 25
            If 隐藏水平 Then
                行高度 = 43
            End If

            ' Needs the totals grid to hold a row at index 0; otherwise the exception is logged.
            DataGridView1库存报警合计.Rows(0).Selected = False
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub

    Private Sub Button1库存报警_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1库存报警.Click
        Try

            ' A stored non-empty value is converted implicitly to Boolean; text that is not a
            ' Boolean throws and skips the rest of the handler.
            If 读取配置(字符串表.取字符串(18632), "库存报警_包含子分类", "", 配置文件路径).ToString <> "" Then
                CheckBox1报警_包含子分类.Checked = 读取配置(字符串表.取字符串(18632), "库存报警_包含子分类", "", 配置文件路径).ToString
            End If

            菜单拦背景标识 = "库存报警"
            PictureBox1入库信息关闭.Parent = Button1库存报警
            PictureBox1入库信息关闭.Visible = True
            状态栏内容 = Button1库存报警.Text
            设置导航背景标识()
            Button1库存报警.BackgroundImage = My.Resources.menubj
            ' SelectTab throws when the page is no longer in the TabControl, so the page is added
            ' back and then selected.
            Try
                TabControl1.SelectTab(TabPage1库存报警)
            Catch ex As Exception
                TabControl1.TabPages.Add(TabPage1库存报警)
                TabControl1.SelectTab(TabPage1库存报警)
            End Try
            ' A direct click without the flag only shows the tab; the reload runs only after the
            ' toolbar button set the flag.
            If 库存报警状态 Then
                PictureBox1进度条.Parent = TabPage1库存报警
                PictureBox1进度条.Visible = True
                PictureBox1进度条.BringToFront()
                ' Centers the progress image horizontally and puts it 80 px above mid-height; a
                ' form width of 1000 and an image width of 200 give x = 400.
                PictureBox1进度条.Location = New Point((Me.Width / 2 - PictureBox1进度条.Width / 2), Me.Height / 2 - 80)
                库存报警定位 = True
                Dim thread2 As System.Threading.Thread = New System.Threading.Thread(AddressOf 库存报警ss)
                ' A background thread does not keep the process alive when the form closes.
                thread2.IsBackground = True
                thread2.Start()
            End If
            库存报警状态 = False
            库存报警合计宽度()

        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub
    ''' <summary>
    ''' True only while 库存报警ss runs 读取分类.
    ''' </summary>
    Dim 库存报警状态_正在读取分类_首次 As Boolean
    ''' <summary>
    ''' Thread entry point; the whole load is passed to the UI thread. Categories are loaded before
    ''' page 1 is read with an empty filter. The progress bar is hidden only after every row has been
    ''' added.
    ''' </summary>
    Public Sub 库存报警ss()
        Try
            If Me.InvokeRequired Then
                ' Invoke blocks the worker until the body has run on the UI thread; Return stops
                ' the worker from running the body a second time.
                Me.Invoke(New MethodInvoker(AddressOf 库存报警ss))
                Return
            End If
            库存报警状态_正在读取分类_首次 = True
            读取分类()
            库存报警状态_正在读取分类_首次 = False
            Button1库存报警.Enabled = True

            库存报警分页 = 1
            读取数据("")
            PictureBox1进度条.Visible = False
        Catch ex As Exception
            记录错误(ex)

        End Try
    End Sub
    ''' <summary>
    ''' Rebinds the category grid to the 分类 table and refills both category combo boxes, each
    ''' starting with "所有分类" (value "0") at index 0.
    ''' </summary>
    Public Sub 读取分类()
        Dim dt As DataTable
        Try
            Try
                ' Clearing rows of a data-bound grid throws; the error is logged and the
                ' DataSource assignment below replaces the rows.
                DataGridView2分类.Rows.Clear()
            Catch ex As Exception
                记录错误(ex)
            End Try

            dt = 查询表("select * from 分类")
            Me.Column1分类id.DataPropertyName = "分类id"
            Me.Column1分类名称.DataPropertyName = "分类名称"
            DataGridView2分类.DataSource = dt

            Try
                ComboBox1库存报警分类.Items.Clear()
                ComboBox1盘点分类.Items.Clear()
            Catch ex As Exception
                记录错误(ex)
            End Try

            ComboBox1库存报警分类.Items.Add(New 下拉项("所有分类", "0"))
            加载分类下拉项(ComboBox1库存报警分类, 0, "分类id")
            ComboBox1库存报警分类.SelectedIndex = 0


            ComboBox1盘点分类.Items.Add(New 下拉项("所有分类", "0"))
            加载分类下拉项(ComboBox1盘点分类, 0, "分类id")
            ComboBox1盘点分类.SelectedIndex = 0
            数据源已加载 = True

        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handling this event keeps the grid from showing its default error dialog for cell values it
    ''' cannot format.
    ''' </summary>
    Private Sub DataGridView1库存报警_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles DataGridView1库存报警.DataError
        Try
            e.Cancel = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Holds a second query built from the same page size, paging, filter and state parts as the
    ''' display query, but with different fixed fragments.
    ''' </summary>
    Dim 库存报警_导出语句 As String
    ''' <summary>
    ''' sqlstr is raw condition text appended to both the count query and the page query.
    ''' </summary>
    Public Sub 读取数据(ByVal sqlstr As String)

        Try

            Try
                DataGridView1库存报警.Rows.Clear()
            Catch ex As Exception

            End Try

            Dim dt As DataTable
            Dim sqlcount As String
            Dim 计数总数 As Int32 = 0
            Dim 每页数量 As Int32
            每页数量 = TextBox1报警_每页商品数.Text.Trim
            ' Example: 45 rows at 20 per page gives 45 \ 20 = 2 plus 1 for remainder 5, so 3
            ' pages; 15 rows gives 0, raised to 1 below; a page size of 0 throws
            ' DivideByZeroException.
            If 库存报警分页总数 = 0 Then
                dt = 查询表("Select Count(*) from 库存报警  " & sqlstr & "")
                计数总数 = CInt(dt.Rows(0)(0))
                库存报警分页总数 = 计数总数 \ 每页数量
                If 计数总数 > 每页数量 Then
                    Dim 余数 As Integer = 0
                    余数 = 计数总数 Mod 每页数量
                    If 余数 > 0 Then
                        库存报警分页总数 += 1
                    End If
                End If
            End If

            If 库存报警分页 <= 0 Then
                库存报警分页 = 1
            End If
            If 库存报警分页总数 <= 0 Then
                库存报警分页总数 = 1
            End If
            Label1报警_页数统计.Text = 库存报警分页 & "/共" & 库存报警分页总数 & "页\" & "" & 计数总数 & "条"

            Dim 分页条件 As String = ""
            ' Page 1 adds no paging condition; page n skips 每页数量 × (n − 1) rows, so page 3 at 20
            ' per page skips 40.
            If 库存报警分页 <= 1 Then
            Else
                分页条件 = 字符串表.取字符串(45754) & 每页数量 * (库存报警分页 - 1) & 字符串表.取字符串(45854)
            End If
            Dim 包含删除商品 As String = " and 库存报警.状态=0"
            If Not 库存报警定位 Then
                包含删除商品 = ""
            End If

            ' Limits the result to one page unless sqlstr equals a fixed filter string, in which
            ' case all matching rows are returned.
            sqlcount = " top " & 每页数量
            If sqlstr.Trim = 字符串表.取字符串(46030) Then
                sqlcount = ""
            End If

            Dim sql As String = "select  " & sqlcount & 字符串表.取字符串(46070) & 分页条件 & sqlstr & 包含删除商品 & 字符串表.取字符串(46422)
            Me.库存报警_导出语句 = "select    " & sqlcount & 字符串表.取字符串(46486) & 分页条件 & sqlstr & 包含删除商品 & 字符串表.取字符串(47084)
            Dim dt_all As DataTable = 查询表(sql)
            If dt_all.Rows.Count > 0 Then
                Dim 数量1合计 As Double = 0
                Dim 数量2合计 As Double = 0
                Dim 数量3合计 As Integer = 0
                Dim 数量4合计 As Integer = 0
                For Each row As Data.DataRow In dt_all.Rows
                    Dim cell分类id As Integer = 0
                    Dim 商品简称 As String = ""
                    Dim 仓库查询 As String = ""
                    Dim 分类id As String = ""
                    ' Database type "1" reads the short name and category from 名称 and 分类; other
                    ' types read them from 简称 and 分类名称.
                    If 数据库.数据库类型 = "1" Then
                        cell分类id = row("分类id").ToString
                        商品简称 = row("名称").ToString
                        仓库查询 = row("仓库名称").ToString
                        分类id = row("分类").ToString

                    Else
                        cell分类id = row("分类id").ToString
                        商品简称 = row("简称").ToString
                        仓库查询 = row("仓库名称").ToString
                        分类id = row("分类名称").ToString
                    End If
                    Dim 报警数量 As String = row("报警数量").ToString
                    Dim 量词 As String = row("量词").ToString
                    Dim 入库总价 As String = row("进货单价").ToString
                    Dim 辅助库存 As String = row("辅助库存").ToString
                    ' The 数量2 column feeds 数量1合计, shown as the 单位数量 total; the 数量 column feeds
                    ' 数量2合计, shown as the 库存数量 total.
                    Dim 数量 As Double = 0
                    数量 = CDbl(row("数量2"))
                    Try
                        数量1合计 += 数量
                    Catch ex As Exception

                    End Try
                    Dim 数量2 As Double = 0
                    数量2 = CDbl(row("数量"))
                    Try
                        数量2合计 += 数量2
                    Catch ex As Exception

                    End Try

                    ' Adding the string converts it through Double and rounds it back into the
                    ' Integer; empty or non-numeric text throws, so only that total skips the row.
                    Try
                        数量3合计 += 辅助库存
                    Catch ex As Exception

                    End Try
                    Dim 附加信息 As String = row(字符串表.取字符串(32516)).ToString
                    Dim 单位数量 As String = row("单位数量").ToString
                    Try
                        数量4合计 += 单位数量
                    Catch ex As Exception

                    End Try
                    Dim 商品编号 As String = row("商品编号").ToString
                    ' Since this runs on the UI thread, Invoke adds the row right away; the 10 ms
                    ' sleep per row means a 100-row page spends at least one second sleeping.
                    Me.Invoke(New 库存报警行委托(AddressOf ky4HjuBijs), cell分类id, 量词, 报警数量, 入库总价, 分类id, 商品简称, CDbl(辅助库存).ToString(数量显示格式), CDbl(单位数量).ToString(数量显示格式), 仓库查询, 数量, 数量2, 附加信息, 商品编号)
                    Thread.Sleep(10)

                Next

                库存报警状态_正在读取分类 = True
                ' 数量3合计 fills the 辅助库存 total and 数量4合计, from 单位数量, fills the 报警数量 total; the row
                ' is then styled bold blue on a light background.
                Dim 最下边合计行 As DataGridViewRow = DataGridView1库存报警合计.Rows(0)
                最下边合计行.Cells("辅助库存").Value = CDbl(数量3合计).ToString(数量显示格式)
                最下边合计行.Cells("单位数量").Value = 数量1合计.ToString(小数显示格式)
                最下边合计行.Cells("库存数量").Value = 数量2合计.ToString(小数显示格式)
                最下边合计行.Cells("报警数量").Value = CDbl(数量4合计).ToString(数量显示格式)
                最下边合计行.DefaultCellStyle.BackColor = Color.FromArgb(227, 244, 255)
                最下边合计行.DefaultCellStyle.Font = New Font(字符串表.取字符串(1952), 9, FontStyle.Bold)
                最下边合计行.DefaultCellStyle.ForeColor = Color.DodgerBlue
            End If


        Catch ex As Exception
            记录错误(ex)
        End Try


    End Sub

    Private Sub DataGridView1库存报警_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles DataGridView1库存报警.Scroll
        Try
            ' Copies the horizontal offset so the totals grid's columns stay aligned with the
            ' scrolled alarm grid.
            DataGridView1库存报警合计.HorizontalScrollingOffset = DataGridView1库存报警.HorizontalScrollingOffset
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub

#End Region
End Class
