' 入库单 and Form1's document lists (issue 19): a document typed into 入库单 is saved with its lines and moves the
' stock in or out; Form1's 进出汇总 lists it by document and by product; a listed document opens and is deleted from
' the list's context menu (a detail dialog that ends with OK reloads the list, which still lists it); the product
' picker, the name type-ahead and the keyword batch reach their next step.
' Issue 28: the list's filters narrow it, and an outbound document's customer comes from the picker.
' Issue 27: profit analysis lists the saved inbound documents under 进货支出 and a paid-out fee under 自费支出, with totals;
' issue 33: only the fees dated within the ticked dates; issue 40: a received fee within them under 自费收入.
Imports 数据库访问

Public Class DocumentJobsTests

    Private ReadOnly 标记 As String = Guid.NewGuid().ToString("N").Substring(0, 6)
    ' Forms seen by the answering timer (message boxes are answered Yes, 提示窗口 closed, the rest closed too).
    Private ReadOnly 见到 As New List(Of Form)

    Public Sub New()
        库()
        Global.norrivan.PermStockIn = "1,1,1,1"
        Global.norrivan.PermStockOut = "1,1,1,1"
        Global.norrivan.PermSummary = "1,1,1,1"
    End Sub

    <Fact>
    Public Sub 入库单两行出库单一行保存后库存增减()
        Dim a As String = 新商品("钢管", 10), b As String = 新商品("水泥", 20)
        保存(1, "北方建材" & 标记, {a, b}, {5, 3}, {12.5, 30})
        保存(2, "南方客户" & 标记, {a}, {2}, {15})
        Assert.Equal("2", 查询("select count(*) from 仓库单子表 s join 仓库单表 h on h.ID = s.仓库单ID where h.用途 = 1 and h.客户或供应商 = @a", "北方建材" & 标记))
        Assert.Equal("1", 查询("select count(*) from 仓库单子表 s join 仓库单表 h on h.ID = s.仓库单ID where h.用途 = 2 and h.客户或供应商 = @a", "南方客户" & 标记))
        Assert.Equal("13", 查询("select 数量 from 商品表 where ID = @a", a))
        Assert.Equal("23", 查询("select 数量 from 商品表 where ID = @a", b))
        ' A line whose 件数 cell is empty fails its insert: the error is shown, not only logged.
        保存(1, "空件数" & 标记, {a}, {1}, {1}, 件数:=Nothing)
        Assert.Contains(见到.Where(Function(o) o.GetType().FullName.Contains("MessageBox")), Function(o) ProductCentreTests.对话框文字(o).StartsWith(New NullReferenceException().Message.TrimEnd("."c)))
    End Sub

    <Fact>
    Public Sub 进出汇总按单据和按商品列出单据_查看和删除选中单据()
        Dim a As String = 新商品("角钢", 10)
        保存(1, "北方建材" & 标记, {a}, {4}, {9})
        Dim 编号 As String = 查询("select 编号 from 仓库单表 where 客户或供应商 = @a", "北方建材" & 标记)
        Dim f As Form1 = 主窗口()
        Try
            应答(Sub() f.ToolStripButton1进出汇总.PerformClick())
            Dim 行 As DataGridViewRow = 单据行(f, 编号)
            Assert.NotNull(行)
            ' By product: the tab lists the stored inbound lines (file_入库单).
            等到(Function() f.DataGridView1入库商品列表.Rows.Cast(Of DataGridViewRow)().Any(Function(r) 查询("select count(*) from 仓库单子表 where 商品名称 = @a", Convert.ToString(r.Cells("产品品名").Value)) <> "0"))

            f.DataGridView1入库.CurrentCell = 行.Cells(0)
            查看后确定 = True
            应答(Sub() f.查看订单详细ToolStripMenuItem.PerformClick())
            查看后确定 = False
            Dim 单据 As Global.norrivan.入库单 = 见到.OfType(Of Global.norrivan.入库单)().LastOrDefault()
            Assert.NotNull(单据)
            Assert.Equal(查询("select ID from 仓库单表 where 编号 = @a", 编号), CStr(单据.查看详细ID))
            行 = 单据行(f, 编号)
            Assert.NotNull(行)

            f.DataGridView1入库.CurrentCell = 行.Cells(0)
            f.DataGridView1入库.ClearSelection()
            行.Selected = True
            应答(Sub() f.删除选中订单ToolStripMenuItem.PerformClick())
            等到(Function() 单据行(f, 编号) Is Nothing)
            等到(Function() 查询("select count(*) from 仓库单表 where 编号 = @a", 编号) = "0")
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 进出汇总删除出库单恢复库存()
        Dim a As String = 新商品("槽钢", 10)
        保存(2, "南方客户" & 标记, {a}, {3}, {9})
        Dim 编号 As String = 查询("select 编号 from 仓库单表 where 客户或供应商 = @a", "南方客户" & 标记)
        Dim f As Form1 = 主窗口()
        Try
            应答(Sub() f.ToolStripButton1进出汇总.PerformClick())
            Dim 行 As DataGridViewRow = 单据行(f, 编号)
            Assert.NotNull(行)
            f.DataGridView1入库.ClearSelection()
            f.DataGridView1入库.CurrentCell = 行.Cells(0)
            行.Selected = True
            应答(Sub() f.删除选中订单ToolStripMenuItem.PerformClick())
            等到(Function() 查询("select 数量 from 商品表 where ID = @a", a) = "10")
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 双击商品信息打开选择窗_名称联想列出商品_关键字批量添加行()
        新商品("扁铁", 10)
        Using d As Global.norrivan.入库单 = 打开(1)
            ' Double-clicking the 商品信息 cell opens the product picker.
            Dim 列 As Integer = d.DataGridView1.Columns("商品信息").Index
            应答(Sub() d.DataGridView1.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.DataGridView1, New Object() {New DataGridViewCellEventArgs(列, 0)}))
            Assert.Contains(见到, Function(x) TypeOf x Is Global.norrivan.产品选择)

            ' Typing part of a name in 产品名称 lists the product below the cell.
            Dim 行 As Integer = d.DataGridView1.Rows.Add()
            d.DataGridView1.CurrentCell = d.DataGridView1.Rows(行).Cells("产品名称")
            d.DataGridView1.Rows(行).Cells("产品名称").Value = "扁铁" & 标记
            Assert.True(d.Panel1自动查询产品.Visible)
            Assert.Contains("扁铁" & 标记, d.DataGridView1自动查询产品.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells(2).Value)))
            ' The list is closed with its close picture (its row numbering repaints it without end while shown).
            d.PictureBox1自动查询产品关闭.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.PictureBox1自动查询产品关闭, New Object() {EventArgs.Empty})

            ' The keyword batch hands back the matched products, which come in as lines.
            批量关键字 = "扁铁" & 标记
            应答(Sub() d.批量添加产品ToolStripMenuItem.PerformClick())
            Assert.Contains("扁铁" & 标记, d.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells("列2").Value)))
        End Using
    End Sub

    <Fact>
    Public Sub 进出汇总关键字只列出该单位的单据_本月列出本月单据()
        Dim a As String = 新商品("槽钢", 10), b As String = 新商品("石灰", 10)
        保存(1, "甲厂" & 标记, {a}, {2}, {5})
        保存(1, "乙厂" & 标记, {b}, {3}, {6})
        保存(2, "丙店" & 标记, {a}, {1}, {8})
        Dim f As Form1 = 主窗口()
        Try
            应答(Sub() f.ToolStripButton1进出汇总.PerformClick())
            f.TextBox1入库_查询条件.Text = "甲厂" & 标记
            应答(Sub() f.Button1入库_开始查询.PerformClick())
            Assert.Equal({"甲厂" & 标记}, 列出的单位(f))
            应答(Sub() f.Button入库_本月.PerformClick())
            Assert.Empty({"甲厂", "乙厂", "丙店"}.Select(Function(x) x & 标记).Except(列出的单位(f)))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 按商品搜索找到该商品的行和合计()
        Dim a As String = 新商品("圆钢", 10), b As String = 新商品("砂石", 10)
        保存(1, "丁厂" & 标记, {a, b}, {4, 7}, {2.5, 3})
        Dim f As Form1 = 主窗口()
        Try
            应答(Sub() f.ToolStripButton1进出汇总.PerformClick())
            ' The button is clicked with its tab left hidden: shown, the by-product list repaints without end here.
            f.TextBox1入库商品方式搜索条件.Text = "砂石" & 标记
            应答(Sub() 点击(f.Button1入库商品方式开始搜索))
            等到(Function() f.DataGridView1入库商品列表.Rows.Count = 1 AndAlso Convert.ToString(f.DataGridView1入库商品列表.Rows(0).Cells("产品品名").Value) = "砂石" & 标记)
            Assert.Equal("7", Convert.ToString(f.DataGridView1入库商品列表_合计.Rows(0).Cells("file_storen").Value))
            Assert.Equal(21.0, CDbl(f.DataGridView1入库商品列表_合计.Rows(0).Cells("file_PurchaseSum").Value))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 出库单点客户框从选择窗选客户并随单保存()
        执行("insert into 分类表 (类型, 分类名称) values ('客户分类', @a)", "零售" & 标记)
        执行("insert into 供应商 (名称, 标记, 供应商分类) select @a, 1, ID from 分类表 where 分类名称 = @b", "戊店" & 标记, "零售" & 标记)
        保存(2, "戊店" & 标记, {新商品("铁丝", 10)}, {1}, {4}, True)
        Assert.Equal("2", 查询("select 用途 from 仓库单表 where 客户或供应商 = @a", "戊店" & 标记))
    End Sub

    <Fact>
    Public Sub 利润分析列出进货单据和自费支出及其合计()
        Dim 商品 As String = 新商品("利润", 50)
        Try
            保存(1, "进一" & 标记, {商品}, {5}, {12.5})
            保存(1, "进二" & 标记, {商品}, {3}, {30})
            保存(2, "出一" & 标记, {商品}, {2}, {15})
            应答(Sub()
                   Using a As New Global.norrivan.Form_自定义费用_添加()
                       a.Show()
                       a.TextBox1金额.Text = "100" : a.TextBox1备注.Text = "房租" & 标记 : a.Button1.PerformClick()
                       a.DateTimePicker1日期.Value = Today.AddDays(-60)
                       a.TextBox1金额.Text = "70" : a.TextBox1备注.Text = "旧账" & 标记 : a.Button1.PerformClick()
                       a.DateTimePicker1日期.Value = Today.AddDays(-3)
                       a.ComboBox1状态.SelectedIndex = 1
                       a.TextBox1金额.Text = "60" : a.TextBox1备注.Text = "服务费" & 标记 : a.Button1.PerformClick()
                   End Using
               End Sub)
            Using p As New Global.norrivan.Form_利润分析()
                应答(Sub() p.Show())
                Dim 进货 As List(Of DataGridViewRow) = p.DataGridView1进货支出.Rows.Cast(Of DataGridViewRow)().ToList()
                Assert.Equal({"进一" & 标记, "进二" & 标记}, 进货.Select(Function(r) Convert.ToString(r.Cells("Column1进货_客户名称").Value)).Where(Function(s) s.EndsWith(标记)).OrderBy(Function(s) s))
                Dim 合计 As DataGridViewRow = 进货.Single(Function(r) Convert.ToString(r.Cells("Column1进货_单据日期").Value).StartsWith("合"))
                Assert.Equal(Convert.ToDouble(查询("select sum(总额) from 仓库单表 where 用途 = 1 and date(单据日期) = date('now', 'localtime')")), Convert.ToDouble(合计.Cells("Column1进货_数量").Value), 2)

                ' Fees paid out from a week ago: with both date boxes ticked, then with the start box alone.
                p.DateTimePicker1入库_查询时间1.Value = Today.AddDays(-7) : p.DateTimePicker1入库_查询时间1.Checked = True
                p.DateTimePicker1入库_查询时间2.Value = Today
                For Each 两个 As Boolean In {True, False}
                    p.DateTimePicker1入库_查询时间2.Checked = 两个
                    应答(Sub() p.Button1入库_开始查询.PerformClick())
                    Dim 费用 As List(Of DataGridViewRow) = p.DataGridView1自定义费用支出.Rows.Cast(Of DataGridViewRow)().ToList()
                    Assert.Equal({"房租" & 标记}, 费用.Select(Function(r) Convert.ToString(r.Cells("Column1自定义费用支出_备注").Value)).Where(Function(s) s.EndsWith(标记)))
                    Dim 费用合计 As DataGridViewRow = 费用.Single(Function(r) Convert.ToString(r.Cells("Column1自定义费用支出_日期").Value).StartsWith("合"))
                    Assert.Equal(Convert.ToDouble(查询("select sum(金额) from 自定义费用 where 状态 = '出账(-)' and 日期 >= @a", Today.AddDays(-7).ToString("yyyy-MM-dd"))), Convert.ToDouble(费用合计.Cells("Column1自定义费用支出_金额").Value), 2)
                    ' The fee received three days ago is listed under 自费收入.
                    Assert.Contains("服务费" & 标记, p.DataGridView1自定义费用收入.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells("Column1自定义费用收入_备注").Value)))
                Next
            End Using
        Finally
            执行("delete from 仓库单子表 where 商品ID = @a", 商品)
            执行("delete from 仓库单表 where 客户或供应商 like @a", "%" & 标记)
            执行("delete from 自定义费用 where 备注 like @a", "%" & 标记)
            执行("delete from 产品 where id = @a", 商品)
        End Try
    End Sub

    ' ---- helpers ----

    ' The row of 进出汇总's document list with this document number, or Nothing.
    Private Shared Function 单据行(f As Form1, 编号 As String) As DataGridViewRow
        Return f.DataGridView1入库.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) Convert.ToString(r.Cells("内部单号").Value) = 编号)
    End Function

    Private Function 列出的单位(f As Form1) As String()
        Return f.DataGridView1入库.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells("入库日期列").Value)).Where(Function(x) x.EndsWith(标记)).ToArray()
    End Function

    Private 批量关键字 As String = ""
    Private 选择单位 As String = ""
    Private 查看后确定 As Boolean

    Private Function 新商品(名称 As String, 库存 As Integer) As String
        执行("insert into 产品 (商品名称, 编码, 规格, 单位, 单价, 出库价, 库存) values (@a, @b, '1', '个', 1, 1, @c)", 名称 & 标记, "T" & 标记, CStr(库存))
        Return 查询("select id from 产品 where 商品名称 = @a", 名称 & 标记)
    End Function

    ' Opens 入库单 as Form1's 新增 does and types the lines and totals into it, then 保存并关闭; with 选 the unit is
    ' picked in the window a click on its box opens.
    Private Sub 保存(状态 As Integer, 单位 As String, 商品() As String, 数量() As Double, 价格() As Double, Optional 选 As Boolean = False, Optional 件数 As String = "0")
        Using d As Global.norrivan.入库单 = 打开(状态)
            If 选 Then
                选择单位 = 单位
                ' The picked name also opens the name type-ahead list, closed with its close picture (shown, it repaints without end here).
                应答(Sub()
                       点击(d.TextBox1供应商)
                       点击(d.PictureBox3)
                   End Sub)
            Else
                d.TextBox1供应商.Text = 单位
            End If
            For i As Integer = 0 To 商品.Length - 1
                Dim r As DataGridViewRow = d.DataGridView1.Rows(d.DataGridView1.Rows.Add())
                r.Cells("商品名称").Value = 查询("select 名称 from 商品表 where ID = @a", 商品(i))
                ' 换算率 is a hidden column that nothing fills, so it stays empty.
                r.Cells("规格1").Value = "1" : r.Cells("编号").Value = "T" & 标记 : r.Cells("件数").Value = 件数
                r.Cells("数量").Value = CStr(数量(i)) : r.Cells("价格").Value = CStr(价格(i))
                r.Cells("商品ID").Value = 商品(i) : r.Cells("退货ID").Value = "0"
            Next
            d.TextBox1数量.Text = CStr(数量.Sum())
            d.TextBox1总额.Text = CStr(Enumerable.Range(0, 数量.Length).Sum(Function(i) 数量(i) * 价格(i)))
            应答(Sub() d.Button1保存关闭.PerformClick())
        End Using
    End Sub

    Private Sub 点击(c As Control)
        c.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    Private Function 打开(状态 As Integer) As Global.norrivan.入库单
        Dim d As New Global.norrivan.入库单()
        d.状态 = 状态
        应答(Sub() d.Show())
        Return d
    End Function

    Private Function 主窗口() As Form1
        Dim f As New Form1()
        应答(Sub() f.Show())
        Return f
    End Function

    ' Runs the action while a timer answers what it opens: the login is logged in, the keyword batch is
    ' started with 批量关键字, 选择单位 is double-clicked in the unit picker, message boxes get Yes, and every
    ' other new form is noted and closed (入库单 ends with OK while 查看后确定 is set).
    Private Sub 应答(动作 As Action)
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               For Each o As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If TypeOf o Is Global.norrivan.程序登录 Then
                                       CType(o, Global.norrivan.程序登录).Button1登录.PerformClick()
                                   ElseIf TypeOf o Is Global.norrivan.Form_出入库单_批量导入产品 Then
                                       Dim b As Global.norrivan.Form_出入库单_批量导入产品 = CType(o, Global.norrivan.Form_出入库单_批量导入产品)
                                       If b.TextBox1.Text = "" Then b.TextBox1.Text = 批量关键字 : b.Button1开始导入.PerformClick()
                                   ElseIf TypeOf o Is Global.norrivan.选择供应商 AndAlso o.Visible Then
                                       Dim g As DataGridView = CType(o, Global.norrivan.选择供应商).DataGridView1
                                       Dim r As DataGridViewRow = g.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(x) Convert.ToString(x.Cells("Column1供应商名称").Value) = 选择单位)
                                       If r IsNot Nothing Then g.CurrentCell = r.Cells("Column1供应商名称") : g.GetType().GetMethod("OnCellContentDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, New Object() {New DataGridViewCellEventArgs(0, r.Index)})
                                   ElseIf o.GetType().FullName.Contains("MessageBox") Then
                                       If Not 见到.Contains(o) Then 见到.Add(o)
                                       ' Answered on the box's own thread (the keyword batch shows one from its worker).
                                       If o.IsHandleCreated Then o.BeginInvoke(Sub()
                                                                                  Try
                                                                                      o.DialogResult = DialogResult.Yes
                                                                                      o.Close()
                                                                                  Catch
                                                                                  End Try
                                                                              End Sub)
                                   ElseIf o.Modal Then
                                       If Not 见到.Contains(o) Then 见到.Add(o)
                                       If o.Visible AndAlso 查看后确定 AndAlso TypeOf o Is Global.norrivan.入库单 Then
                                           o.DialogResult = DialogResult.OK
                                       ElseIf o.Visible Then
                                           o.Close()
                                       End If
                                   End If
                               Next
                           End Sub
        t.Start()
        动作()
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
        t.Stop()
    End Sub

    Private Sub 等到(条件 As Func(Of Boolean))
        For i As Integer = 1 To 100
            If 条件() Then Return
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
        Assert.True(条件())
    End Sub

End Class
