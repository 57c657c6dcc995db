' 表格导出到 Excel：Form1 和 Form2_订单合并 调用的名字，交给 程序模块.MyDataGridView2Excel（src/公共/Excel导出.vb，NPOI 写 .xls/.xlsx）。
Public Module 导出Excel模块
    Public Sub 将DGV中内容转化为Excel(ByVal 表格 As DataGridView, ByVal 合计表格 As DataGridView)
        norrivan.模块.程序模块.MyDataGridView2Excel(表格, 合计表格)
    End Sub
    Public Sub ExportDGV(ByVal 表格 As DataGridView, ByVal 合计表格 As DataGridView)
        norrivan.模块.程序模块.MyDataGridView2Excel(表格, 合计表格)
    End Sub
End Module
