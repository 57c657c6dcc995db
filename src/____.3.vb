' Declares the state of 产品选择 (flags, query strings, paths, ids and a report object) and a
' constructor that only calls InitializeComponent.
Imports System.Data.OleDb
Partial Public Class 产品选择
    Dim 分库存储 As Boolean = False
    Public 商品选择 As Boolean = False
    Public 选择商品ID As String = ""
    Dim 产品查询code As Boolean = False
    Dim dangwei As Integer = 0
    Public 报警入库id As Integer = 0
    Public 报警入库 As Boolean = False
    Public 客户中心sql As String = ""
    Public 出入库标识 As Integer = 0
    Public 选择产品 As Boolean = False
    Public numDic As New Dictionary(Of String, Char)
    Dim 产品编辑 As String = ""
    Dim 产品编辑id As Integer = 1
    Dim 分类索引id As Integer = 0
    Public 即将过期商品查询条件 As String = ""
    Public 查询即将过期商品 As Boolean = False
    Dim 初始化完成 As Boolean = False
    Dim 首次加载 As Boolean = True
    Dim 数据路径 As String = 公用.公用模块.启动目录 & ""
    Dim 配置文件路径 As String = Application.StartupPath & ""
    Dim 正在刷新 As Boolean = False
    Public 出库 As Boolean = False
    Public irjf As Integer = 0
    Dim 当前查询sql As String = ""
    Dim 已修改 As Boolean = False
    Dim 当前行索引 As Integer = 0
    Dim 列宽配置文件 As String = Application.StartupPath & ""
    Dim 打印中 As Boolean = False
    Dim 报表数据集 As DataSet = Nothing
    Dim 报表已加载 As Boolean = False
    ''' <summary>
    ''' Each instance creates its own GridppReport here, as a field initializer, so a report object
    ''' already exists before the constructor body runs.
    ''' </summary>
    Dim 报表 As grproLib.GridppReport = New grproLib.GridppReportClass()
    Public 产品中心Columnini As String = 所有列顺序txtname

    ''' <summary>
    ''' The field initializers above run before InitializeComponent, so every field holds its
    ''' starting value by the time the controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
