' Stocktake, invoices, custom fees, order merge and profit analysis (issue 20): each job through its own forms,
' message boxes and dialogs answered by a timer as the user would, rows checked in the program's database.
Imports 数据库访问

''' <summary>
''' Each test feeds the program's forms and checks the rows they leave. xUnit builds a new instance
''' per test, so the constructor's call to 库 runs before every test.
''' </summary>
Public Class StocktakeInvoiceFeeTests

    ''' <summary>
    ''' 标记 is a 6-hex suffix added to every name and remark a test inserts. Cleanup deletes by it,
    ''' leaving other rows untouched.
    ''' </summary>
    Private ReadOnly 标记 As String = Guid.NewGuid().ToString("N").Substring(0, 6)

    Public Sub New()
        库()
    End Sub

    <Fact>
    Public Sub 盘点列出商品库存搜索后记下盘点数()
        Dim 名称 As String = "盘点螺丝" & 标记
        执行("insert into 产品 (编码, 商品名称, 类别, 库存, 单位) values (@a, @b, '五金', 12, '个')", "PD" & 标记, 名称)
        ' The new product's 商品id is read back from 库存物品 so the later queries can match on it.
        Dim id As String = 查询("select 商品id from 库存物品 where 商品名称 = @a", 名称)
        ' The handler answers the stock-edit dialog with a counted stock of 5.
        Dim 应答 As Timer = 应答计时器(Sub(f)
                                   If TypeOf f Is Global.norrivan.Form2_盘点修改库存 Then
                                       Dim d = CType(f, Global.norrivan.Form2_盘点修改库存)
                                       d.TextBox1盘点库存.Text = "5"
                                       d.Button1确定修改库存.PerformClick()
                                   End If
                               End Sub)
        ' This is the default Form1 instance. Its Show raises the login form, which the timer
        ' answers.
        Dim 主窗口 As Global.norrivan.Form1 = Global.norrivan.My.MyProject.Forms.Form1
        Try
            主窗口.Show()
            主窗口.ToolStripButton1库存盘点.PerformClick()
            Dim 表格 As DataGridView = 主窗口.DataGridView1库存盘点
            等到(Function() 行(表格, 名称) IsNot Nothing)
            ' Stock 12 is listed with two decimals as "12.00".
            Assert.Equal("12.00", 行(表格, 名称).Cells("合计").Value.ToString())

            主窗口.TextBox1盘点商品名称.Text = 名称
            主窗口.Button1开始盘点搜索.PerformClick()
            等到(Function() 表格.Rows.Count = 1)
            Assert.Equal(名称, 表格.Rows(0).Cells("商品名称").Value.ToString())

            表格.CurrentCell = 表格.Rows(0).Cells("商品名称")
            主窗口.输入盘点库存ToolStripMenuItem.PerformClick()
            ' After the edit, the grid and 库存物品 both show 5. The correction record holds old|new
            ' as "12|5".
            Assert.Equal("5", 表格.Rows(0).Cells("合计").Value.ToString())
            Assert.Equal("5", 查询("select 合计 from 库存物品 where 商品id = @a", id))
            Assert.Equal("12|5", 查询("select 修正前库存 || '|' || 修正库存 from 盘点修正记录表 where 商品id = @a", id))

            ' Starting at -1 makes it plain if the detail form never opened.
            Dim 修正行数 As Integer = -1
            应答.Tag = CType(Sub(f As Form)
                               ' The grid's new-row placeholder is not counted.
                               If TypeOf f Is Global.norrivan.盘点详细 Then 修正行数 = CType(f, Global.norrivan.盘点详细).DataGridView1盘点修正.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)
                           End Sub, Action(Of Form))
            主窗口.查看盘点库存修正记录ToolStripMenuItem.PerformClick()
            Assert.Equal(1, 修正行数)
        Finally
            主窗口.Close()
            应答.Stop()
            执行("delete from 产品_盘点_修正 where fu产品ID = @a", id)
            执行("delete from 产品 where 商品名称 = @a", 名称)
        End Try
    End Sub

    <Fact>
    Public Sub 盘点分类下拉列出产品分类_选中分类只列出其商品()
        执行("insert into 分类表 (类型, 上级编号, 分类名称) values ('产品分类', 0, @a), ('产品分类', 0, @b), ('产品规格', 0, @c), ('产品单位', 0, @d)", "五金" & 标记, "建材" & 标记, "M8" & 标记, "把" & 标记)
        执行("insert into 产品 (商品名称, 库存, 类别, 规格, 单位) select @a, 1, ID, (select ID from 分类表 where 分类名称 = @c), (select ID from 分类表 where 分类名称 = @d) from 分类表 where 分类名称 = @b", "扳手" & 标记, "五金" & 标记, "M8" & 标记, "把" & 标记)
        执行("insert into 产品 (商品名称, 库存, 类别) select @a, 1, ID from 分类表 where 分类名称 = @b", "水泥" & 标记, "建材" & 标记)
        ' With no handler, the timer only answers message boxes and logs in; other modal forms are
        ' just closed.
        Dim 应答 As Timer = 应答计时器(Nothing)
        Dim 主窗口 As Global.norrivan.Form1 = Global.norrivan.My.MyProject.Forms.Form1
        Try
            主窗口.Show()
            主窗口.ToolStripButton1库存盘点.PerformClick()
            Dim 表格 As DataGridView = 主窗口.DataGridView1库存盘点
            等到(Function() 行(表格, "扳手" & 标记) IsNot Nothing)
            ' The list (and the export made from it) gives the category, spec and unit by name.
            Assert.Equal({"五金", "M8", "把"}.Select(Function(n) n & 标记), {"分类关系", "列_型号", "列_单位"}.Select(Function(c) Convert.ToString(行(表格, "扳手" & 标记).Cells(c).Value)))
            ' OnEnter is raised through reflection, as focus would raise it, before the category
            ' is picked by its text.
            Dim 框 As ComboBox = 主窗口.ComboBox1盘点分类
            ' The alarm page's category box must also list the newly added category.
            Assert.Contains("建材" & 标记, 主窗口.ComboBox1库存报警分类.Items.Cast(Of Object)().Select(Function(o) o.ToString()))
            框.GetType().GetMethod("OnEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(框, {EventArgs.Empty})
            框.SelectedIndex = 框.Items.Cast(Of Object)().ToList().FindIndex(Function(o) o.ToString() = "建材" & 标记)
            等到(Function() 行(表格, "扳手" & 标记) Is Nothing)
            ' 水泥 belongs to the chosen category, so it must stay listed while 扳手 drops out.
            Assert.NotNull(行(表格, "水泥" & 标记))
        Finally
            主窗口.Close()
            应答.Stop()
            执行("delete from 产品 where 商品名称 in (@a, @b)", "扳手" & 标记, "水泥" & 标记)
            执行("delete from 分类表 where 分类名称 in (@a, @b, @c, @d)", "五金" & 标记, "建材" & 标记, "M8" & 标记, "把" & 标记)
        End Try
    End Sub

    ' The stock alarm page's label gives the number of products at or under their alarm count.
    <Fact>
    Public Sub 库存报警页显示报警商品的条数()
        执行("insert into 产品 (商品名称, 库存, 报警数) values (@a, 0, 5), (@b, 1, 5)", "报警甲" & 标记, "报警乙" & 标记)
        Dim 应答 As Timer = 应答计时器(Nothing)
        Dim 主窗口 As Global.norrivan.Form1 = Global.norrivan.My.MyProject.Forms.Form1
        Try
            主窗口.Show()
            主窗口.ToolStripButton1库存报警.PerformClick()
            ' The expected count is read from 库存报警. The label text must end in "\<count>条", and 等到
            ' fails the test if it never does.
            Dim 条数 As String = 查询("select count(*) from 库存报警")
            等到(Function() 主窗口.Label1报警_页数统计.Text.EndsWith("\" & 条数 & "条"))
        Finally
            主窗口.Close()
            应答.Stop()
            执行("delete from 产品 where 商品名称 in (@a, @b)", "报警甲" & 标记, "报警乙" & 标记)
        End Try
    End Sub

    <Fact>
    Public Sub 盘点翻页显示下一页的商品()
        ' With one product per page, 乙 is listed first. After 下一页, 甲 appears and 乙 is gone.
        Dim 甲 As String = "翻页甲" & 标记
        Dim 乙 As String = "翻页乙" & 标记
        执行("insert into 产品 (商品名称, 库存) values (@a, 1)", 甲)
        执行("insert into 产品 (商品名称, 库存) values (@a, 2)", 乙)
        Dim 应答 As Timer = 应答计时器(Nothing)
        Dim 主窗口 As Global.norrivan.Form1 = Global.norrivan.My.MyProject.Forms.Form1
        Try
            主窗口.Show()
            主窗口.TextBox1盘点_每页商品数.Text = "1"
            主窗口.ToolStripButton1库存盘点.PerformClick()
            Dim 表格 As DataGridView = 主窗口.DataGridView1库存盘点
            等到(Function() 行(表格, 乙) IsNot Nothing)
            主窗口.Button1盘点_下一页.PerformClick()
            等到(Function() 行(表格, 甲) IsNot Nothing)
            Assert.Null(行(表格, 乙))
        Finally
            主窗口.Close()
            应答.Stop()
            执行("delete from 产品 where 商品名称 in (@a, @b)", 甲, 乙)
        End Try
    End Sub

    ' The totals row adds the listed stock with its fractions; a product whose alarm count is empty is listed too.
    <Fact>
    Public Sub 盘点合计行加总带小数的库存_报警数为空的也列出()
        ' The two products hold 1.4 each, so the totals row must read 1.4 + 1.4 = "2.80". The
        ' second product has an empty alarm count.
        Dim 名称 As String = "盘点小数" & 标记
        执行("insert into 产品 (商品名称, 库存, 报警数) values (@a, 1.4, 2), (@b, 1.4, '')", 名称 & "甲", 名称 & "乙")
        Dim 应答 As Timer = 应答计时器(Nothing)
        Dim 主窗口 As Global.norrivan.Form1 = Global.norrivan.My.MyProject.Forms.Form1
        Try
            主窗口.Show()
            主窗口.ToolStripButton1库存盘点.PerformClick()
            主窗口.TextBox1盘点商品名称.Text = 名称
            主窗口.Button1开始盘点搜索.PerformClick()
            等到(Function() 主窗口.DataGridView1库存盘点.Rows.Count = 2)
            等到(Function() Convert.ToString(主窗口.DataGridView1库存盘点合计.Rows(0).Cells("jichushuliang").Value) = "2.80")
        Finally
            主窗口.Close()
            应答.Stop()
            执行("delete from 产品 where 商品名称 like @a", 名称 & "%")
        End Try
    End Sub

    <Fact>
    Public Sub 发票记录显示供应商可搜索修改删除()
        Dim 供应商 As String = "发票供应商" & 标记
        Dim 应答 As Timer = 应答计时器(Nothing)
        Try
            Using a As New Global.norrivan.Form2_发票记录_添加新记录()
                a.Show()
                ' A save with every field empty must add nothing, so the count stays "0".
                a.Button1确定添加.PerformClick()
                Assert.Equal("0", 查询("select count(*) from 发票记录 where 备注 = @a", 标记))
                a.TextBox1供应商名称.Text = 供应商
                a.TextBox1订货金额.Text = "1000"
                a.TextBox1开票金额.Text = "800"
                a.TextBox1备注.Text = 标记
                a.Button1确定添加.PerformClick()
            End Using
            Using l As New Global.norrivan.Form2_发票记录()
                l.Show()
                l.TextBox1搜索.Text = 供应商
                l.Button1开始搜索.PerformClick()
                Assert.Equal(1, l.DataGridView1.Rows.Count)
                Assert.Equal(供应商, l.DataGridView1.Rows(0).Cells("Column1供应商名称").Value.ToString())

                ' Limiting the order date to tomorrow through the day after excludes today's
                ' record, giving 0 rows. Unchecking both pickers removes the limit again.
                l.DateTimePicker1订货日期开始.Value = Date.Today.AddDays(1)
                l.DateTimePicker1订货日期开始.Checked = True
                l.DateTimePicker1订货日期结束.Value = Date.Today.AddDays(2)
                l.DateTimePicker1订货日期结束.Checked = True
                l.Button1开始搜索.PerformClick()
                Assert.Equal(0, l.DataGridView1.Rows.Count)
                l.DateTimePicker1订货日期开始.Checked = False
                l.DateTimePicker1订货日期结束.Checked = False
                l.Button1开始搜索.PerformClick()

                应答.Tag = CType(Sub(f As Form)
                                   If TypeOf f Is Global.norrivan.Form2_发票记录_添加新记录 Then
                                       CType(f, Global.norrivan.Form2_发票记录_添加新记录).TextBox1订货金额.Text = "1234"
                                       CType(f, Global.norrivan.Form2_发票记录_添加新记录).Button1确定添加.PerformClick()
                                   End If
                               End Sub, Action(Of Form))
                点单元格(l.DataGridView1, 7, 0)
                ' The click on column 7 opened the edit form; the Tag handler changed the amount
                ' to 1234 and saved it.
                Assert.Equal("1234", 查询("select 订货金额 from 发票记录 where 备注 = @a", 标记))

                点单元格(l.DataGridView1, 8, 0)
                ' The click on column 8 deletes the record; its confirmation box is answered OK by
                ' the timer.
                Assert.Equal("0", 查询("select count(*) from 发票记录 where 备注 = @a", 标记))
            End Using
        Finally
            应答.Stop()
            执行("delete from 发票记录 where 备注 = @a", 标记)
        End Try
    End Sub

    <Fact>
    Public Sub 自定义费用添加后列出合计搜索修改()
        Dim 应答 As Timer = 应答计时器(Nothing)
        Try
            Using a As New Global.norrivan.Form_自定义费用_添加()
                a.Show()
                ' An empty amount must not be saved; only the 120.5 and 30 entries count.
                a.TextBox1金额.Text = ""
                a.Button1.PerformClick()
                a.TextBox1金额.Text = "120.5"
                a.TextBox1备注.Text = "房租" & 标记
                a.ComboBox1状态.SelectedIndex = 1
                a.Button1.PerformClick()
                a.TextBox1金额.Text = "30"
                a.TextBox1备注.Text = "水电" & 标记
                a.Button1.PerformClick()
            End Using
            Using l As New Global.norrivan.Form_自定义费用()
                l.Show()
                l.TextBox1备注.Text = 标记
                l.Button1开始搜索.PerformClick()
                Dim 表格 As DataGridView = l.DataGridView1
                ' The totals row is the one whose 日期 cell reads 总额. It must hold 120.5 + 30 =
                ' "150.50".
                Dim 合计 As DataGridViewRow = 表格.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells("Column1日期").Value) = "总额")
                Assert.Equal("150.50", 合计.Cells("Column1金额").Value.ToString())
                Assert.Equal(2, 表格.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Convert.ToString(r.Cells("Column1备注").Value).EndsWith(标记)))

                应答.Tag = CType(Sub(f As Form)
                                   If TypeOf f Is Global.norrivan.Form_自定义费用_添加 Then
                                       CType(f, Global.norrivan.Form_自定义费用_添加).TextBox1金额.Text = "150"
                                       CType(f, Global.norrivan.Form_自定义费用_添加).Button1.PerformClick()
                                   End If
                               End Sub, Action(Of Form))
                表格.CurrentCell = 表格.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells("Column1备注").Value) = "房租" & 标记).Cells("Column1备注")
                ' The edit form opened for the 房租 row gets amount 150 from the Tag handler. The
                ' state picked by index 1 is stored as 入账(+).
                l.修改选中ToolStripMenuItem.PerformClick()
                Assert.Equal("入账(+)|150", 查询("select 状态 || '|' || 金额 from 自定义费用 where 备注 = @a", "房租" & 标记))
            End Using
        Finally
            应答.Stop()
            执行("delete from 自定义费用 where 备注 like @a", "%" & 标记)
        End Try
    End Sub

    <Fact>
    Public Sub 合并订单拒绝空名称和无订单选两单存为两项()
        Dim 时间 As String = Now.ToString("yyyy-MM-dd HH:mm:ss")
        执行("insert into 仓库单表 (用途, 单据日期, 编号, 备注) values (2, @a, '7701', @b), (2, @a, '7702', @b)", 时间, 标记)
        Dim 应答 As Timer = 应答计时器(Sub(f)
                                   If TypeOf f Is Global.norrivan.Form2_合并订单_选择单号 Then
                                       Dim p = CType(f, Global.norrivan.Form2_合并订单_选择单号)
                                       For Each r As DataGridViewRow In p.DataGridView1入库.Rows
                                           If Convert.ToString(r.Cells("Column1入库_备注").Value) = 标记 Then r.Cells("Column1入库_选择").Value = True
                                       Next
                                       p.Button1确定返回.PerformClick()
                                   End If
                               End Sub)
        Try
            Using a As New Global.norrivan.Form2_合并订单_add()
                a.Show()
                ' A save without a name must add no group.
                a.Button1确定保存.PerformClick()
                Assert.Equal("0", 查询("select count(*) from 订单组 where 备注 = @a", 标记))
                a.TextBox1名称.Text = "合并" & 标记
                a.TextBox1备注.Text = 标记
                ' With a name but no orders, the save still adds nothing and opens the picker
                ' instead. The handler ticks both tagged rows, which fills the list with 7701 and
                ' 7702.
                a.Button1确定保存.PerformClick()
                Assert.Equal("0", 查询("select count(*) from 订单组 where 备注 = @a", 标记))
                Assert.Equal(New String() {"7701", "7702"}, a.ListBox1单号.Items.Cast(Of Object)().Select(Function(x) x.ToString()).ToArray())
                a.Button1确定保存.PerformClick()
                ' The third save stores both order numbers joined by "/".
                Assert.Equal("7701/7702", 查询("select 订单编号列表 from 订单组 where 备注 = @a", 标记))
            End Using
        Finally
            应答.Stop()
            执行("delete from 订单组 where 备注 = @a", 标记)
            执行("delete from 仓库单表 where 备注 = @a", 标记)
        End Try
    End Sub

    <Fact>
    Public Sub 利润分析列出今天的销售及合计()
        Dim 时间 As String = Now.ToString("yyyy-MM-dd HH:mm:ss")
        执行("insert into 仓库单表 (用途, 编号, 单据日期, 客户或供应商, 数量, 总额, 备注) values (2, 'LR1' || @b, @a, '客户', 5, 150.5, @b), (2, 'LR2' || @b, @a, '客户', 2, 49.5, @b)", 时间, 标记)
        Dim 应答 As Timer = 应答计时器(Nothing)
        Try
            Using p As New Global.norrivan.Form_利润分析()
                p.Show()
                ' Both of today's sales rows (150.5 and 49.5) must be listed.
                Dim 行们 = p.DataGridView1出货收入.Rows.Cast(Of DataGridViewRow)()
                Assert.Equal(2, 行们.Count(Function(r) Convert.ToString(r.Cells("Column1出货_备注").Value) = 标记))
                Dim 合计 As DataGridViewRow = 行们.First(Function(r) Convert.ToString(r.Cells("Column1出货_编号").Value) = "合计")
                ' The 合计 row must equal the sum of today's 总额 from 出货单主, compared to 2 decimal
                ' places.
                Assert.Equal(Convert.ToDouble(查询("select sum(总额) from 出货单主 where date(单据日期) = date(@a)", 时间)), Convert.ToDouble(合计.Cells("Column1出货_总额").Value), 2)
            End Using
        Finally
            应答.Stop()
            执行("delete from 仓库单表 where 备注 = @a", 标记)
        End Try
    End Sub

    ' Answers message boxes with OK, logs in at the login form (Form1 asks for it), and hands every other new modal form
    ' to 处理 (or to the Action in the timer's Tag), outside the tick, so a message box it raises is answered too; the form
    ' is closed after.
    Private Function 应答计时器(处理 As Action(Of Form)) As Timer
        ' 见过 keeps each modal form from being handed to the handler more than once.
        Dim 见过 As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 200, .Tag = 处理}
        AddHandler t.Tick, Sub()
                               ' ToList takes a snapshot, since closing forms changes OpenForms.
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If Not f.Visible OrElse 见过.Contains(f) Then Continue For
                                   ' Message boxes are recognised by their type name. They get OK
                                   ' and are closed straight away.
                                   If f.GetType().FullName.Contains("MessageBox") Then
                                       f.DialogResult = DialogResult.OK
                                       f.Close()
                                   ElseIf f.Modal Then
                                       见过.Add(f)
                                       ' Tag is read when the form is first seen, so a later
                                       ' change to Tag does not affect it.
                                       Dim a As Action(Of Form) = CType(t.Tag, Action(Of Form))
                                       ' BeginInvoke runs the handler after the tick returns,
                                       ' inside the form's modal loop. The timer keeps ticking
                                       ' there and can answer any box the handler raises.
                                       f.BeginInvoke(Sub()
                                                         If TypeOf f Is Global.norrivan.程序登录 Then CType(f, Global.norrivan.程序登录).Button1登录.PerformClick()
                                                         If a IsNot Nothing Then a(f)
                                                         ' The form is closed if it is still visible, so the
                                                         ' ShowDialog that opened it returns.
                                                         If f.Visible Then f.Close()
                                                     End Sub)
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Checks the condition before pumping, so it returns at once if it already holds. Otherwise it
    ''' retries for at most 200 × 50 ms, about 10 s, and the final Assert.True fails the test.
    ''' </summary>
    Private Shared Sub 等到(条件 As Func(Of Boolean))
        For i As Integer = 1 To 200
            If 条件() Then Return
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
        Assert.True(条件())
    End Sub

    ''' <summary>
    ''' Returns the first row whose 商品名称 cell matches, or Nothing. Convert.ToString turns an empty
    ''' cell into "".
    ''' </summary>
    Private Shared Function 行(表格 As DataGridView, 名称 As String) As DataGridViewRow
        Return 表格.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) Convert.ToString(r.Cells("商品名称").Value) = 名称)
    End Function

    ' A click on a grid cell's content, as the grid raises it.
    Private Shared Sub 点单元格(表格 As DataGridView, 列 As Integer, 行号 As Integer)
        表格.CurrentCell = 表格.Rows(行号).Cells(列)
        表格.GetType().GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(表格, New Object() {New DataGridViewCellEventArgs(列, 行号)})
    End Sub

End Class
