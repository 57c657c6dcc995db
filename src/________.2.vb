''' <summary>
''' Shows the stock history of one product in a form: the 商品ID field must be set above zero before
''' the form loads, or the grids stay empty. On load it reads the product's count corrections into
''' DataGridView1盘点修正 and its movement records into DataGridView1, writes running totals into the
''' last row of DataGridView1 and shows the current stock in Label1库存. Double-clicking a record, or
''' using the 属于订单 menu item, opens that record in a read-only 入库单 dialog. Another menu item exports
''' DataGridView1 through 数据库操作.dgvConvertExcelSave.
''' </summary>
Public Class 商品详细历史记录
    Public 商品ID As Integer = 0
    Private Sub 商品详细历史记录_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Column formats and null texts come from shared settings in 数据库操作. Counts use 整数 and
            ' money columns use 金额, so blank cells show the matching empty text.
            Column1出库.DefaultCellStyle.Format = 数据库操作.整数
            Column1出库.DefaultCellStyle.NullValue = 数据库操作.空
            Column1入库.DefaultCellStyle.Format = 数据库操作.整数
            Column1入库.DefaultCellStyle.NullValue = 数据库操作.空
            Column1库存结余.DefaultCellStyle.Format = 数据库操作.整数
            Column1库存结余.DefaultCellStyle.NullValue = 数据库操作.空
            Column1单价.DefaultCellStyle.Format = 数据库操作.金额
            Column1单价.DefaultCellStyle.NullValue = 数据库操作.金额空
            Column1金额.DefaultCellStyle.Format = 数据库操作.金额
            Column1金额.DefaultCellStyle.NullValue = 数据库操作.金额空


            ' Columns are bound by DataPropertyName below. Turning off AutoGenerateColumns stops
            ' extra columns from being added for the unmapped query fields.
            DataGridView1.AutoGenerateColumns = False
            DataGridView1盘点修正.AutoGenerateColumns = False

            DGV_盘点_修正前库存.DefaultCellStyle.NullValue = 数据库操作.空
            DGV_盘点_修正前库存.DefaultCellStyle.Format = 数据库操作.整数
            DGV_盘点_修正库存.DefaultCellStyle.NullValue = 数据库操作.空
            DGV_盘点_修正库存.DefaultCellStyle.Format = 数据库操作.整数

            If 商品ID > 0 Then

                Dim dttt盘点修正 As DataTable = 查询RBJL("select *from 产品_盘点_修正(NoLock) where fu产品ID = " & 商品ID & "")

                ' Column mappings are set only when the query returned rows. With no rows the
                ' DataSource is still set, and the grid just shows no rows.
                If dttt盘点修正.Rows.Count > 0 Then
                    DGV_盘点_备注.DataPropertyName = "备注"
                    DGV_盘点_修正前库存.DataPropertyName = "fu修正前库存"
                    DGV_盘点_修正库存.DataPropertyName = "fu库存"
                    DGV_盘点_修正人.DataPropertyName = "fu操作员"
                    DGV_盘点_修正日期.DataPropertyName = "fu时间"
                End If

                DataGridView1盘点修正.DataSource = dttt盘点修正

                Dim fubiann As String = ""
                ' Access sorts the records by time. Other databases sort by ID, which is set in
                ' the Else branch.
                Dim PX1 As String = ")) ORDER BY 产品_记录.时间"
                If 数据库类型 = "access" Then
                    ' 编号 becomes an empty string when 类型 is null and the literal 盘点修正 for
                    ' correction rows. Otherwise it keeps the record's own 编号. The CASE form below
                    ' gives the same result for non-Access databases.
                    fubiann = "IIF(ISNULL(产品_记录.类型), '', IIF(产品_记录.类型='盘点修正','盘点修正', 产品_记录.编号)) AS 编号"
                Else
                    PX1 = ")) ORDER BY 产品_记录.ID"
                    fubiann = "CASE WHEN 产品_记录.类型 IS NULL THEN '' ELSE CASE WHEN 产品_记录.类型='盘点修正' THEN '盘点修正' ELSE 产品_记录.编号 END END AS 编号"
                End If

                ' fuid and 标识 are hidden keys. The double-click handler reads them to open the
                ' source document.
                Dim dtt As DataTable = 查询RBJL("SELECT 产品_记录.商品名称, 产品_记录.出库, 产品_记录.入库, 产品_记录.时间, " & fubiann & ", 产品_记录.规格, 产品_记录.单位, 产品_记录.单价, 产品_记录.金额, 产品_记录.库存结余 ,产品_记录.ID as fuid,产品_记录.订单表单ID as 标识 FROM 产品_记录 WHERE (((产品_记录.商品ID)=" & 商品ID & PX1)

                If dtt.Rows.Count > 0 Then
                    Column1商品名称.DataPropertyName = "商品名称"

                    Column1出库.DataPropertyName = "出库"
                    Column1入库.DataPropertyName = "入库"
                    If 数据库类型 = "access" Then
                        Column1时间.DataPropertyName = "时间"
                    Else
                        Column1时间.DataPropertyName = "时_间"
                    End If
                    Column1编号.DataPropertyName = "编号"
                    Column1规格.DataPropertyName = "规格"
                    Column1单位.DataPropertyName = "单位"
                    Column1单价.DataPropertyName = "单价"
                    Column1金额.DataPropertyName = "金额"
                    Column1fuid.DataPropertyName = "fuid"
                    Column1标识.DataPropertyName = "标识"

                    Column1库存结余.DataPropertyName = "库存结余"
                End If

                Dim a1 As Double = 0, a2 As Double = 0, a3 As Double = 0, a4 As Double = 0
                DataGridView1.DataSource = dtt
                ' Empty cells, including DBNull, whose ToString is "", are skipped. The rest are
                ' added through implicit string-to-Double conversion. For example, 出库 values 3,
                ' empty and 5 give a1 = 8.
                For Each rou As DataRow In dtt.Rows
                    If Not rou.Item("出库").ToString = "" Then
                        a1 += rou.Item("出库").ToString
                    End If
                    If Not rou.Item("入库").ToString = "" Then
                        a2 += rou.Item("入库").ToString
                    End If
                    If Not rou.Item("单价").ToString = "" Then
                        a3 += rou.Item("单价").ToString
                    End If
                    If Not rou.Item("金额").ToString = "" Then
                        a4 += rou.Item("金额")
                    End If
                Next

                ' Totals go into the grid's last row. That row gets its own highlight colours so
                ' it stands out from the data rows.
                Dim drx As DataGridViewRow = DataGridView1.Rows(DataGridView1.RowCount - 1)
                drx.Cells("Column1商品名称").Value = "总上期数据"
                drx.Cells("Column1出库").Value = a1.ToString(数据库操作.空)
                drx.Cells("Column1入库").Value = a2.ToString(数据库操作.空)
                drx.Cells("Column1单价").Value = a3.ToString(数据库操作.金额空)
                drx.Cells("Column1金额").Value = a4.ToString(数据库操作.金额空)


                drx.DefaultCellStyle.BackColor = Color.FromArgb(227, 244, 255)
                drx.DefaultCellStyle.Font = New Font("微软雅黑", 9, FontStyle.Bold)
                drx.DefaultCellStyle.ForeColor = Color.DodgerBlue

                ' The stock shown comes from the 产品 table, not from the 库存结余 values in the
                ' history.
                Dim dttt As DataTable = 查询RBJL("select 产品.库存数量  from 产品 where 产品.ID=" & 商品ID)
                If dttt.Rows.Count > 0 Then
                    Label1库存.Text = "库存数量：" & CType(dttt.Rows(0).Item("库存数量"), Double).ToString(数据库操作.空)
                End If
            End If
        Catch ex As Exception
            数据库操作.写数据库操作日志(ex)
        End Try
    End Sub
    Private Sub DataGridView1_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentDoubleClick
        Try
            ' The handler reads CurrentRow and ignores e, so the menu handler can call it with
            ' Nothing arguments. If a cell value cannot be converted to Integer, the exception is
            ' logged and no dialog opens.
            Dim fuid As Integer = CType(DataGridView1.CurrentRow.Cells("Column1fuid").Value.ToString, Integer)
            Dim 标识 As Integer = CType(DataGridView1.CurrentRow.Cells("Column1标识").Value.ToString, Integer)
            ' A positive fuid means the row points to a real record. 标识 is passed as the dialog's
            ' 状态, together with the record ID, and the dialog opens in view-only mode.
            If fuid > 0 Then
                Dim 入库单窗口 As New 入库单
                入库单窗口.状态 = 标识
                入库单窗口.查看详细 = True
                入库单窗口.查看详细ID = fuid
                入库单窗口.ShowDialog()
            End If
        Catch ex As Exception
            数据库操作.写数据库操作日志(ex)
        End Try
    End Sub

    Private Sub 属于订单ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 属于订单ToolStripMenuItem.Click
        Try
            ' Reuses the double-click logic on the currently selected row.
            DataGridView1_CellContentDoubleClick(Nothing, Nothing)

        Catch ex As Exception
            数据库操作.写数据库操作日志(ex)
        End Try
    End Sub

    Private Sub 导出ExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 导出ExcelToolStripMenuItem.Click
        Try
            数据库操作.dgvConvertExcelSave(DataGridView1, Nothing)


        Catch ex As Exception
            数据库操作.写数据库操作日志(ex)
        End Try
    End Sub
    Private Sub Button1关闭窗口_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1关闭窗口.Click
        Try
            ' Any exception on close is ignored on purpose and not logged.
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
