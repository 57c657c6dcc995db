' Form_利润分析：进货支出与自定义费用查询的 SQL 片段。代码隐藏了它们的文字，保持为空。
Partial Public Class Form_利润分析

    Const sql_语句_进货支出 As String = "", sql_语句_最后 As String = "", sql_语句_进货支出01 As String = "", sql_语句_自定义费用01 As String = ""

End Class
