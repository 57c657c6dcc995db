' Form1 的本窗体成员：代码里用到而各部分文件没有声明的字段、表名列名常量、以及几个只被调用的处理程序。
Partial Public Class Form1

    ' 入库信息的表名列名与 SQL 片段（取代码中可见 SQL 的写法；看不到的留空）
    Dim 入库时间 As String = "单据日期"
    ' 库存盘点的行：盘点读取数据 按 库存盘点 表格各列读 shangpingming 商品id、yuandanliangString2 编号、pici 名称、danwei 分类、xiaoshoudanwei 规格（分类、规格、单位是 分类表 的名称）、danjia 库存、shijidanliangString3 报警数、guige 单位、cjj 单价、jijiujia 出库价、jihuoriqi 条码、bumen 备注、位置排序 分类 ID（分类下拉框的条件），取自 产品（库存物品 的商品）
    Dim m1_strTableName As String = "(select id, id as shangpingming, 编码 as yuandanliangString2, 商品名称 as pici, (select 分类名称 from 分类表 where ID = 类别) as danwei, (select 分类名称 from 分类表 where ID = 规格) as xiaoshoudanwei, isnull(库存,0) as danjia, isnull(报警数,0) as shijidanliangString3, (select 分类名称 from 分类表 where ID = 单位) as guige, 类别 as 位置排序, isnull(单价,0) as cjj, isnull(出库价,0) as jijiujia, 条码 as jihuoriqi, 备注 as bumen, null as systemdatetime from 产品)"
    Dim 单位选择 As String = ""
    ''' <summary>
    ''' 客户 and 供货 start as one-character strings rather than empty ones, so a test for an empty
    ''' value treats them as already set.
    ''' </summary>
    Dim 客户 As String = "#"
    Dim 供货 As String = "'"
    Dim 类型编号 As String = "商品分类"
    Dim File_类型coad As String = ""
    Dim 客户类型标识 As String = ""
    Dim 单据付款期限 As String = ""
    Dim 单据类型选项 As Integer = 0
    Dim NameMark As String = ""
    Dim KeyColumn As String = ""

    ' Form1_Load 的启动状态
    Dim IsLoadOK As Boolean
    ''' <summary>
    ''' These Booleans have no initialiser, so they start False until other code sets them.
    ''' </summary>
    Dim IsTime As Boolean
    Dim ShowNavigation As Boolean
    Dim SettingFlagA As Boolean
    Dim SettingFlagB As Boolean
    Dim SettingFlagC As Boolean
    ''' <summary>
    ''' These are Public, so other forms can read or change them on this Form1 instance.
    ''' </summary>
    Public NetUserName As String = ""
    Public RetryConnect As Boolean
    Public print正在修改 As Boolean
    Public 自定义费用启用状态 As String = ""

    ' 供应商窗体关闭后要求转到入库/出仓
    Public 供应商_向入库发送消息 As Boolean
    ''' <summary>
    ''' This flag is Public and False by default. It is the customer-centre counterpart of the
    ''' supplier flag above.
    ''' </summary>
    Public 客户中心_向出仓发送消息 As Boolean

    ''' <summary>刷新当前视图：重新执行当前出入库列表的查询。</summary>
    Private Sub ToolStripButton1刷新_Click(sender As Object, e As EventArgs)
        Try
            ' Only the 商品入库信息 tab is refreshed, by passing 入库信息SQLBack back to 入库信息. On any other
            ' tab the click does nothing.
            If TabControl1.SelectedTab Is TabPage1商品入库信息 Then 入库信息(入库信息SQLBack)
        Catch ex As Exception
            出错处理(ex)
        End Try
    End Sub

    ''' <summary>在 入库单 中打开订单列表当前行的单据详细：与双击该行相同（src/Form1.14.vb）。</summary>
    Private Sub 出库详细窗体_双击(sender As Object, e As EventArgs)
        ' Nothing is passed as the cell event args, so the double-click handler must work from the
        ' grid's current row rather than from e.
        DataGridView1入库_CellContentDoubleClick(sender, Nothing)
    End Sub

    ''' <summary>显示库存报警当前行的商品（其出入库历史记录）。</summary>
    Private Sub DataGridView1库存报警查看(sender As Object, e As EventArgs)
        Try
            ' The cell text is converted implicitly to Integer. An empty or non-numeric cell, or
            ' no current row at all, throws and goes to 出错处理. A value of 0 or less skips the
            ' dialog.
            Dim id As Integer = DataGridView1库存报警.CurrentRow.Cells("列id").Value.ToString
            If id > 0 Then
                Dim f As New 商品详细历史记录
                ' 商品ID is set before ShowDialog so the history form has the product when it opens.
                f.商品ID = id
                f.ShowDialog()
            End If
        Catch ex As Exception
            出错处理(ex)
        End Try
    End Sub

#Region "未接处理的控件事件"
    Private Sub Button1入库Execl导出_Click(sender As Object, e As EventArgs) Handles Button1入库Execl导出.Click
        Try
            ' The by-product tab exports its product list with that list's totals grid. Any other
            ' tab exports the document list with its own totals grid.
            If TabControl1入库选项卡.SelectedTab Is TabPage1按商品方式查看 Then
                将DGV中内容转化为Excel(DataGridView1入库商品列表, DataGridView1入库商品列表_合计)
            Else
                将DGV中内容转化为Excel(DataGridView1入库, DataGridView1入库合计)
            End If
            ' 同时导出详细数据: the listed documents' lines too (入库信息 loads them for the same filter
            ' into the by-product query), through the export-with-details form (its 状态: 1 入库单, 0 出库单,
            ' 2 一体式 for 进出汇总's list of both).
            If CheckBox1出入库_同时导出详细数据.Checked Then
                ' 状态 maps 出入库类型 1 to 1, 2 to 0, and any other value to 2; for example, 3 gives 2.
                ' The template path is the same for every type.
                Dim 详细 As New Form2_出入库客户方式付加详细数据
                详细.状态 = If(出入库类型 = 1, 1, If(出入库类型 = 2, 0, 2))
                详细.sql语句 = 入库商品方式_查询语句
                详细.模板路径 = 运行所在目录 & "/模板文件/入库单_商品方式01.doc"
                详细.ShowDialog()
            End If
        Catch ex As Exception
            弹出错误提示(ex)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Exports the stock-alarm grid with its totals grid appended below it.
        Try
            将DGV中内容转化为Excel(DataGridView1库存报警, DataGridView1库存报警合计)
        Catch ex As Exception
            弹出错误提示(ex)
        End Try
    End Sub

    Private Sub Button2报警打印_Click(sender As Object, e As EventArgs) Handles Button2报警打印.Click
        Try
            Dim 打印 As New DgPrint.PrintService
            打印.Print(DataGridView1库存报警, "库存报警")
        Catch ex As Exception
            弹出错误提示(ex)
        End Try
    End Sub

    Private Sub PictureBox1小鸟_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox1小鸟.MouseEnter
        ' The label is shown on enter and hidden on leave, so the hint stays up only while the
        ' pointer is over the picture.
        Label9小鸟提示.Visible = True
    End Sub

    Private Sub PictureBox1小鸟_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1小鸟.MouseLeave
        Label9小鸟提示.Visible = False
    End Sub

    Private Sub ToolStripButton1程序设置_Click(sender As Object, e As EventArgs) Handles ToolStripButton1程序设置.Click
        ' Clicking the button only opens its drop-down, so the settings are reached through its
        ' menu items.
        ToolStripButton1程序设置.ShowDropDown()
    End Sub

    Private Sub ToolStripStatusLabel1公告_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel1公告.Click
        Try
            打开网站(Main_Public.公告网址)
        Catch ex As Exception
            ' A failure to open the announcement address goes to showerror, not to the 出错处理 or
            ' 弹出错误提示 used by the other handlers in this class.
            showerror(ex)
        End Try
    End Sub

    Private Sub ToolStripStatusLabel1硬盘号_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel1硬盘号.Click
        ' The machine code is shown as the InputBox default text so it can be selected and copied.
        ' The returned text is ignored.
        InputBox("机器码", "机器码", sys注册信息.机器码)
    End Sub

    Private Sub NotifyIcon1_DoubleClick(sender As Object, e As EventArgs) Handles NotifyIcon1.DoubleClick
        ' Restoring from the tray icon takes three steps: Show makes the form visible, Normal
        ' undoes a minimised state, and Activate brings it to the front.
        Show()
        WindowState = FormWindowState.Normal
        Activate()
    End Sub
#End Region

End Class
