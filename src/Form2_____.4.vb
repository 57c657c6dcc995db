' Lists merged orders in the upper grid and, when one is picked, collects the product lines of its
' linked orders into the lower grid. Lines that share an order-product id are merged by summing
' quantity and amount. Search, add, edit and delete refresh the upper grid, while printing, export
' and column toggling work on the lower grid. Printing has two steps: 打印 first rebuilds the report
' layout on the shared LodopObject, and then the menu handler calls preview or print on it.
Imports grproLib '打印控件
Public Class Form2_订单合并
    ''' <summary>
    ''' One report object is shared by both print menu items; 打印 clears it and rebuilds it on every
    ''' use, so no layout carries over between prints.
    ''' </summary>
    Dim LodopObject As New grproLib.GridppReport
    Dim ReportDir As String = Path_数据库目录 + MyChr(&HC9C9)
    ''' <summary>
    ''' xmlDir is the location passed to IniWrite when a column's visibility is toggled in 列事件.
    ''' </summary>
    Dim xmlDir As String = Application.StartupPath + MyChr(&H636E)
    Dim logdir As String = Application.StartupPath + MyChr(&H7785)
    ''' <summary>
    ''' The Load handler is attached here with AddHandler instead of a Handles clause on the
    ''' handler.
    ''' </summary>
    Public Sub New()

        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        AddHandler Me.Load, AddressOf Form2_订单合并_Load
    End Sub
    '列事件
    Public Sub 显示隐藏列(ByVal 列名称 As String, ByVal 真假 As Boolean)
        ' Shows or hides the first lower-grid column whose trimmed header text equals the trimmed
        ' name; at most one column changes because of Exit For.
        Try
            Dim k As Integer
            Dim st As String
            For k = 0 To DataGridView2.ColumnCount - 1
                Try
                    ' The cast throws for any column that is not a text-box column; the inner
                    ' Catch skips that column and the loop goes on.
                    st = CType(DataGridView2.Columns(k), DataGridViewTextBoxColumn).HeaderText.Trim
                    If st = 列名称.Trim Then
                        DataGridView2.Columns(k).Visible = 真假
                        Exit For
                    End If
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
            MyErr(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles a column from its menu item; for a ToolStripMenuItem, sender.ToString returns the
    ''' item's Text, so the column name comes from the menu caption.
    ''' </summary>
    Sub 列事件(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim s As String = sender.ToString

            ' A trailing marker on the caption means the column is currently shown. Clicking
            ' removes the marker, hides the column and saves False; without the marker it shows
            ' the column, saves True and appends the marker, so each click flips the state.
            If sender.ToString.Contains(MyChr(&HCC06)) Then
                s = s.Replace(MyChr(&HCC06), "")
                IniWrite("xs" + "隐藏订单" + "合并订单", s, False, xmlDir)

                显示隐藏列(s, False)
                CType(sender, ToolStripMenuItem).Text = s
            Else
                IniWrite("xs" + "隐藏订单" + "合并订单", s, True, xmlDir)
                显示隐藏列(s, True)
                CType(sender, ToolStripMenuItem).Text = s + MyChr(&HCC06)
            End If

        Catch ex As Exception
            MyErr(ex)
        End Try
    End Sub

    '重命名列
    Sub 重命名列()
        ' Replaces lower-grid headers with names read from the settings file when it exists; any
        ' error is silently ignored and leaves the default headers.
        Try
            If My.Computer.FileSystem.FileExists(Ini文件名称) Then
                Dim xml As String = My.Computer.FileSystem.ReadAllText(Ini文件名称)
                Dim st() As String = xml.Split(vbCrLf)
                Dim i As Integer
                Dim s, b As String
                For i = 0 To DataGridView2.ColumnCount - 1
                    ' The lookup key is the column's Name with one piece stripped, and it is only
                    ' looked up when the raw file text contains it.
                    s = DataGridView2.Columns(i).Name.Replace(MyChr(&H89C4), "")
                    If xml.Contains(s) Then
                        b = MyGetIni(s + MyChr(&H8BDD), MyChr(&H5355), xml)
                        ' A blank or missing setting keeps the designer header.
                        If b.Trim <> "" Then
                            DataGridView2.Columns(i).HeaderText = b.Trim
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the upper grid; sqlstr is spliced between fixed query pieces, and the add dialog
    ''' passes an empty string while the search passes a quoted condition fragment.
    ''' </summary>
    Sub 读取合并订单(ByVal sqlstr As String)
        Try
            Dim usql As String = MyChr(&H9009, &H62E9, &H8868, &H0, 47, 42, &HFF08, &H8868, &HFF09) + MyChr(&H51853E, &HFF11, &H90E8, &H9988) + sqlstr + MyChr(&H300, &H50, &H6B64, 65292, &H6CE2, &H8FDB, &H53BB, &H6599)
            Dim dt As DataTable = DBExcute(usql)

            ' Column bindings are set before the DataSource is assigned, so the designer columns
            ' pick up the matching result fields when data arrives.
            Column1_合并_单号.DataPropertyName = MyChr(&H5355, &H53F7)
            Column1_合并_名称.DataPropertyName = MyChr(&H540D, &H79F0)
            Column1_合并_备注.DataPropertyName = MyChr(&H5907, &H6CE8)
            Column1_合并_时间.DataPropertyName = MyChr(&H65E5, &H671F)
            Column1_合并_ID.DataPropertyName = MyChr(&H54, &H49, &H4D, &H45)

            DataGridView1.DataSource = dt
        Catch ex As Exception
            MyErr(ex)
        End Try
    End Sub
    '选择不同的合并订单时，获取订单产品数据
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick, DataGridView1.CellClick
        Try
            Try
                DataGridView2.Rows.Clear()
            Catch ex As Exception
            End Try
            ' Reads the number of the current merged order, swaps one character sequence for
            ' another and doubles apostrophes so the value can sit inside the quoted literal
            ' below; with no current row the outer Catch reports the error.
            Dim hebingid As String = DataGridView1.CurrentRow.Cells("Column1_合并_单号").Value.ToString.Replace(MyChr(&H68A6, &HC644), MyChr(91, 37, 93)).Replace("'", "''")
            If hebingid.Trim <> "" Then
                Dim usql As String = MyChr(&H9009, &H62E9, &H8868, &H0, 47, 42, &HFF08, &H8868, &HFF09) + MyChr(&H51853E, &HFF11) + MyChr(&H7684, &H6240, &H6709, &H6570, &H636E, &HFF0C, &H4F46, &H8FD8, &H6CA1, &H6709) + MyChr(&H5408, &H5E76, &H5230, &H751F, &H4EA7, &H4E2D, &H5FC3) + _
                    MyChr(32, 91, 48, &H5355, &H53F7, 93) + "='" + hebingid + "'" + MyChr(&H7684, &H6570, &H636E, &H2C, &H5B58, &H4E0B, &H6765, &H7684, &H5408, &H5E76, &H8BA2, &H5355)

                Dim dt As DataTable = DBExcute(usql)

                ' Two-level lookup: each row of the first query supplies, through its field named
                ' by MyChr(&H5355, &H53F7), the key for a second query, and every row that second
                ' query returns goes to 添加数据.
                If dt.Rows.Count > 0 Then
                    For Each ro As DataRow In dt.Rows
                        Dim usql2 As String = MyChr(&H9009, &H62E9, &H8868, &H0, 47, 42, &HFF08) + MyChr(&H51853E, &HFF11, &H5404, &H4E2A, &H5355, &H636E, &HFF09) + MyChr(&H7684, &H6240, &H6709, &H6570, &H636E, &HFF0C, &H4F46, &H8FD8, &H6CA1, &H6709) + MyChr(&H5408, &H5E76, &H5230, &H751F, &H4EA7, &H4E2D, &H5FC3) + _
                    MyChr(32, 91, 24744, 23646, 65039, 21512, 21333, 30340, 35746, 21333, 32534, 58, 93) + "='" & ro(MyChr(&H5355, &H53F7)).ToString.Replace("'", "''") & "'"

                        Dim dt2 As DataTable = DBExcute(usql2)

                        If dt2.Rows.Count > 0 Then
                            For Each ro2 As DataRow In dt2.Rows
                                添加数据(ro2)
                            Next
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
            MyErr(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one product row to the lower grid, or folds it into an existing row whose stored
    ''' order-product id matches.
    ''' </summary>
    Sub 添加数据(ByVal 行 As DataRow)
        Try
            Dim i As Integer
            For i = 0 To DataGridView2.Rows.Count - 1
                ' Column1订单产品id holds the value written at the end of this method, so a repeat id
                ' adds to that row; for example, quantity 2 plus 3 becomes 5, formatted with
                ' 格式化_数量, and Exit Sub skips adding a new row.
                If DataGridView2.Rows(i).Cells("Column1订单产品id").Value = 行("订单产品间") Then
                    DataGridView2.Rows(i).Cells("Column1数量").Value = (CDbl(DataGridView2.Rows(i).Cells("Column1数量").Value) + CDbl(行("数量"))).ToString(格式化_数量)
                    DataGridView2.Rows(i).Cells("Column1金额").Value = (CDbl(DataGridView2.Rows(i).Cells("Column1金额").Value) + CDbl(行("产品金额"))).ToString(格式化_金额)
                    Exit Sub
                End If
            Next
            Dim a As Integer = DataGridView2.Rows.Add
            Dim b, c, d As Double
            d = 0
            Try
                ' Formatting and then parsing rounds the value to the precision of the format
                ' string; if the field is missing or not numeric, the Catch leaves 0 instead of
                ' stopping the whole row.
                d = CDbl(CDbl(行("数量")).ToString(格式化_数量))
            Catch ex As Exception
                d = 0
            End Try

            b = 0
            Try
                b = CDbl(CDbl(行("成本价")).ToString(格式化_金额))
            Catch ex As Exception
                b = 0
            End Try

            c = 0
            Try
                c = CDbl(CDbl(行("产品金额")).ToString(格式化_金额))
            Catch ex As Exception
                c = 0
            End Try


            DataGridView2.Rows(a).Cells("Column1商品编码").Value = 行("产品编码").ToString
            DataGridView2.Rows(a).Cells("Column1商品名称").Value = 行("产品名称").ToString
            DataGridView2.Rows(a).Cells("Column1规格").Value = 行("规格").ToString
            DataGridView2.Rows(a).Cells("Column1单位").Value = 行("单位").ToString
            DataGridView2.Rows(a).Cells("Column1数量").Value = d.ToString(格式化_数量)
            ' The price column receives the rounded cost as a Double without formatting, while the
            ' two price columns further down take the raw field strings.
            DataGridView2.Rows(a).Cells("Column1单价").Value = b
            DataGridView2.Rows(a).Cells("Column1金额").Value = c.ToString(格式化_金额)
            DataGridView2.Rows(a).Cells("Column1备注").Value = 行("产品备注").ToString
            DataGridView2.Rows(a).Cells("Column1助记码").Value = 行("助记码").ToString
            DataGridView2.Rows(a).Cells("Column1入库价").Value = 行("成本价").ToString
            DataGridView2.Rows(a).Cells("Column1出库价").Value = 行("单价").ToString
            DataGridView2.Rows(a).Cells("Column1条码").Value = 行("条码").ToString
            DataGridView2.Rows(a).Cells("Column1自定义1").Value = 行("自定义1").ToString
            DataGridView2.Rows(a).Cells("Column1自定义2").Value = 行("自定义2").ToString
            DataGridView2.Rows(a).Cells("Column1自定义3").Value = 行("自定义3").ToString
            DataGridView2.Rows(a).Cells("Column1自定义4").Value = 行("自定义4").ToString
            DataGridView2.Rows(a).Cells("Column1自定义5").Value = 行("自定义5").ToString
            DataGridView2.Rows(a).Cells("Column1自定义6").Value = 行("自定义6").ToString
            ' The id is written last and is the value the merge test at the top compares against.
            DataGridView2.Rows(a).Cells("Column1订单产品id").Value = 行("订单产品间").ToString

        Catch ex As Exception
            MyErr(ex)
        End Try
    End Sub

    '搜索
    Private Sub Button1开始搜索_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1开始搜索.Click
        Try
            ' A blank search box does nothing; otherwise the trimmed text, with apostrophes
            ' doubled, is wrapped in quote characters and passed as the filter.
            If TextBox1搜索.Text.Trim <> "" Then
                Dim usql As String = MyChr(20030, 21253, 20010, 21333, 39) + TextBox1搜索.Text.Trim.Replace("'", "''") + MyChr(39)
                读取合并订单(usql)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox1搜索_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1搜索.KeyPress
        Try
            ' Pressing Enter, character 13, runs the same search as the button.
            If e.KeyChar = Chr(13) Then
                Button1开始搜索_Click(Button1开始搜索, Nothing)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub 添加合并订单_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1添加合并订单.Click
        Try
            Dim ff As New Form2_合并订单_add()
            ' After a successful add, the whole list is reloaded with no filter.
            If ff.ShowDialog = Windows.Forms.DialogResult.OK Then
                读取合并订单("")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub 打印预览ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印预览ToolStripMenuItem.Click
        Try
            打印()

            ' 打印 only builds the layout and columns; the preview is produced here afterwards.
            LodopObject.PrintPreview(True)

        Catch ex As Exception
            MyErr(ex)
        End Try
    End Sub
    Private Sub 打印ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印ToolStripMenuItem.Click
        Try
            打印()
            LodopObject.Print(True)
        Catch ex As Exception
            MyErr(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one report record per lower-grid row; grid column c is written to record field c +
    ''' 1, and each record is committed with Post before the next Append.
    ''' </summary>
    Private Sub 创建明细()
        Dim rowCount As Integer = DataGridView2.RowCount - 1 ' 获取数据行数
        Dim colCount As Integer = DataGridView2.ColumnCount - 1 ' 获取列数
        Dim r, c As Integer
        For r = 0 To rowCount
            LodopObject.DetailGrid.Recordset.Append() ' 添加一个新纪录

            For c = 0 To colCount
                LodopObject.DetailGrid.Recordset.Fields(c + 1).AsString = DataGridView2.Rows(r).Cells(c).Value.ToString
            Next
            LodopObject.DetailGrid.Recordset.Post() ' 保存记录

        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the landscape report: a header whose centred bold title is the selected merged
    ''' order's name, then one string field and one grid column for each lower-grid column.
    ''' </summary>
    Private Sub 打印()
        LodopObject.Clear() '清空已有的设置
        LodopObject.Printer.PaperOrientation = grproLib.GRPaperOrientation.grpoLandscape '纸声明
        Dim reportHeader As grproLib.IGRReportHeader = LodopObject.InsertReportHeader() '创建报表头
        reportHeader.Height = 1.38 '设置报表头高度
        Dim titleBox As grproLib.IGRStaticBox = reportHeader.Controls.Add(grproLib.GRControlType.grpctStaticBox).AsStaticBox
        titleBox.Text = DataGridView1.CurrentRow.Cells("Column1_合并_名称").Value.ToString
        titleBox.Center = grproLib.GRCenterStyle.grpcsHorizontal
        titleBox.Font.Point = 15
        titleBox.Font.Bold = True
        titleBox.Top = 0.4
        titleBox.Width = 5.64
        titleBox.Height = 0.58

        LodopObject.InsertDetailGrid() '创建明细网格
        LodopObject.DetailGrid.ColumnTitle.Height = 0.58
        LodopObject.DetailGrid.ColumnContent.Height = 0.58

        Dim rset As grproLib.IGRRecordset = LodopObject.DetailGrid.Recordset '获取明细网格的数据集


        Dim i As Integer

        For i = 0 To DataGridView2.ColumnCount - 1
            Dim ft As String = DataGridView2.Columns(i).Name

            rset.AddField(ft, grproLib.GRFieldType.grpftString)
            ' Grid pixel widths are divided by 50 for the report, so a 100-pixel column becomes
            ' 2.0 report units.
            Dim wt As Double = Convert.ToDouble(DataGridView2.Columns(i).Width) / 50
            ' The field and the report column share the grid column's Name, which binds them
            ' together; the caption comes from HeaderText, so names set by 重命名列 appear on paper.
            LodopObject.DetailGrid.AddColumn(ft, DataGridView2.Columns(i).HeaderText, ft, wt)
        Next

    End Sub
    Private Sub 导出ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 导出ToolStripMenuItem.Click
        Try
            ExportDGV(DataGridView2, Nothing)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Deletion only runs after a Yes in the confirmation box; the ID is parsed from the current
    ''' row, appended to the fixed statement text and run through DBExcuteNonQuery.
    ''' </summary>
    Private Sub 删除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem.Click
        Try
            If MsgBox(MyChr(&H5220, &H9664, &H540E, &H4E0D, &H80FD, &H6062, &H590D), MsgBoxStyle.YesNo, MyChr(&H63D0, &H793A)) = MsgBoxResult.Yes Then
                Dim s As Integer = CType(DataGridView1.CurrentRow.Cells("Column1_合并_ID").Value.ToString, Integer)
                DBExcuteNonQuery(MyChr(&H5220, &H9664, &H5408, &H5E76, &H4EA7, &H54C1, &H8BDD, &H53E5) + CStr(s))
                ' The row is then removed from the grid rather than reloading the list, and the
                ' lower grid is cleared because its lines belonged to the removed entry.
                DataGridView1.Rows.RemoveAt(DataGridView1.SelectedRows(0).Index)
                DataGridView2.Rows.Clear()
            End If

        Catch ex As Exception
            MyErr(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the add dialog in edit mode; 修改 and 修改ID must be set before ShowDialog so that the
    ''' dialog knows which record to change.
    ''' </summary>
    Private Sub 修改ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改ToolStripMenuItem.Click
        Try
            Dim s As Integer = CType(DataGridView1.CurrentRow.Cells("Column1_合并_ID").Value.ToString, Integer)
            Dim ff As New Form2_合并订单_add
            ff.修改 = True
            ff.修改ID = s
            If ff.ShowDialog = Windows.Forms.DialogResult.OK Then
                DataGridView2.Rows.Clear()
                ' On OK the edited record is queried again by ID, and only the name, remark and
                ' number cells of the current row are updated in place, keeping the list position.
                Dim tab As DataTable = DBExcute(MyChr(&H9009, &H62E9, &H6240, &H6709, &H5B57, &H6BB5, &H4ECE, &H5408, &H5E76, &H5BA2, &H5355, &H4EA7, &H54C1, &H91CC, &H8BFB, &H53D6, &H53D8, &H66F4, &H540D, &H79F0, &H548C, &H5907, &H6CE8, &H4FE1, &H606F) + CStr(s))
                If tab.Rows.Count > 0 Then
                    DataGridView1.CurrentRow.Cells("Column1_合并_名称").Value = tab.Rows(0)(MyChr(&H540D, &H79F0)).ToString
                    DataGridView1.CurrentRow.Cells("Column1_合并_备注").Value = tab.Rows(0)(MyChr(&H5907, &H6CE8)).ToString
                    DataGridView1.CurrentRow.Cells("Column1_合并_单号").Value = tab.Rows(0)(MyChr(&H5355, &H53F7)).ToString
                End If
            End If

        Catch ex As Exception
            MyErr(ex)
        End Try
    End Sub
End Class
