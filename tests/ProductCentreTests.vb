' Product centre 产品选择 (issue 18): products added through its add tab show in the list, a search and page 2;
' edit, delete, zero stock, quick-add, Excel/csv and stock import, the picker and the exports go through its own buttons.
' Issue 32: codes with a prefix, the 规格 search, the category filter and the totals row's columns.
Imports 数据库访问

''' <summary>
''' Drives the product centre form through its own buttons, menus and boxes, and checks the outcome
''' in the grid, in exported workbooks or through 查询's text results.
''' </summary>
Public Class ProductCentreTests

    ''' <summary>
    ''' "中心" plus six hex digits of a new GUID; xUnit builds a new instance for each test, so every
    ''' product name, category and temp file a test makes starts with a prefix no other run shares.
    ''' </summary>
    Private ReadOnly 前缀 As String = "中心" & Guid.NewGuid().ToString("N").Substring(0, 6)

    Public Sub New()
        库()
        ' The centre's buttons check the rights of the operator who logged in, as the program starts.
        Using l As New Global.norrivan.程序登录()
            ' The login form is shown before its boxes are filled and its button clicked; the
            ' Using disposes it once the login has run.
            l.Show()
            l.ComboBox1用户名.Text = "管理员"
            l.TextBox1密码.Text = ""
            l.Button1登录.PerformClick()
        End Using
    End Sub

    ''' <summary>
    ''' Adds two products, checks one row's columns, pages through at one product per page, then
    ''' searches by part of a name.
    ''' </summary>
    <Fact>
    Public Sub 添加的商品在列表搜索和第二页各列正确()
        执行("delete from 产品")
        ' 打开中心 shows a new centre and pumps messages once; the Using disposes it when the test
        ' ends.
        Using f As 产品选择 = 打开中心()
            添加(f, 前缀 & "扳手", "9100001", "12.5", "20", "30")
            添加(f, 前缀 & "螺丝刀", "9100002", "3", "5", "100")
            ' Clicked after adding so the grid holds the new products before 找行 reads it.
            f.Button1产品中心.PerformClick()
            Dim id1 As String = 查询("select id from 产品 where 条码='9100001'")
            Dim 行 As DataGridViewRow = 找行(f, 前缀 & "扳手")
            ' The typed unit price "12.5" comes back as "12.50" in 入库价, while 出库价 "20" and 库存 "30"
            ' come back as typed; each cell goes through Convert.ToString, so the values are
            ' compared as text.
            Assert.Equal({id1, "30", "12.50", "20", "9100001"}, {行.Cells("id").Value, 行.Cells("库存").Value, 行.Cells("入库价").Value, 行.Cells("出库价").Value, 行.Cells("条码").Value}.Select(Function(v) Convert.ToString(v)))

            ' Two products at one per page make two pages, so the page label must start with
            ' "1/2"; the wait also needs the progress picture hidden before the next click.
            f.TextBox1每页商品数.Text = "1"
            f.Button1头页.PerformClick()
            等待(Function() f.Label1页数统计.Text.StartsWith("1/2") AndAlso Not f.PictureBox1进度条.Visible)
            f.Button1下一页.PerformClick()
            等待(Function() f.Label1页数统计.Text.StartsWith("2/2") AndAlso Not f.PictureBox1进度条.Visible)
            ' Only the second product added is on page 2.
            Assert.Equal({前缀 & "螺丝刀"}, 名称列(f))
            f.Button1头页.PerformClick()
            等待(Function() f.Label1页数统计.Text.StartsWith("1/2") AndAlso Not f.PictureBox1进度条.Visible)

            ' The page size goes back to 20, so the search result is not cut to one row.
            f.TextBox1每页商品数.Text = "20"
            f.ComboBox1搜索字段.Text = "名称"
            ' "螺丝" is only part of the name "…螺丝刀", so a name search matches on part of the name.
            f.TextBox1搜索商品名称.Text = "螺丝"
            f.Button1确定搜索.PerformClick()
            Assert.Equal({前缀 & "螺丝刀"}, 名称列(f))
        End Using
    End Sub

    ''' <summary>
    ''' Edits, zeroes one product, deletes one, zeroes all, then deletes all, checking the database
    ''' after each step.
    ''' </summary>
    <Fact>
    Public Sub 修改删除和归零写入数据库()
        执行("delete from 产品")
        Using f As 产品选择 = 打开中心()
            添加(f, 前缀 & "甲", "9200001", "1", "2", "10")
            添加(f, 前缀 & "乙", "9200002", "1", "2", "20")
            添加(f, 前缀 & "丙", "9200003", "1", "2", "30")
            f.Button1产品中心.PerformClick()

            ' Setting CurrentCell selects the row that each context-menu item acts on.
            f.DataGridView1.CurrentCell = 找行(f, 前缀 & "甲").Cells("名称")
            f.修改选中商品ToolStripMenuItem.PerformClick()
            f.TextBox1商品名称.Text = 前缀 & "甲改"
            f.NumericUpDown1报警数.Value = 7
            应答("", AddressOf f.Button1确定添加.PerformClick)
            ' The new name and the alarm count of 7 must both be stored in the same row.
            Assert.Equal("1", 查询("select count(*) from 产品 where 商品名称='" & 前缀 & "甲改' and 报警数=7"))
            ' The edited row is written back into the list.
            Assert.Equal(前缀 & "甲改", f.DataGridView1.CurrentRow.Cells("名称").Value)

            f.DataGridView1.CurrentCell = 找行(f, 前缀 & "乙").Cells("名称")
            应答("0", AddressOf f.选中产品归零ToolStripMenuItem.PerformClick)
            ' The input box gets "0"; only the selected product's stock becomes 0, so 丙 still has
            ' 30.
            Assert.Equal("0", 查询("select 库存 from 产品 where 条码='9200002'"))
            Assert.Equal("30", 查询("select 库存 from 产品 where 条码='9200003'"))

            f.DataGridView1.CurrentCell = 找行(f, 前缀 & "乙").Cells("名称")
            应答("", AddressOf f.删除选中商品ToolStripMenuItem.PerformClick)
            ' A count of 0 for the barcode shows that the row was removed from the table.
            Assert.Equal("0", 查询("select count(*) from 产品 where 条码='9200002'"))

            应答("0", AddressOf f.所有产品归零ToolStripMenuItem.PerformClick)
            ' After zeroing all products, no remaining row (甲改 and 丙) has stock other than 0.
            Assert.Equal("0", 查询("select count(*) from 产品 where 库存<>0"))

            应答("ADMIN_PASSWORD", AddressOf f.删除全部商品ToolStripMenuItem.PerformClick)
            ' Deleting all products goes through an input box; whatever 应答 types there must lead
            ' to an empty table.
            Assert.Equal("0", 查询("select count(*) from 产品"))
        End Using
    End Sub

    <Fact>
    Public Sub 快速添加的规格单位类别出现在下拉框()
        Using f As 产品选择 = 打开中心()
            ' The add tab is opened first, so the quick-added names land in the combo boxes that
            ' the asserts read.
            f.Button1添加新产品.PerformClick()
            快速添加(f, 前缀 & "M8", 前缀 & "箱", 前缀 & "五金")
            ' Each quick-added name becomes the shown text of its combo box.
            Assert.Equal({前缀 & "M8", 前缀 & "箱", 前缀 & "五金"}, {f.ComboBox1规格.Text, f.ComboBox1单位.Text, f.ComboBox1类别.Text})
            ' The spec is also among the box's items, not only typed into it.
            Assert.Contains(前缀 & "M8", f.ComboBox1规格.Items.Cast(Of Object).Select(Function(o) o.ToString))
        End Using
    End Sub

    <Fact>
    Public Sub 添加的商品列出规格单位名称_第二个商品编码接着第一个()
        执行("delete from 产品")
        ' A product without a code (as a statement or an import leaves one) gives no code to go on from.
        执行("insert into 产品 (商品名称) values (@a)", 前缀 & "无编码")
        ' The centre opens after the product without a code is inserted, so that row is already in
        ' the table.
        Using f As 产品选择 = 打开中心()
            f.Button1添加新产品.PerformClick()
            快速添加(f, 前缀 & "M8", 前缀 & "把")
            添加(f, 前缀 & "一", "9600001", "1", "2", "3")
            f.Button1添加新产品.PerformClick()
            ' The first product's code shows as "0001" (checked below), and the next add tab fills
            ' in "000002": the number after 1, padded to six digits.
            Assert.Equal("000002", f.TextBox1编码.Text)
            f.Button1产品中心.PerformClick()
            Dim 行 As DataGridViewRow = 找行(f, 前缀 & "一")
            ' 规格 and 单位 show the quick-added names, not their IDs.
            Assert.Equal({"0001", 前缀 & "M8", 前缀 & "把"}, {行.Cells("编号").Value, 行.Cells("规格").Value, 行.Cells("单位").Value}.Select(Function(v) Convert.ToString(v)))
        End Using
    End Sub

    ' With a code prefix each new code follows the highest code's number, so three products get three codes.
    <Fact>
    Public Sub 带前缀的编码接着最大编码的数字()
        执行("delete from 产品")
        ' The prefix "SP" is typed before every add.
        Using f As 产品选择 = 打开中心()
            For i As Integer = 1 To 3
                f.TextBox1编码前缀.Text = "SP"
                添加(f, 前缀 & "前缀" & i, "980000" & i, "1", "2", "3")
            Next
        End Using
        ' Worked: the first code is SP0001, then each following code takes the next number padded
        ' to six digits, giving SP000002 and SP000003; the subquery orders the codes by id.
        Assert.Equal("SP0001,SP000002,SP000003", 查询("select group_concat(编码) from (select 编码 from 产品 order by id)"))
    End Sub

    ' 搜索字段 规格 finds a product by the spec name the list shows.
    <Fact>
    Public Sub 按规格搜索只列出该规格的商品()
        执行("delete from 产品")
        Using f As 产品选择 = 打开中心()
            ' For each spec, a spec and a unit of its own are quick-added, then a product named
            ' after the spec with "板".
            For Each 规格 As String In {"20cm", "10cm"}
                f.Button1添加新产品.PerformClick()
                快速添加(f, 前缀 & 规格, 前缀 & 规格 & "块")
                添加(f, 前缀 & 规格 & "板", "97000" & 规格, "1", "2", "3")
            Next
            f.Button1产品中心.PerformClick()
            ' Searching 规格 for the full 20cm spec name must leave out the 10cm product.
            f.ComboBox1搜索字段.Text = "规格"
            f.TextBox1搜索商品名称.Text = 前缀 & "20cm"
            f.Button1确定搜索.PerformClick()
            Assert.Equal({前缀 & "20cm板"}, 名称列(f))
        End Using
    End Sub

    ' Closing the import tab's 管理分类 fills the category filter with the product categories; choosing one lists its products.
    <Fact>
    Public Sub 分类筛选列出商品分类_选中分类只列出其商品()
        执行("delete from 产品")
        ' Each pair inserts a 产品分类 category with parent 0, then a product whose 类别 is that
        ' category's ID, found by its name in the insert-select.
        For Each 对 As String() In {({"五金", "扳手"}), ({"建材", "水泥"})}
            执行("insert into 分类表 (类型, 上级编号, 分类名称) values ('产品分类', 0, @a)", 前缀 & 对(0))
            执行("insert into 产品 (商品名称, 类别) select @a, ID from 分类表 where 分类名称 = @b", 前缀 & 对(1), 前缀 & 对(0))
        Next
        ' This timer ticks on the UI thread; if the click keeps the category form open in its own
        ' message loop, the timer closes it so the click can return.
        Dim 关 As New Timer With {.Interval = 200}
        AddHandler 关.Tick, Sub() Application.OpenForms.OfType(Of Global.norrivan.产品分类)().FirstOrDefault(Function(x) x.Visible)?.Close()
        Try
            Using f As 产品选择 = 打开中心()
                关.Start()
                ' Button.PerformClick does nothing unless the button can be selected, and this
                ' button sits on the import tab, which is not shown; calling the protected OnClick
                ' raises Click anyway.
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Button1批量导入管理分类, {EventArgs.Empty})
                关.Stop()
                Dim 框 As ComboBox = f.ComboBox1搜索分类
                ' Contains is used because other categories can also be in the box.
                Assert.Contains(前缀 & "五金", 框.Items.Cast(Of Object)().Select(Function(o) o.ToString()))
                框.SelectedIndex = 框.FindStringExact(前缀 & "建材")
                等待(Function() 名称列(f).Length = 1)
                ' Choosing 建材 lists only 水泥, the product whose 类别 is that category's ID.
                Assert.Equal({前缀 & "水泥"}, 名称列(f))
            End Using
        Finally
            执行("delete from 分类表 where 分类名称 in (@a, @b)", 前缀 & "五金", 前缀 & "建材")
        End Try
    End Sub

    ' The totals row has a column under each list column, in its order, and takes over a list column's new width.
    <Fact>
    Public Sub 合计行每列在列表同序号列下并随列宽()
        Using f As 产品选择 = 打开中心()
            ' The list and the totals row have the same number of columns.
            Assert.Equal(f.DataGridView1.Columns.Count, f.DataGridView1合计.Columns.Count)
            ' The totals row's 数量 column is at the same index as the list's 库存 column.
            Assert.Equal(f.DataGridView1.Columns("库存").Index, f.DataGridView1合计.Columns("数量").Index)
            f.DataGridView1.Columns("自定义6").Width = 111
            ' A width of 111 set on the list's 自定义6 column shows up on the totals column at the
            ' same index.
            Assert.Equal(111, f.DataGridView1合计.Columns(f.DataGridView1.Columns("自定义6").Index).Width)
        End Using
    End Sub

    ''' <summary>
    ''' Runs once with an xls workbook built through NPOI and once with a csv file written line by
    ''' line.
    ''' </summary>
    <Theory>
    <InlineData("xls")>
    <InlineData("csv")>
    Public Sub Excel和csv导入报告数量并在列表显示(扩展名 As String)
        ' A header row and three data rows; the header names are what the mapping boxes below
        ' select.
        Dim 文件 As String = 表格文件(扩展名, {"名称,单价,库存", 前缀 & "导入一,1.5,3", 前缀 & "导入二,2.5,4", 前缀 & "导入三,3.5,5"})
        Using f As 产品选择 = 打开中心()
            f.Button1EXCEL批量导入商品.PerformClick()
            Dim 提示 As String = 导入(f, 文件, Sub()
                                                 f.ComboBox商品名称.Text = "名称"
                                                 f.ComboBox单价.Text = "单价"
                                                 f.ComboBox库存.Text = "库存"
                                             End Sub)
            ' The count message must report all three rows.
            Assert.Contains("共计导入:3个产品", 提示)
            ' The start button's text is back to "确定开始导入" once the import has ended.
            Assert.Equal("确定开始导入", f.Button1确定开始批量导入.Text)
            ' "导入" is the shared part of the three names, so the search lists all three.
            f.TextBox1搜索商品名称.Text = 前缀 & "导入"
            f.ComboBox1搜索字段.Text = "名称"
            f.Button1确定搜索.PerformClick()
            Assert.Equal({前缀 & "导入一", 前缀 & "导入二", 前缀 & "导入三"}, 名称列(f))
        End Using
    End Sub

    ' With the name and ID checks both ticked, a row whose name is already there is not imported, whatever its ID.
    <Fact>
    Public Sub 商品导入按名称和ID查重_名称已有的不再导入()
        Using f As 产品选择 = 打开中心()
            添加(f, 前缀 & "查重", "9500001", "1", "2", "7")
            ' ID 999999 matches no product, but the name is the one just added.
            Dim 文件 As String = 表格文件("xls", {"ID,名称,单价", "999999," & 前缀 & "查重,1.5"})
            f.Button1EXCEL批量导入商品.PerformClick()
            f.CheckBox1批量导入判断_商品名称.Checked = True
            f.CheckBox1批量导入判断_商品ID.Checked = True
            导入(f, 文件, Sub()
                            f.ComboBox1商品ID.Text = "ID"
                            f.ComboBox商品名称.Text = "名称"
                            f.ComboBox单价.Text = "单价"
                        End Sub)
            ' The name still occurs once, so the import row was skipped.
            Assert.Equal("1", 查询("select count(*) from 产品 where 商品名称 = @a", 前缀 & "查重"))
        End Using
    End Sub

    <Fact>
    Public Sub 库存导入按商品ID或编码增加库存()
        Using f As 产品选择 = 打开中心()
            添加(f, 前缀 & "库存", "9300001", "1", "2", "7")
            ' The ID is looked up by barcode so the import file can name the product by ID.
            Dim id As String = 查询("select id from 产品 where 条码='9300001'")
            Dim 文件 As String = 表格文件("xls", {"ID,名称,数量", id & "," & 前缀 & "库存,5"})
            f.Button1EXCEL批量导入库存.PerformClick()
            f.CheckBox1批量导入判断_商品ID.Checked = True
            导入(f, 文件, Sub()
                            f.ComboBox1商品ID.Text = "ID"
                            f.ComboBox商品名称.Text = "名称"
                            f.ComboBox库存.Text = "数量"
                        End Sub)
            ' Worked: 7 in stock plus 5 imported gives 12, so a stock import adds to the stock
            ' instead of replacing it.
            Assert.Equal("12", 查询("select 库存 from 产品 where id=" & id))
            ' The code is read back from the database, so this second file matches by the code the
            ' product was given.
            Dim 按编码 As String = 表格文件("xls", {"编码,名称,数量", 查询("select 编码 from 产品 where id=" & id) & "," & 前缀 & "库存,3"})
            f.Button1EXCEL批量导入库存.PerformClick()
            ' The ID check is off and the code check on, so this import must find the product by
            ' its code.
            f.CheckBox1批量导入判断_商品ID.Checked = False
            f.CheckBox1批量导入判断_编码.Checked = True
            导入(f, 按编码, Sub()
                             f.ComboBox编码.Text = "编码"
                             f.ComboBox商品名称.Text = "名称"
                             f.ComboBox库存.Text = "数量"
                         End Sub)
            ' Worked: 12 plus 3 gives 15.
            Assert.Equal("15", 查询("select 库存 from 产品 where id=" & id))
        End Using
    End Sub

    <Fact>
    Public Sub 选择器把选中的商品交给组合_保存后再开仍列出()
        执行("delete from 产品")
        ' The products are added and the centre is closed before the combination form opens.
        Using f As 产品选择 = 打开中心()
            添加(f, 前缀 & "组一", "9400001", "1", "2", "5")
            添加(f, 前缀 & "组二", "9400002", "1", "2", "5")
        End Using
        Using 组合 As New Global.norrivan.Form2_产品组合_添加()
            组合.Show()
            ' This waits for the picker form that the combination's button opens, and stops on the
            ' first tick that finds it; the Finally clicks 完成 even if a name is not found, so the
            ' picker closes and the outer click can return.
            Dim 选 As New Timer With {.Interval = 300}
            AddHandler 选.Tick, Sub()
                                   Dim p As 产品选择 = Application.OpenForms.OfType(Of 产品选择)().FirstOrDefault(Function(x) x.Visible)
                                   If p Is Nothing Then Return
                                   选.Stop()
                                   Try
                                       For Each 名称 As String In {前缀 & "组一", 前缀 & "组二"}
                                           p.DataGridView1.CurrentCell = 找行(p, 名称).Cells("名称")
                                           ' Each click adds the currently selected row to the
                                           ' picker's choice.
                                           p.增加ToolStripMenuItem.PerformClick()
                                       Next
                                   Finally
                                       p.Button1完成商品选择.PerformClick()
                                   End Try
                               End Sub
            选.Start()
            组合.Button1添加选中的商品.PerformClick()
            Assert.Equal({前缀 & "组一", 前缀 & "组二"}, 组合名称(组合))
            组合.TextBox1编号.Text = 前缀 & "组合"
            组合.Button1确定保存.PerformClick()
        End Using
        ' The combination is reopened for editing with the highest ID in tb2_Products_Compound.
        Using 再开 As New Global.norrivan.Form2_产品组合_添加() With {.修改 = True, .修改ID = CInt(查询("select max(ID) from tb2_Products_Compound"))}
            再开.Show()
            Assert.Equal(前缀 & "组合", 再开.TextBox1编号.Text)
            Assert.Equal({前缀 & "组一", 前缀 & "组二"}, 组合名称(再开))
        End Using
    End Sub

    Private Function 组合名称(组合 As Global.norrivan.Form2_产品组合_添加) As IEnumerable(Of String)
        ' Reads column 0 of each row, skipping the grid's new-row placeholder.
        Return 组合.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells(0).Value))
    End Function

    <Fact>
    Public Sub 导出把列表各列写进文件()
        执行("delete from 产品")
        ' A temp path built from the prefix, so every test instance writes its own file.
        Dim 文件 As String = Path.Combine(Path.GetTempPath(), 前缀 & "导出.xls")
        Using f As 产品选择 = 打开中心()
            添加(f, 前缀 & "导出", "9500001", "12.5", "20", "30")
            f.Button1产品中心.PerformClick()
            存到(文件)
            ' 存到 was started before this click, so its timer answers the save dialog that the menu
            ' item opens.
            f.导出产品ToolStripMenuItem.PerformClick()
        End Using
        Dim 表 As List(Of String()) = 读表(文件)
        Dim 标题 As List(Of String) = 表(0).ToList()
        ' Columns are found by their header names, so the checks do not depend on the export's
        ' column order.
        Assert.Equal({前缀 & "导出", "30", "9500001"}, {表(1)(标题.IndexOf("名称")), 表(1)(标题.IndexOf("库存")), 表(1)(标题.IndexOf("条码"))})
    End Sub

    <Fact>
    Public Sub 导出所有产品信息写出每个商品及其单位分类规格名称()
        执行("delete from 产品")
        Dim 文件 As String = Path.Combine(Path.GetTempPath(), 前缀 & "全部.xls")
        Using f As 产品选择 = 打开中心()
            f.Button1添加新产品.PerformClick()
            快速添加(f, 前缀 & "M6", 前缀 & "盒", 前缀 & "紧固件")
            添加(f, 前缀 & "螺母", "9600001", "1", "2", "40")
            添加(f, 前缀 & "垫片", "9600002", "1", "2", "50")
            存到(文件)
            f.导出所有产品信息ToolStripMenuItem.PerformClick()
        End Using
        Dim 表 As List(Of String()) = 读表(文件)
        Assert.Equal({"名称", "编码", "助记码", "分类", "规格", "库存", "单位", "单价", "出库价", "条码", "报警数", "备注"}, 表(0))
        Assert.Equal({前缀 & "螺母", 前缀 & "垫片"}, 表.Skip(1).Select(Function(r) r(0)))
        ' Worked: row 1 from index 3 holds 分类, 规格, 库存 and 单位 (the header order above), that is
        ' 紧固件, M6, 40 and 盒.
        Assert.Equal({前缀 & "紧固件", 前缀 & "M6", "40", 前缀 & "盒"}, 表(1).Skip(3).Take(4))
    End Sub

    ' 显示/隐藏数据库字段 lists the shown columns with their marks; a column hidden there is still hidden when the centre
    ' opens again, and shown again the same way.
    <Fact>
    Public Sub 隐藏的列再打开仍隐藏再点又显示()
        Try
            ' The first pass hides 规格 and the second shows it again, so the column ends up as it
            ' started.
            For Each 显示 As Boolean In {False, True}
                Using f As 产品选择 = 打开中心()
                    Dim 菜单 As ToolStripMenuItem = f.ContextMenuStrip1.Items("显示/隐藏数据库字段")
                    ' A √ after the name marks a shown column: "规格√" is expected before hiding and
                    ' plain "规格" before showing again.
                    Assert.Contains("规格" & If(显示, "", "√"), 菜单.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
                    ' The context menu is opened over the grid before its submenu drops down and
                    ' the item is clicked.
                    f.ContextMenuStrip1.Show(f.DataGridView1, 50, 50)
                    菜单.ShowDropDown()
                    菜单.DropDownItems("规格").PerformClick()
                    f.ContextMenuStrip1.Close()
                End Using
                Using f As 产品选择 = 打开中心()
                    ' A fresh centre shows the column as it was set in the pass before.
                    Assert.Equal(显示, f.DataGridView1.Columns("规格").Visible)
                End Using
            Next
        Finally
            ' The header file is deleted, so the shown and hidden settings do not carry over to
            ' later runs.
            File.Delete(表头txtname)
        End Try
    End Sub

    ' Closing the centre saves each column's width to the width file.
    <Fact>
    Public Sub 关闭时列宽写入列宽文件()
        Using f As 产品选择 = 打开中心()
            f.DataGridView1.Columns("名称").Width = 123
            f.Close()
        End Using
        ' ReadIni reads key 名称 in section 产品中心设置 of the width file and must give back 123.
        Assert.Equal("123", ReadIni("产品中心设置", "名称", "", 所有列宽度txtname))
    End Sub

    ' ---- helpers ----

    ' Types a spec, a unit and, where given, a category into the add tab's quick-add boxes and adds each.
    Private Shared Sub 快速添加(f As 产品选择, 规格 As String, 单位 As String, Optional 类别 As String = Nothing)
        ' Each name is typed and then its own add button clicked; without a category the method
        ' returns after the unit.
        f.TextBox1_快速添加_规格名称.Text = 规格
        f.Button1添加规格.PerformClick()
        f.TextBox1_快速添加_单位名称.Text = 单位
        f.Button1添加单位.PerformClick()
        If 类别 Is Nothing Then Return
        f.TextBox1_快速添加_类别名称.Text = 类别
        f.Button1添加类别.PerformClick()
    End Sub

    ' The next save dialog gets the file name as the user types it.
    Private Sub 存到(文件 As String)
        ' Every 200 ms it looks for a visible open form whose type name contains "DialogForm",
        ' then for the first visible editable combo box among all its nested controls.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim d As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().FullName.Contains("DialogForm"))
                               If d Is Nothing Then Return
                               t.Stop()
                               Dim 框 As Control = 子控件(d).First(Function(c) TypeOf c Is ComboBox AndAlso c.Visible AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)
                               框.Text = 文件
                               ' The dialog's AcceptButton confirms the typed name.
                               CType(d.AcceptButton, Button).PerformClick()
                           End Sub
        ' The timer has to run before the export click, which blocks while the dialog is open; it
        ' stops at the first dialog it finds.
        t.Start()
    End Sub

    ' The rows of an exported workbook's first sheet, each cell as text.
    Private Shared Function 读表(文件 As String) As List(Of String())
        Using fs As New FileStream(文件, FileMode.Open, FileAccess.Read)
            Dim sh As NPOI.SS.UserModel.ISheet = NPOI.SS.UserModel.WorkbookFactory.Create(fs).GetSheetAt(0)
            ' LastRowNum is zero-based, so adding 1 reads every row up to the last one.
            Return Enumerable.Range(0, sh.LastRowNum + 1).Select(Function(i) sh.GetRow(i).Cells.Select(Function(c) c.ToString()).ToArray()).ToList()
        End Using
    End Function

    Private Shared Function 子控件(c As Control) As IEnumerable(Of Control)
        ' Depth first: each child comes before its own descendants.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(子控件(k)))
    End Function

    Private Function 打开中心() As 产品选择
        Dim f As New 产品选择()
        f.Show()
        ' Lets the form's load and pending messages run before the test touches its controls.
        Application.DoEvents()
        Return f
    End Function

    Private Sub 添加(f As 产品选择, 名称 As String, 条码 As String, 单价 As String, 出库价 As String, 库存 As String)
        f.Button1添加新产品.PerformClick()
        f.TextBox1商品名称.Text = 名称
        f.TextBox1条码.Text = 条码
        f.TextBox1单价.Text = 单价
        f.TextBox1出库价.Text = 出库价
        f.TextBox1库存.Text = 库存
        ' The add tab is opened afresh for each product, and all five fields are typed before
        ' confirming.
        f.Button1确定添加.PerformClick()
    End Sub

    Private Function 找行(f As 产品选择, 名称 As String) As DataGridViewRow
        ' First throws if no row has that name, so the test fails right there.
        Return f.DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells("名称").Value) = 名称)
    End Function

    Private Function 名称列(f As 产品选择) As String()
        Return f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells("名称").Value)).ToArray()
    End Function

    ' Pumps messages until the condition holds (the form's paging and import run on threads).
    Private Sub 等待(条件 As Func(Of Boolean), Optional 秒 As Integer = 20)
        ' The default is 20 seconds; on timeout it returns quietly, and the assertion that follows
        ' reports the failure.
        Dim 截止 As Date = Now.AddSeconds(秒)
        While Not 条件() AndAlso Now < 截止
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
    End Sub

    ' Clicks while answering its dialogs (the edit's write-back to the list ends in an error box): an input box gets the text and OK, a message box Yes/OK.
    Private Sub 应答(文本 As String, 点击 As Action)
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               ' Matches forms of the exact type Form (the input box) or whose
                               ' type name contains "MessageBox"; every match gets the same text
                               ' in its first TextBox.
                               For Each o As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso (x.GetType() Is GetType(Form) OrElse x.GetType().FullName.Contains("MessageBox"))).ToList()
                                   Dim 框 As TextBox = o.Controls.OfType(Of TextBox)().FirstOrDefault()
                                   If 框 IsNot Nothing Then 框.Text = 文本
                                   CType(o.AcceptButton, Button).PerformClick()
                               Next
                           End Sub
        ' The timer is started before the click because the click blocks while a modal box runs
        ' its own loop, and the timer's ticks run inside that loop.
        t.Start()
        点击()
        ' Stopped once the click returns, so a later box is not answered with this text.
        t.Stop()
    End Sub

    Friend Shared Function 对话框文字(o As Form) As String
        ' Returns the first non-public String field whose lower-cased name contains "text"; the
        ' form's caption is used only when none is found.
        For Each fi In o.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If fi.FieldType Is GetType(String) AndAlso fi.Name.ToLower.Contains("text") Then Return CStr(fi.GetValue(o))
        Next
        Return o.Text
    End Function

    ' Loads the file into the import grid as the form's reload does, maps columns, clicks start and waits for the
    ' count message; returns its text.
    Private Function 导入(f As 产品选择, 文件 As String, 映射 As Action) As String
        f.TextBox1EXCEL文件地址.Text = 文件
        f.GetExcelTableNames(文件)
        f.EcxelToDataGridView(文件, f.DataGridView2批量导入)
        映射()
        ' Collects the text of every message box closed while the import runs.
        Dim 最后提示 As String = ""
        Dim 关 As New Timer With {.Interval = 150}
        AddHandler 关.Tick, Sub()
                               ' There is no Visible filter here, and each form is closed through
                               ' Invoke on the thread that owns it.
                               For Each o As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().FullName.Contains("MessageBox")).ToList()
                                   最后提示 &= 对话框文字(o)
                                   o.Invoke(Sub() o.Close())
                               Next
                           End Sub
        关.Start()
        ' Clicked after the timer starts, so boxes raised during the import are collected as they
        ' appear.
        f.Button1确定开始批量导入.PerformClick()
        ' The import thread ends by reloading the list and closing its progress window.
        等待(Function() 最后提示 <> "" AndAlso Not Application.OpenForms.OfType(Of 状态窗口)().Any(), 40)
        关.Stop()
        ' Holds all collected message texts joined together, so callers test it with Contains.
        Return 最后提示
    End Function

    Private Function 表格文件(扩展名 As String, 行 As String()) As String
        ' One file for each test instance and extension; csv lines are written as given, and xls
        ' lines are split at commas into one text cell per field on a sheet named 商品.
        Dim 文件 As String = Path.Combine(Path.GetTempPath(), 前缀 & "." & 扩展名)
        If 扩展名 = "csv" Then
            File.WriteAllLines(文件, 行)
        Else
            Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook()
            Dim sh As NPOI.SS.UserModel.ISheet = wb.CreateSheet("商品")
            For r As Integer = 0 To 行.Length - 1
                Dim 格 As String() = 行(r).Split(","c)
                Dim 行r As NPOI.SS.UserModel.IRow = sh.CreateRow(r)
                For c As Integer = 0 To 格.Length - 1
                    行r.CreateCell(c).SetCellValue(格(c))
                Next
            Next
            Using fs As New FileStream(文件, FileMode.Create)
                wb.Write(fs)
            End Using
        End If
        Return 文件
    End Function

End Class
