' Excel (issue 11): a workbook the test makes (.xls and .xlsx) goes through 产品选择's batch import as the form runs it
' (sheet list, sheet into the grid through the OleDb Excel source, 开始导出数据) into the 产品 table; a grid exported by
' 程序模块.MyDataGridView2Excel, the helper behind every export button, reads back with the same cells.
Imports 数据库访问
Imports NPOI.SS.UserModel

Public Class ExcelTests

    Public Sub New()
        库()
    End Sub

    <Theory>
    <InlineData("xls")>
    <InlineData("xlsx")>
    Public Sub 批量导入的商品进入数据库(扩展名 As String)
        Dim 名称 As String = "导入" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim 文件 As String = Path.Combine(Path.GetTempPath(), 名称 & "." & 扩展名)
        Dim wb As IWorkbook = If(扩展名 = "xlsx", CType(New NPOI.XSSF.UserModel.XSSFWorkbook(), IWorkbook), New NPOI.HSSF.UserModel.HSSFWorkbook())
        Dim sh As ISheet = wb.CreateSheet("商品")
        Dim 标题 As IRow = sh.CreateRow(0)
        标题.CreateCell(0).SetCellValue("名称")
        标题.CreateCell(1).SetCellValue("单价")
        标题.CreateCell(2).SetCellValue("库存")
        Dim 行 As IRow = sh.CreateRow(1)
        行.CreateCell(0).SetCellValue(名称)
        行.CreateCell(1).SetCellValue(12.5)
        行.CreateCell(2).SetCellValue(30)
        Using fs As New FileStream(文件, FileMode.Create)
            wb.Write(fs)
        End Using

        Using f As New Global.norrivan.产品选择()
            f.Show()
            Application.DoEvents()
            f.GetExcelTableNames(文件)
            f.EcxelToDataGridView(文件, f.DataGridView2批量导入)
            f.ComboBox商品名称.Text = "名称"
            f.ComboBox单价.Text = "单价"
            f.ComboBox库存.Text = "库存"
            ' The job ends with a message box giving the count; the timer closes it.
            Using 关闭提示 As New Timer With {.Interval = 200}
                AddHandler 关闭提示.Tick, Sub()
                                          For Each 窗口 As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                              窗口.Close()
                                          Next
                                      End Sub
                关闭提示.Start()
                f.开始导出数据()
            End Using
        End Using

        Dim dt As DataTable = 公用函数.获取数据表("select 单价,库存 from 产品 where 商品名称='" & 名称 & "'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(12.5, CDbl(dt.Rows(0)("单价")))
        Assert.Equal(30.0, CDbl(dt.Rows(0)("库存")))
    End Sub

    <Fact>
    Public Sub 导出的表格读回相同单元格()
        Dim 文件 As String = Path.Combine(Path.GetTempPath(), "导出" & Guid.NewGuid().ToString("N") & ".xls")
        Using f As New Form
            Dim 表格 As New DataGridView
            Dim 合计 As New DataGridView With {.AllowUserToAddRows = False}
            f.Controls.Add(表格)
            f.Controls.Add(合计)
            表格.Columns.Add("名称", "名称")
            表格.Columns.Add("数量", "数量")
            表格.Columns.Add("ID", "ID")
            表格.Columns("ID").Visible = False
            表格.Rows.Add("螺丝", 5, 1)
            表格.Rows.Add("螺母", 2.5, 2)
            合计.Columns.Add("名称", "")
            合计.Columns.Add("数量", "")
            合计.Rows.Add("合计", 7.5)
            f.Show()
            Global.norrivan.模块.程序模块.MyDataGridView2Excel(表格, 合计, 文件)
        End Using

        Using fs As New FileStream(文件, FileMode.Open, FileAccess.Read)
            Dim sh As ISheet = WorkbookFactory.Create(fs).GetSheetAt(0)
            Dim 读回 As New List(Of String)
            For r As Integer = 0 To sh.LastRowNum
                读回.Add(String.Join("|", sh.GetRow(r).Cells.Select(Function(c) c.ToString())))
            Next
            Assert.Equal({"名称|数量", "螺丝|5", "螺母|2.5", "合计|7.5"}, 读回)
        End Using
    End Sub

End Class
