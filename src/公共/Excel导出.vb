' 表格导出Excel：把 DataGridView 的可见列和行（有合计表格时接在后面）写进调用者给的或用户选的 .xls/.xlsx 文件（NPOI）。
Imports NPOI.SS.UserModel

Namespace 模块
Partial Public Class 程序模块
    ''' <summary>
    ''' These fields are Shared, so one value applies to every export in the process.
    ''' </summary>
    Public Shared 导出后自动打开 As Boolean = True
    Public Shared 静默导出 As Boolean = False

    Public Shared Sub MyDataGridView2Excel(ByVal dgv As DataGridView, ByVal 合计dgv As DataGridView, Optional ByVal 文件名 As String = "")
        ' An empty file name opens a save dialog. Cancelling the dialog returns before anything is
        ' written.
        If 文件名 = "" Then
            Dim 保存 As New SaveFileDialog
            保存.Filter = "Excel 97-2003 (*.xls)|*.xls|Excel (*.xlsx)|*.xlsx"
            If 保存.ShowDialog() <> DialogResult.OK Then Exit Sub
            文件名 = 保存.FileName
        End If
        Dim wb As IWorkbook
        ' The extension check ignores case, so "A.XLSX" gets the XSSF workbook. Any other name,
        ' including one with no extension, gets the .xls format.
        If 文件名.ToLower.EndsWith(".xlsx") Then
            wb = New NPOI.XSSF.UserModel.XSSFWorkbook()
        Else
            wb = New NPOI.HSSF.UserModel.HSSFWorkbook()
        End If
        Dim sh As ISheet = wb.CreateSheet("Sheet1")
        ' 写表格 returns the next free row, so the totals start directly below the data. For example,
        ' a header plus 10 rows returns 11.
        Dim 行号 As Integer = 写表格(sh, dgv, 0, True)
        If 合计dgv IsNot Nothing Then 写表格(sh, 合计dgv, 行号, False)
        ' FileMode.Create overwrites an existing file. The Using block closes the stream even if
        ' Write throws.
        Using fs As New IO.FileStream(文件名, IO.FileMode.Create)
            wb.Write(fs)
        End Using
    End Sub

    Private Shared Function 写表格(ByVal sh As ISheet, ByVal dgv As DataGridView, ByVal 行号 As Integer, ByVal 写标题 As Boolean) As Integer
        ' Hidden columns and image columns are left out. DisplayIndex order matches what the user
        ' sees, and sheet column i is the i-th entry of this list, not the grid's column index.
        Dim 列 As List(Of DataGridViewColumn) = dgv.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible AndAlso Not TypeOf c Is DataGridViewImageColumn).OrderBy(Function(c) c.DisplayIndex).ToList()
        If 写标题 Then
            Dim 标题 As IRow = sh.CreateRow(行号)
            For i As Integer = 0 To 列.Count - 1
                标题.CreateCell(i).SetCellValue(列(i).HeaderText)
            Next
            行号 += 1
        End If
        For Each r As DataGridViewRow In dgv.Rows
            ' This skips the new-row placeholder and any hidden rows.
            If r.IsNewRow OrElse Not r.Visible Then Continue For
            Dim 行 As IRow = sh.CreateRow(行号)
            For i As Integer = 0 To 列.Count - 1
                Dim v As Object = r.Cells(列(i).Index).Value
                ' Only these numeric types become numeric cells. Anything else, including dates
                ' and empty cells, is written as its formatted text.
                If TypeOf v Is Byte OrElse TypeOf v Is Short OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal Then
                    行.CreateCell(i).SetCellValue(CDbl(v))
                Else
                    行.CreateCell(i).SetCellValue(Convert.ToString(r.Cells(列(i).Index).FormattedValue))
                End If
            Next
            行号 += 1
        Next
        Return 行号
    End Function
End Class
End Namespace

Partial Public Class 数据库操作
    Public Shared Sub dgvConvertExcelSave(ByVal dgv As DataGridView, ByVal 合计dgv As DataGridView)
        ' No file name is passed here, so the user always gets the save dialog.
        norrivan.模块.程序模块.MyDataGridView2Excel(dgv, 合计dgv)
    End Sub
End Class
