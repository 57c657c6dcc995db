Partial Public Class 产品选择
    Inherits System.Windows.Forms.Form

    ' 产品选择 自己调用但没有声明的成员：标志、设置、线程和 Invoke 的目标。

    ' 添加商品后置 数据已更改，回到产品中心时按 要重新读取数据库 重读列表：同一个标志。
    Public Property 数据已更改 As Boolean
        Get
            ' 数据已更改 has no storage of its own. Its get and set go to 要重新读取数据库, so setting either
            ' one is seen through the other.
            Return 要重新读取数据库
        End Get
        Set(value As Boolean)
            要重新读取数据库 = value
        End Set
    End Property
    Dim 是否启用显示库存 As Boolean
    Dim 允许负库存出库 As Boolean
    Dim 库存管理 As String = ""
    Dim IsHbr As Boolean = True '导出所有产品信息包括图片 的开关：代码里没有关它的地方
    Dim IsWinForm As Boolean
    ''' <summary>
    ''' SqlStrAndReads is filled from IniFile once, when the form instance is created.
    ''' </summary>
    Dim SqlStrAndReads As String = IniFile

    ' 编辑模式 是 修改选中商品 打开的修改状态（编辑商品开关），当前索引 是被修改商品的 ID（被选ID）。
    Private Property 编辑模式 As Boolean
        Get
            ' 编辑模式 reads and writes 编辑商品开关 directly. 当前索引 below is likewise only a read-only view
            ' of 被选ID.
            Return 编辑商品开关
        End Get
        Set(value As Boolean)
            编辑商品开关 = value
        End Set
    End Property

    Private ReadOnly Property 当前索引 As Integer
        Get
            Return 被选ID
        End Get
    End Property

    ' 批量导入：库存模式（库存导入模式）时按 ID 增加库存；用户点“停止导入”（停止导入标志）时结束。
    Private ReadOnly Property 按库存导入 As Boolean
        Get
            ' These are read-only views. 库存导入模式 and 停止导入标志 are changed elsewhere and never through
            ' these properties.
            Return 库存导入模式
        End Get
    End Property

    Private ReadOnly Property bStopCollectData As Boolean
        Get
            Return 停止导入标志
        End Get
    End Property

    ''' <summary>
    ''' 装载页面完成 and 允许搜索 are set only after every load step succeeds. An exception in any step leaves
    ''' both unchanged.
    ''' </summary>
    Private Sub 产品选择_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The order of steps matters. The totals row and the drop-downs come first, then the
            ' data is read, then 重命名列 relabels the headers. Only after that are the ini visibility
            ' settings applied by header text.
            DataGridView1合计.Rows.Add()
            加载分类下拉(Me.ComboBox1单位, 0, "单位")
            加载分类下拉(Me.ComboBox1规格, 0, "规格")
            加载分类下拉(Me.ComboBox1类别, 0, "类别")
            读取分类()
            读取数据("")
            重命名列()
            For Each 列 As DataGridViewColumn In DataGridView1.Columns
                If 列.Visible Then
                    ' The default "True" keeps a column without an ini entry visible. The key is
                    ' the header text after renaming. Text that is not a Boolean throws and aborts
                    ' the load into 报错.
                    Dim 显示 As Boolean = ReadIni("显示隐藏数据库字段", 列.HeaderText, "True", 表名)
                    添加右键菜单(列.HeaderText, If(显示, "√", ""))
                    显示隐藏列(列.HeaderText, 显示)
                End If
            Next
            装载页面完成 = True
            允许搜索 = True
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub

    ' 翻页按钮的线程：读 当前页号 那一页（还没有搜索时读全部），记下总页数；别的读取（搜索、刷新）从第一页开始。
    Public Sub 读取分页数据()
        ' 当前页号 applies to this read only, and CurrentPage goes back to 0 afterwards. If 读取数据
        ' throws, CurrentPage stays on that page. A Nothing SearchOrder reads with an empty
        ' filter.
        CurrentPage = 当前页号
        读取数据(If(SearchOrder, ""))
        总页数值 = TotalPages
        CurrentPage = 0
    End Sub

    Public Sub 加载产品图片()
        读取分页数据()
    End Sub

    ' 读取数据 每读到一行，按它传参的顺序（src/____.5.vb:207）收下，按表格的列顺序加一行。
    Public Sub 添加行(ByVal ID As String, ByVal 单位 As String, ByVal 产品图片 As Image, ByVal 规格 As String, ByVal 编码 As String, ByVal 名称 As String, ByVal 入库时间 As String, ByVal 库存 As String, ByVal 单价 As String, ByVal 产品ID As String, ByVal 期初数量 As Double, ByVal 期初单价 As Double, ByVal 保质期 As String, ByVal 保质期单位 As String, ByVal 过期日期 As String, ByVal 总库存 As String, ByVal 条码 As String, ByVal 产地 As String, ByVal 品牌 As String, ByVal 供应商 As String, ByVal 出库价 As String)
        ' Values go in grid column order, with blanks for columns that have no source. Amounts use
        ' Val: 库存 "3" and 单价 "2.5" give 7.5, and non-numeric text counts as 0.
        DataGridView1.Rows.Add(ID, 编码, 产品图片, 名称, "", "", 过期日期, 规格, 单位, 库存, 单价, Val(库存) * Val(单价), 出库价, Val(库存) * Val(出库价), 条码, "", "", "", "", "", "", "", "")
    End Sub

    Private Sub 禁止选择行()
        DataGridView1.Enabled = False
    End Sub

    Private Sub 显示行内容()
        PictureBox1进度条.Visible = False
        ProgressBar进度77.Visible = False
        合计宽度()
    End Sub

    Private Sub FillColor()
        ' Only alternating rows get this colour; the other rows keep the default style.
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
    End Sub

End Class
