Imports 数据库访问
' SQL / Sql (src/Form2_______.vb, src/___.2.vb). A class in namespace norrivan wins over the
' namespace System.Data.Sql that the project's Imports System.Data brings in.
Partial Public Class SQL

    ' The lists that Form2_领料人 keeps (表名/字段 set in src/___.15.vb:319 and src/___.16.vb), in the
    ' column order 入库单 fills: id, date, name, sort.
    Public Const 表领料人 As String = "select 领料人ID as id, 加入时间, 领料人 as 姓名, 排序 from 领料人 order by 排序,加入时间 desc"
    Public Const 表仓管人 As String = "select 四酿族ID as id, 加入时间, 全领领人 as 姓名, 排序 from 四酿族 order by 排序,加入时间 desc"
    Public Const 表订购项目 As String = "select 瞎跟全单ID as id, 加入时间, 项目 as 项目名称, 排序 from 瞎跟全单 order by 排序,加入时间 desc"

    Public Shared Function 取表(ByVal sql As String) As DataTable
        Return 公用函数.获取数据表(sql)
    End Function

    Public Shared Function SQLZhiXingYouGuanBiao(ByVal sql As String) As Boolean
        Return 公用函数.执行Sql(sql)
    End Function

End Class
