' Form2_出入库客户方式付加详细数据2：构造函数 AddHandler 的 Load。导出读 cmbExportType 选中的
' ExportInfo；报表按调用方给的 模板路径 与 sql语句 取数，设计器以预览状态打开（pageState 的初值）。
Partial Public Class Form2_出入库客户方式付加详细数据2

    ''' <summary>
    ''' The caller's SQL is assigned after the template loads. Any failure skips the remaining
    ''' steps, leaving the designer without this report, and is logged through my.my_WriteErr.
    ''' </summary>
    Private Sub Form2_出入库客户方式付加详细数据2_Load(ByVal sender As Object, ByVal e As EventArgs)
        Try
            cmbExportType.Items.Add(New ExportInfo("Excel", "xls", grproLib.GRExportType.gretXLS))
            cmbExportType.SelectedIndex = 0
            Report.LoadFromFile(模板路径)
            Report.DetailGrid.Recordset.QuerySQL = sql语句
            AxGRDesigner1.Report = Report
            AxGRDesigner1.ViewMode = CType(4, grdesLib.GRDesignerViewMode)
        Catch ex As Exception
            my.my_WriteErr(ex)
        End Try
    End Sub

End Class
