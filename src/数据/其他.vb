Imports 数据库访问
' Single-caller data roots: ClsDatabase (src/___.11.vb), clsworkTable (src/_______.vb),
' HQ信息数据管理 (src/____.15.vb), 值 (src/____.17.vb), 数据库类 (src/____.6.vb), pub (src/Form2______2.vb),
' SQL_1 and SQL语句 (src/csp.vb), SQL语言 and 模块.数据库 (src/____.12.vb). Each hands on to 公用函数.
Public Class ClsDatabase
    Public Shared Function 连接并返回数据(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function
End Class

Public Class clsworkTable
    Public Shared Function OpenTable_SQL(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function
    Public Shared Function ExecuteCommand_Access(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function
End Class

Partial Public Class HQ信息数据管理
    Public Shared Function 数据读取(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function
    Public Shared Function 数据处理(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function
End Class

Public Class 值
    ' The local server; the view is then read as "([View_出入库详细])".
    Public Shared 服务器名称 As String = "(local)"
    Public Shared Function db(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function
End Class

Public Class 数据库类
    Public Shared Function DataSet操作(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function
End Class

Partial Public Class pub
    ' Compared with "numInfov"; either way the report reads 公用函数's database.
    Public Shared PubExerName As String = ""
    ' The two states the print form's designer button alternates between: preview (V) and template (T).
    Public Const PubGRDesignerV As String = "V", PubGRDesignerT As String = "T"
    Public Shared ReadOnly Property CONN_System As String
        Get
            Return 公用函数.获取连接字符串()
        End Get
    End Property
    Public Shared Function CONN_SystemVIP() As String
        Return 公用函数.获取连接字符串()
    End Function
    Public Shared Function GetTBsql(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function
End Class

Public Class SQL_1
    ' The SQL Server connection of 公用函数 (the picture import writes through SqlClient).
    Public Shared ReadOnly Property Connect As String
        Get
            Return 公用函数.Sql连接字符串
        End Get
    End Property
    Public Shared Function 查询sql语句_Datatable(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function
End Class

' The products whose picture is not stored yet, with the file name the import reads (src/csp.vb).
Public Class SQL语句
    Public Const 查询所有图片地址为空的产品id As String = "select 产品ID as 产品id, 产品图片地址 from 产品 where 产品图片 is null"
End Class

' 产品选择's query texts for 模块.数据库.User_gongju_dtGet (src/____.12.vb). The code gives none of their
' text, so they stay empty; only the mode digit is named ("产品信息数字0": product info by names), and
' 获取所有产品信息 is written from the columns its export binds: every product, its unit, category and spec
' named from 分类表.
Partial Public Class SQL语言
    Public Const 产品信息数字0 As String = "0"
    Public Const 获取所有产品信息 As String = "SELECT 名称, 编码, 助记码, (SELECT 分类名称 FROM 分类表 WHERE 分类表.ID = 商品表.单位) AS 单位名称, (SELECT 分类名称 FROM 分类表 WHERE 分类表.ID = 商品表.类别) AS 分类名称, (SELECT 分类名称 FROM 分类表 WHERE 分类表.ID = 商品表.规格) AS 规格名称, 库存, 单价, 出库价, 条码, 报警数, 备注 FROM 商品表 ORDER BY ID"
    Public Const 获取所有产品信息数字1 As String = ""
    Public Const 产品搜索规格1 As String = "", 产品搜索规格1后缀 As String = "", 产品搜索规格1后缀下单 As String = ""
    Public Const 产品搜索单位1 As String = "", 产品搜索单位1后缀下单 As String = "", 产品查询全部 As String = ""
End Class

Namespace 模块
    Partial Public Class 数据库
        ' Compared with SQL语言.产品信息数字0: units, categories and specs are listed by name.
        Public Shared 产品信息模式 As String = "0"
        Public Shared Function User_gongju_dtGet(ByVal sql As String) As DataTable
            Return 公用函数.获取数据表(sql)
        End Function
    End Class
End Namespace
