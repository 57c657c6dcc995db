' 表格合计行：列表末尾放合计的一行。绑定了 DataTable 的表格，其新行在 Mono 下存不住值，
' 所以合计行是表末尾加的一行；各列改为 Object，合计行的文字（"合计"、"总额"、"-----"）才放得进去。
Public Module 表格合计行
    Public Function 加合计行(ByVal 表格 As DataGridView) As DataGridViewRow
        Dim 表 As DataTable = CType(表格.DataSource, DataTable)
        Dim t As DataTable = 表.Clone()
        For Each c As DataColumn In t.Columns
            c.DataType = GetType(Object)
        Next
        For Each r As DataRow In 表.Rows
            t.ImportRow(r)
        Next
        t.Rows.Add(t.NewRow())
        表格.DataSource = t
        Return 表格.Rows(t.Rows.Count - 1)
    End Function
End Module
