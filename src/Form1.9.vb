Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Filter clause saved by 入库信息 just before it starts the background thread, which then reads it
    ''' when it runs.
    ''' </summary>
    Dim 入库信息SQLBack As String
    Dim 入库信息SQL As String


    Private Sub 系统功能导航_Click(sender As Object, e As EventArgs) Handles Button2系统功能导航.Click
Try

            TabControl1.SelectTab(TabPage1系统功能导航)
            设置导航背景标识()
            Button2系统功能导航.BackgroundImage = My.Resources.每相框圆角1
            PictureBox1入库信息关闭.Visible = False

        Catch ex As Exception
            处理信息(ex)
        End Try
    End Sub


    ''' <summary>
    ''' 初始化入库信息查询
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub 入库信息(ByVal sqlstr As String)

        Try
            Try
                ' Detaches the previous data first, and any error from doing so is ignored so the
                ' new query still runs.
                DataGridView1入库.DataSource = Nothing
            Catch ex As Exception
            End Try

            Dim 查询入库商品数量 As String = ""


            '客户类型，销售给客户，还是供应商
            If 客户类型标识 = "客户类型_供应商" Then
                查询入库商品数量 = "合计进料数量"
            Else
                查询入库商品数量 = "合计售出数量"

            End If

            ' Picks the source to query: 客户名称 by default, or 供应商名称 for suppliers; a filter other
            ' than blank or "全部" switches it to 入库信息 (step below).
            Dim 销售方式 As String = "客户名称"
            If 客户类型标识 = "客户类型_供应商" Then
                销售方式 = "供应商名称"
            End If

            If sqlstr.Trim() <> "" And sqlstr.Trim() <> "全部" Then
                销售方式 = "入库信息"
            End If

            ' "未付款" adds 末付额=合计金额 and "已付清" adds 末付额>0; any other payment-status text adds no
            ' condition.
            If ComboBox付款状态.Text = "未付款" Then
                sqlstr = sqlstr + " and  末付额=合计金额 "
            ElseIf ComboBox付款状态.Text = "已付清" Then
                sqlstr = sqlstr + " and  末付额>0 "
            End If

            Dim 付款期限 As String = ""


            If print正在修改 = True Then

                If 单据付款期限 = "" Then

                Else
                    ' Used only while editing with a non-empty 单据付款期限; single quotes are doubled
                    ' so the value stays inside its SQL literal.
                    sqlstr = sqlstr + " and  (((0) or  ((1) and   开始抵消额>0))  Or (付款期限='" + 单据付款期限.Replace("'", "''") + "'))"
                End If

            End If

            入库信息SQL = "select *  FROM " + 销售方式 + "  where  (" + 查询入库商品数量 + " like '%%')" & sqlstr & 付款期限 & " order by 单据日期"


            ' With supplier type and an empty filter this runs: select * FROM 供应商名称 where (合计进料数量
            ' like '%%') order by 单据日期.
            Dim 入库数据 As DataTable = 执行sql语句(入库信息SQL)

            Column1入库_单据日期.DataPropertyName = "单据日期"
            Column1入库_客户名称.DataPropertyName = "客户名称"
            Column1入库_编号.DataPropertyName = "编号"
            Column1入库_备注.DataPropertyName = "备注"
            Column1入库_仓管员.DataPropertyName = "制单人"
            Column1入库_数量.DataPropertyName = "合计数量"
            Column1入库_总额.DataPropertyName = "合计金额"


            Column1入库_标识.DataPropertyName = "入库标识"
            Column1入库_ID.DataPropertyName = "入库ID"
            Column1入库_合同编号.DataPropertyName = "合同编号"
            Column1入库_项目名称.DataPropertyName = "项目名称"
            Column1入库_进出料人.DataPropertyName = "进料负责人"

            DataGridView1入库.DataSource = 入库数据

            '计算出入库信息合并查询
            Dim 合计数据 As DataTable = 执行sql语句("select sum(合计金额) as 金额总和,  sum(合计数量) as 数量总和 FROM 入库信息   where  (客户名称 like '%%')" & sqlstr.Replace("AND 合计数量<>''", ""))
            ' Totals go into the first row of the summary grid, so that grid must already have a
            ' row; otherwise the error reaches 处理信息.
            Dim Row As DataGridViewRow = DataGridView1入库合计.Rows(0)

            Row.Cells("数量总和").Value = 合计数据.Rows(0).Item("数量总和")
            ' A sum over no matching rows comes back empty, so the total amount shows "0.00"
            ' instead.
            If 合计数据.Rows(0).Item("金额总和").ToString Is Nothing OrElse 合计数据.Rows(0).Item("金额总和").ToString = "" Then
                Row.Cells("金额总和").Value = "0.00"
            Else
                Row.Cells("金额总和").Value = CDbl(合计数据.Rows(0).Item("金额总和")).ToString(小数点)
            End If

            Row.DefaultCellStyle.BackColor = Color.FromArgb(227, 244, 255)
            Row.DefaultCellStyle.Font = New Font("微软雅黑", 9.0F, FontStyle.Bold)
            Row.DefaultCellStyle.ForeColor = Color.DodgerBlue

            入库信息SQLBack = sqlstr

            Dim thread As Thread = New Thread(New ThreadStart(AddressOf 入库信息商品方式线程))
            thread.Start()
        Catch ex As Exception
            处理信息(ex)
        End Try
        ' Runs after the Try block, so the progress picture is hidden whether or not the query
        ' failed.
        PictureBox1进度条.Visible = False
    End Sub

    Public Sub 入库信息商品方式线程()
        ' Exceptions from the background query are swallowed here so they do not escape the
        ' thread.
        Try
            入库信息商品方式(入库信息SQLBack)
        Catch ex As Exception
        End Try
    End Sub

End Class
