' Form2_出入库客户方式付加详细数据：构造函数 AddHandler 的 Load。导出读 cmbExportType 选中的
' ExportInfo，报表按调用方给的 模板路径 与 sql语句 取数，查看器显示同一份报表。
Imports grproLib

Partial Public Class Form2_出入库客户方式付加详细数据

    ''' <summary>
    ''' One Try covers every step. If the template fails to load, the SQL is not applied and the
    ''' viewer never starts, and the error is only written to the file.
    ''' </summary>
    Private Sub Form2_出入库客户方式付加详细数据_Load(ByVal sender As Object, ByVal e As EventArgs)
        Try
            cmbExportType.Items.Add(New ExportInfo("Excel", "xls", GRExportType.gretXLS))
            cmbExportType.SelectedIndex = 0
            grReport.LoadFromFile(模板路径)
            grReport.DetailGrid.Recordset.QuerySQL = sql语句
            AxGRPrintViewer1.Report = grReport
            AxGRPrintViewer1.Start()
        Catch ex As Exception
            错误写入文件(ex)
        End Try
    End Sub

End Class
