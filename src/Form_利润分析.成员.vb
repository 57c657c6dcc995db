' Form_利润分析：进货支出与自定义费用支出的查询，照 出货信息 的写法（src/F_____.vb）。调用方给的条件以 " AND" 开头，
' 查询时带着自己的 ORDER BY（或为空），所以 sql_语句_最后 不再接任何文字。
Partial Public Class Form_利润分析

    Const sql_语句_进货支出 As String = "SELECT * FROM 进货信息 WHERE 单据编号<>'期初入库单' ", sql_语句_最后 As String = ""
    Const sql_语句_进货支出01 As String = "SELECT SUM(总额) AS 总额 FROM 进货信息 WHERE 单据编号<>'期初入库单' "
    Const sql_语句_自定义费用01 As String = "SELECT SUM([自定义费用支出].[自定义费用支出_金额]) AS 总额 FROM [自定义费用支出] WHERE "

End Class
