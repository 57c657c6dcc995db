' Prints a DataGridView as a bordered table. Print asks for a printer, shows a maximized preview
' and, if the preview returns OK, prints the same PrintDocument. Both the preview and the real
' print raise BeginPrint and PrintPage, so BeginPrint resets every per-run field before PrintPage
' draws. PrintPage records the visible columns' left edges and widths on the first page, then
' draws the title, a grey header row and one row per grid row. It breaks pages by setting
' HasMorePages, and CurrentRow carries over to the next call. DrawFooter writes the page number
' and a page total estimated from how many rows fit on the first page.
Imports System.Drawing.Printing
Namespace DgPrint
Public Class PrintService

    ''' <summary>
    ''' Centred on both axes, so every point passed to DrawString below is the middle of the text,
    ''' not its corner.
    ''' </summary>
    Private stringFormat As System.Drawing.StringFormat
    '打印页计数器
    Private PrintPageCount As Integer
    '是否打印下一页的标识
    Private NewPageFlag As Boolean
    '打印的页序号
    Private PageNo As Integer
    ''' <summary>
    ''' Set to 22 for each data row in PrintPage and used both in the page-break test and for the
    ''' row's cell rectangles.
    ''' </summary>
    Private RowPrintingHeight As Integer
    ''' <summary>
    ''' Index of the next grid row to draw; it survives between PrintPage calls, so a row that does
    ''' not fit is drawn first on the next page.
    ''' </summary>
    Private CurrentRow As Integer
    '每行的打印列宽集合
    Private rowCellBounds As System.Collections.ArrayList = New ArrayList()
    ''' <summary>
    ''' Width of each visible column, index-aligned with rowCellBounds.
    ''' </summary>
    Private rowCellBoundsWidth As System.Collections.ArrayList = New ArrayList()
    Private PrintTitle As String = ""
    ''' <summary>
    ''' One document reused for preview and print; handlers are attached before the preview and
    ''' detached on both exits after it.
    ''' </summary>
    Dim PrintDocument As New System.Drawing.Printing.PrintDocument
    Dim headerString As List(Of String) = New List(Of String)
    Dim headerHeight As Integer = 0
    Dim mydatagrid As DataGridView
    Sub Print(ByVal grid As DataGridView, ByVal Title As String)
        Try

            mydatagrid = grid
            Dim columns As DataGridViewColumn

            headerString.Clear()
            For Each columns In grid.Columns
                If columns.Visible = True Then
                    headerString.Add(columns.HeaderText)
                End If
            Next

            PrintTitle = Title
            PageNo = 0
            PrintDocument.DocumentName = ""

            Dim PrintDialog1 As New System.Windows.Forms.PrintDialog
            PrintDialog1.PrintToFile = False
            PrintDialog1.Document = PrintDocument
            PrintDialog1.UseEXDialog = True
            ' Cancelling the printer dialog ends here, before any handler is attached.
            If (PrintDialog1.ShowDialog() <> DialogResult.OK) Then
                Return
            End If


            Dim PrintPreviewDialog1 As New System.Windows.Forms.PrintPreviewDialog
            PrintPreviewDialog1.WindowState = FormWindowState.Maximized
            PrintPreviewDialog1.Document = PrintDocument

            '加载事件
            AddHandler PrintDocument.BeginPrint, AddressOf Me.PrintForm_BeginPrint
            AddHandler PrintDocument.PrintPage, AddressOf Me.PrintForm_PrintPage

            ' Showing the preview already runs BeginPrint and each PrintPage once;
            ' PrintDocument.Print below runs them again from the reset state.
            If PrintPreviewDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then
                RemoveHandler PrintDocument.BeginPrint, AddressOf Me.PrintForm_BeginPrint
                RemoveHandler PrintDocument.PrintPage, AddressOf Me.PrintForm_PrintPage
                Exit Sub
            End If

            PrintDocument.Print()
            RemoveHandler PrintDocument.BeginPrint, AddressOf Me.PrintForm_BeginPrint
            RemoveHandler PrintDocument.PrintPage, AddressOf Me.PrintForm_PrintPage

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' 打印开始事件
    ''' </summary>

    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PrintForm_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        Try
            '自定义打印样式
            Me.stringFormat = New StringFormat
            stringFormat.Alignment = StringAlignment.Center                     '水平居中
            stringFormat.LineAlignment = StringAlignment.Center                 '垂直居中
            stringFormat.Trimming = StringTrimming.EllipsisCharacter
            ' Cleared because PrintPage appends column bounds whenever PrintPageCount is 1, which
            ' is true again at the start of each run; without this the entries would double.
            rowCellBounds.Clear()
            rowCellBoundsWidth.Clear()
            RowPrintingHeight = 0
            CurrentRow = 0
            PrintPageCount = 1   '计数器初始化
            NewPageFlag = True   '新页面标识
            PageNo = 0           '要打印的页序号

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' 打印事件
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PrintForm_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try


            Dim topMargin As Integer = e.MarginBounds.Top
            ' Despite its name, yPos is the running x position of column left edges, starting 10
            ' units from the page edge.
            Dim yPos As Integer = 10


            Dim cHeaderFont As Font = New Font("微软雅黑", 9)
            Dim cTitleFont As Font = New Font("微软雅黑", 16)
            ' 打印数据
            Dim rowCellBoundsCellWidth As Integer
            Dim HFont As Font = New Font("微软雅黑", 10)

            If PrintPageCount = 1 Then
                For Each col As DataGridViewColumn In mydatagrid.Columns
                    If col.Visible = True Then
                        rowCellBoundsCellWidth = col.Width
                        headerHeight = 33
                        Me.rowCellBounds.Add(yPos)
                        rowCellBoundsWidth.Add(rowCellBoundsCellWidth)
                        ' Visible widths 100 and 80 give left edges 10 and 110.
                        yPos = yPos + rowCellBoundsCellWidth
                    End If
                Next
            End If

            While Me.CurrentRow < mydatagrid.Rows.Count
                Dim row As DataGridViewRow = mydatagrid.Rows(CurrentRow)
                Me.RowPrintingHeight = 22
                '判断是否需要分页
                If topMargin + Me.RowPrintingHeight >= e.MarginBounds.Height + e.MarginBounds.Top Then
                    Me.DrawFooter(e, PageNo)
                    Me.NewPageFlag = True
                    '页数加1
                    Me.PrintPageCount = Me.PrintPageCount + 1
                    e.HasMorePages = True
                    ' Returning before CurrentRow advances makes the row that did not fit the
                    ' first row of the next page.
                    Return
                End If

                '是否打印表头行（如果新页面的话每页的第一行都要打印）
                If Me.NewPageFlag Then
                    '先打印标题
                    e.Graphics.DrawString(PrintTitle, New Font(cTitleFont, FontStyle.Bold), Brushes.Black, e.MarginBounds.Width - (e.Graphics.MeasureString(PrintTitle, New Font(cTitleFont, FontStyle.Bold), e.MarginBounds.Width).Width), e.MarginBounds.Top - (e.Graphics.MeasureString(PrintTitle, New Font(cTitleFont, FontStyle.Bold), e.MarginBounds.Width).Height) - 13, stringFormat)

                    '然后打印表头行
                    topMargin = e.MarginBounds.Top
                    ' count follows visible-column order, matching the indexes of rowCellBounds
                    ' and rowCellBoundsWidth.
                    Dim count As Integer = 0
                    For Each hColumn As DataGridViewColumn In mydatagrid.Columns
                        If hColumn.Visible = True Then

                            e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.LightGray), New Rectangle(CInt(Me.rowCellBounds(count)), topMargin, CInt(Me.rowCellBoundsWidth(count)), Me.headerHeight))

                            e.Graphics.DrawRectangle(Pens.Black, New Rectangle(CInt(Me.rowCellBounds(count)), topMargin, CInt(Me.rowCellBoundsWidth(count)), Me.headerHeight))
                            ' Drawn centred on the cell's middle point: Mono prints no text laid out in a rectangle.
                            e.Graphics.DrawString(hColumn.HeaderText, New Font(HFont, FontStyle.Bold), New SolidBrush(Color.Black), New PointF(CInt(Me.rowCellBounds(count)) + CInt(Me.rowCellBoundsWidth(count)) / 2, topMargin + Me.headerHeight / 2), stringFormat)

                            count = count + 1
                        End If
                    Next
                    Me.NewPageFlag = False
                    ' Data rows start directly below the header band.
                    topMargin += Me.headerHeight
                End If

                '开始循环打印本行的单元格list
                Dim colIndex As Integer = 0
                For Each cell As DataGridViewCell In row.Cells
                    If mydatagrid.Columns.Item(cell.ColumnIndex).Visible = True Then      '如果本列可见才打印
                        ' Convert.ToString turns a null value into an empty string; line feeds are
                        ' removed and the text trimmed so it stays on one line.
                        e.Graphics.DrawString(Convert.ToString(cell.Value).Replace(Chr(10), "").Trim, cHeaderFont, New SolidBrush(Color.Black), New PointF(CInt(Me.rowCellBounds(colIndex)) + CInt(Me.rowCellBoundsWidth(colIndex)) / 2, topMargin + Me.RowPrintingHeight / 2), stringFormat)

                        e.Graphics.DrawRectangle(Pens.Black, New Rectangle(CInt(Me.rowCellBounds(colIndex)), topMargin, CInt(Me.rowCellBoundsWidth(colIndex)), Me.RowPrintingHeight))
                        colIndex = colIndex + 1
                    End If

                Next
                topMargin += Me.RowPrintingHeight

                '行数加1
                Me.CurrentRow = Me.CurrentRow + 1
                If PrintPageCount = 1 Then
                    ' PageNo therefore ends as the number of rows that fit on the first page,
                    ' which DrawFooter uses as rows per page.
                    Me.PageNo = Me.PageNo + 1
                End If
            End While
            ' An empty grid leaves PageNo at 0, so no footer is drawn and HasMorePages keeps its
            ' default false.
            If Me.PageNo = 0 Then Exit Sub
            Me.DrawFooter(e, Me.PageNo)

            e.HasMorePages = False
            Me.PrintDocument.DocumentName = Me.PrintTitle
        Catch ex As Exception

        End Try

    End Sub
    Private Sub DrawFooter(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal pageNumber As Integer)
        Dim HFont As Font = New Font("微软雅黑", 9)
        Dim rowCount As Double = 0
        ' Example: 101 rows and 39 rows on the first page give Ceiling(100 / 39) = 3 pages.
        rowCount = mydatagrid.Rows.Count - 1
        ' The current page comes from PrintPageCount, which the break path increments only after
        ' this call.
        Dim pageString As String = "第" & Me.PrintPageCount.ToString & " 页,共" & (Math.Ceiling((rowCount / pageNumber))).ToString & "页"

        ' Centred horizontally in the margin box and placed 31 units below its bottom edge.
        e.Graphics.DrawString(pageString, HFont, Brushes.Black, e.MarginBounds.Left + ((e.MarginBounds.Width - e.Graphics.MeasureString(pageString, HFont, e.MarginBounds.Width).Width) / 2.0F), (CType(e.MarginBounds.Top, Integer) + e.MarginBounds.Height) + 31)
    End Sub

End Class
End Namespace
