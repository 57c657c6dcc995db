''' <summary>
''' Shows one product's stock-movement history and its inventory-correction records, and opens the
''' source document of any movement in view mode. The caller sets 商品id before the form loads. The
''' Load handler then runs two queries filtered by that id and binds each result to its own grid.
''' Double-clicking a movement row reads that row's parent id and 标识 and opens 入库单 as a modal
''' viewer.
''' </summary>
Public Class 盘点详细
    ''' <summary>
    ''' The Load handler queries only when this is above zero, so it must be set before the form is
    ''' shown; otherwise both grids stay unbound.
    ''' </summary>
    Public 商品id As Integer = 0
    Private Sub 盘点详细_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' With auto-generation off, only the designer columns appear, each filled from the
            ' field named by its DataPropertyName below.
            DataGridView1出入库详细.AutoGenerateColumns = False
            DataGridView1盘点修正.AutoGenerateColumns = False
            DGV_盘点_修正前库存.DefaultCellStyle.NullValue = 属性.NullValue
            DGV_盘点_修正前库存.DefaultCellStyle.Format = 属性.数量小数点
            DGV_盘点_修正库存.DefaultCellStyle.NullValue = 属性.NullValue
            DGV_盘点_修正库存.DefaultCellStyle.Format = 属性.数量小数点
            Column1入库_数量.DefaultCellStyle.NullValue = 属性.NullValue
            Column1入库_数量.DefaultCellStyle.Format = 属性.数量小数点
            Column1入库_总额.DefaultCellStyle.NullValue = 属性.金额NullValue
            Column1入库_总额.DefaultCellStyle.Format = 属性.金额小数点
            If 商品id > 0 Then
                Dim 出入库详细语句 As String = ""
                ' Both branches filter the same view by the same id; only the parentheses around
                ' the view name differ.
                If 值.服务器名称 = "(local)" Then
                    出入库详细语句 = "select * from ([View_出入库详细]) where 商品id=" & 商品id & " "
                Else
                    出入库详细语句 = "select * from [View_出入库详细]  where 商品id=" & 商品id & " "
                End If
                Dim dt1 As DataTable = 值.db(出入库详细语句)
                ' Column mappings are set only when rows exist, but the grid is bound to dt1
                ' either way.
                If dt1.Rows.Count > 0 Then

                    Column1入库_单据日期.DataPropertyName = "单据日期"
                    Column1入库_客户名称.DataPropertyName = "客户名称"
                    Column1入库_编号.DataPropertyName = "编号"
                    Column1入库_备注.DataPropertyName = "备注"
                    Column1入库_仓管员.DataPropertyName = "仓管员"
                    Column1入库_数量.DataPropertyName = "数量"
                    Column1入库_总额.DataPropertyName = "总额"
                    Column1入库_标识.DataPropertyName = "标识"
                    Column1入库_ID.DataPropertyName = "id"
                    Column1入库_父id.DataPropertyName = "父id"
                    Column1入库_库存结余.DataPropertyName = "入库结余库存"
                End If
                DataGridView1出入库详细.DataSource = CType(dt1, DataTable)


                ' Corrections are listed newest first by 修正日期.
                Dim dt2 As DataTable = 值.db("select * from [盘点修正记录表] where 商品id=" & 商品id & "  order by 修正日期  desc")
                If dt2.Rows.Count > 0 Then
                    DGV_盘点_备注.DataPropertyName = "备注"
                    DGV_盘点_修正前库存.DataPropertyName = "修正前库存"
                    DGV_盘点_修正库存.DataPropertyName = "修正库存"
                    DGV_盘点_修正人.DataPropertyName = "修正人"
                    DGV_盘点_修正日期.DataPropertyName = "修正日期"
                End If
                DataGridView1盘点修正.DataSource = CType(dt2, DataTable)


            End If

        Catch ex As Exception
            日志(ex)

        End Try

    End Sub

    Private Sub DataGridView1_CellContentDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1出入库详细.CellContentDoubleClick
        Try
            ' Reads from CurrentRow, not e.RowIndex; an empty or non-numeric parent id makes CInt
            ' throw, and the Catch logs it.
            Dim id As Integer = CInt(DataGridView1出入库详细.CurrentRow.Cells("Column1入库_父id").Value.ToString())
            Dim 标识 As String = DataGridView1出入库详细.CurrentRow.Cells("Column1入库_标识").Value.ToString
            If id > 0 Then
                Dim f As New 入库单

                ' Any other 标识 leaves f.状态 at its default.
                If 标识 = "入库" Then
                    f.状态 = 入库状态.入库
                End If
                If 标识 = "出库" Then
                    f.状态 = 入库状态.出库
                End If
                ' The document opens in view mode for the parent id, and ShowDialog blocks until
                ' it closes.
                f.查看详细 = True
                f.查看详细ID = id
                f.ShowDialog()
            End If

        Catch ex As Exception
            日志(ex)

        End Try

    End Sub

    Private Sub Buttonu关闭_Click(sender As System.Object, e As System.EventArgs) Handles Buttonu关闭.Click
        Close()
    End Sub
End Class
