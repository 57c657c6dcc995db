' Form2_出入库商品详细列表：表名/列名常量与 SQL 前缀。代码可见的 SQL（只有 view_入库商品 的
' "SELECT *" 和 where 条件）没有给出这些名字，查询前缀、列名、设置节和 beg 值都被隐藏，保持为空。
Partial Public Class Form2_出入库商品详细列表

    ' SQLHelper.Read 的查询前缀（后面直接接 where 条件）
    Const tbl_客户联系 As String = "", tbl_入库商品_基础表 As String = ""
    ' 非出库时客户联系的 beg 值，与 读取配置 的设置节
    Const tbl_供应商联系_入库单 As String = "", tbl_base_and_str As String = ""
    ' 客户下拉框的显示列与值列
    Const tbl_客户联系_客户名 As String = "", tbl_客户联系_id As String = ""
    ' 基础表与 view_入库商品 行里读的列
    Const tbl_入库商品_基础表_fuid As String = "", tbl_出库商品_基础表_商品ID As String = ""
    Const view_入库商品_商品编码 As String = "", view_入库商品_商品名称 As String = "", view_入库商品_助记码 As String = "", view_入库商品_商品图片 As String = ""
    Const view_入库商品_价格 As String = "", view_入库商品_总额 As String = "", view_入库商品_单位 As String = "", view_入库商品_规格 As String = ""
    Const view_入库商品_进出料人 As String = "", view_入库商品_项目名称 As String = "", view_入库商品_合同编号 As String = "", view_入库商品_备注 As String = ""
    Const view_入库商品_数据库id As String = "", view_入库商品_基础表ID As String = "", view_入库商品_fuid As String = ""
    Const view_出入库商品_商品编码 As String = "", view_出入库商品_数量 As String = "", view_出入库商品_商品ID As String = ""

End Class
