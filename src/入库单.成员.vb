' 入库单：窗体自身的字段、标志、计时器和表格列名/字段名常量（代码里用到但原文件没有声明的成员）。
' 列名常量取代码对同一列所用的名字；被隐藏的 SQL 保持为空。
Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

    ' 标志
    Dim 数据已更改 As Boolean = False
    ''' <summary>
    ''' These are instance fields, so each new 入库单 starts with every flag False or 0 and carries
    ''' nothing over from an earlier form.
    ''' </summary>
    Dim 保存成功 As Boolean = False
    Dim 生成单据号 As Integer = 0
    Dim 修改明细模式 As Boolean = False
    Dim 是签字 As Boolean = False
    Dim 是否新增 As Integer = 0
    Dim 是否查看单据 As Boolean = False
    Dim DAN As Integer = 0
    Dim 采购状态 As Integer = 0
    Dim 仓管员 As String = ""
    Dim 表格顺序是否初始化 As Boolean = False
    Dim 等待入库商品显示 As Boolean = False
    Dim 启用自动更新商品价格 As Boolean = False

    ' 新单据时由 入库单_Shown 开启的发货提醒计时器
    Dim 需要判断是否需要发货提醒 As New Timer

    ' 表格列名（DataGridView1 / DataGridView1自动查询产品 的 Cells(...)、Columns(...)）
    Const 列_产品编号 As String = "产品编号"
    ''' <summary>
    ''' Each constant must equal the column Name used by Cells(...) or Columns(...), because an
    ''' unknown name makes those lookups throw.
    ''' </summary>
    Const 列_产品ID As String = "产品ID"
    Const 列_产品编号字符串 As String = "产品编号字符串"
    Const 列_成品图片 As String = "成品图片"
    Const 列_查询产品编号 As String = "查询产品编号"
    Const 列_备注模板 As String = "备注模板"
    Const 列_产品名称 As String = "产品名称"
    Const 列_简称 As String = "简称"
    Const 列_产品型号 As String = "产品型号"
    Const 列_客户名称 As String = "客户名称"
    Const 列_品牌 As String = "品牌"
    Const 列_类别 As String = "类别"
    Const 列_条码 As String = "条码"
    Const 列_仓位 As String = "仓位"
    Const 列_柜子 As String = "柜子"
    Const 列_楼层 As String = "楼层"
    Const 列_仓库 As String = "仓库"
    Const 列_供应商名称 As String = "供应商名称"
    Const 列_运费 As String = "运费"
    Const 列_图片 As String = "图片"
    Const 列_零售价 As String = "零售价"
    Const 列_备注 As String = "备注"
    ''' <summary>
    ''' Consts without a modifier are Private, so these names are visible only within 入库单's own
    ''' partial files.
    ''' </summary>
    Const 列_单位 As String = "单位"

    ' 打印模板用的产品资料/库存商品字段名（src/___.10.vb，Option Strict On）
    Const F_产品资料_编号1 As String = "编号1"
    ''' <summary>
    ''' F_产品资料_单位 has the same text as 列_单位 but is a separate constant, so print field names and
    ''' grid column names can change independently.
    ''' </summary>
    Const F_产品资料_单位 As String = "单位"
    Const F_产品资料_名称 As String = "名称"
    Const F_产品资料_型号 As String = "型号"
    Const F_产品资料_最低销售额 As String = "最低销售额"
    Const F_产品资料_销售额 As String = "销售额"
    Const F_产品资料_规格 As String = "规格"
    Const F_产品资料_备注 As String = "备注"
    ''' <summary>
    ''' These are fields of 库存商品 rather than 产品资料, used by the same print code.
    ''' </summary>
    Const F_库存商品_数量 As String = "数量"
    Const F_库存商品_金额 As String = "金额"
    Const Sql_SelAllproduct As String = ""
    Const P_Sys_NetName As String = ""

End Class
