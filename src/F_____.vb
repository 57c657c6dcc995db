Imports 数据访问
Imports 公共
Partial Public Class Form_利润分析
    Inherits System.Windows.Forms.Form

    Dim IN1EkRAQQ8 As Double
    ''' <summary>
    ''' Fills the shipment grid and the custom-fee income grid, appends a bold total row to each,
    ''' and writes the income figure to Label收入计算. sqlstr must be empty or a fragment starting with
    ''' " AND", because it is appended directly after a WHERE clause. The button handler passes the
    ''' search filter, and the Load handler passes today's-date filter.
    ''' </summary>
    Public Sub 出货信息(ByVal sqlstr As String)
        Try
            Try
                ' Unbinds the grid before the new table is bound; any exception from the unbinding
                ' is ignored.
                DataGridView1出货收入.DataSource = Nothing
            Catch ex As Exception

            End Try
            ' Only the two exact combo texts add a filter on 未付金额; any other text leaves sqlstr
            ' unchanged. The result is reused in the SUM query below, so the grid rows and their
            ' total use the same filter.
            If ComboBox付款状态.Text = "已结清" Then
                sqlstr = sqlstr + " AND 未付金额=0 "
            ElseIf ComboBox付款状态.Text = "未结清" Then
                sqlstr = sqlstr + " AND 未付金额<>0 "
            End If
            出货查询语句 = "SELECT * FROM 出货单主 WHERE 单据编号<>'期初入库单' " + sqlstr + " ORDER BY 单据日期 DESC,单据编号 DESC"
            Dim 出货表 As DataTable = 数据库.查询数据表(出货查询语句)

            ' Load sets AutoGenerateColumns to False, so only columns mapped here show table
            ' fields.
            Me.Column1出货_单据日期.DataPropertyName = "单据日期"
            Me.Column1出货_客户名称.DataPropertyName = "客户名称"
            Me.Column1出货_编号.DataPropertyName = "单据编号"
            Me.Column1出货_备注.DataPropertyName = "备注"
            Me.Column1出货_仓管员.DataPropertyName = "仓管员"
            Me.Column1出货_数量.DataPropertyName = "数量"
            Me.Column1出货_总额.DataPropertyName = "总额"

            Me.Column1出货_ID.DataPropertyName = "ID"
            Me.Column1出货_合同编号.DataPropertyName = "合同编号"
            Me.Column1出货_项目名称.DataPropertyName = "名称"
            Me.Column1出货_进出料人.DataPropertyName = "进出料人"

            Me.DataGridView1出货收入.DataSource = 出货表

            ' Repeats the grid query's WHERE clause without ORDER BY, so the total covers exactly
            ' the listed rows.
            Dim 出货合计表 As DataTable = 数据库.查询数据表("SELECT SUM(总额) AS 总额 FROM 出货单主 WHERE 单据编号<>'期初入库单'" + sqlstr)

            出货总额 = 0
            ' A SUM query returns one row even when nothing matches; its value is then DBNull,
            ' whose ToString is "", so the quantity cell shows "-----".
            If 出货合计表.Rows.Count > 0 Then
                Dim 合计行 As DataGridViewRow = 加合计行(Me.DataGridView1出货收入)
                合计行.Cells("Column1出货_编号").Value = "合计"
                合计行.Cells("Column1出货_总额").Value = 出货合计表.Rows(0)("总额")
                If 出货合计表.Rows(0)("总额").ToString Is Nothing OrElse 出货合计表.Rows(0)("总额").ToString = "" Then
                    合计行.Cells("Column1出货_数量").Value = "-----"
                Else
                    合计行.Cells("Column1出货_数量").Value = (Convert.ToDouble(出货合计表.Rows(0)("总额"))).ToString(公共模块.金额格式)
                End If
                ' The total goes through the 金额格式 string and back to Double, so 出货总额 keeps only
                ' the precision that format shows. A DBNull total fails to convert and leaves it
                ' at 0.
                Try
                    出货总额 = (Convert.ToDouble(出货合计表.Rows(0)("总额"))).ToString(公共模块.金额格式)
                Catch ex As Exception
                    出货总额 = 0
                End Try
                合计行.DefaultCellStyle.BackColor = Color.FromArgb(227, 244, 255)
                合计行.DefaultCellStyle.Font = New Font("微软雅黑", 9, FontStyle.Bold)
                合计行.DefaultCellStyle.ForeColor = Color.DodgerBlue
            End If

            '收取自定义费用
            Try
                ' Clears this grid in the same way before it is rebound.
                DataGridView1自定义费用收入.DataSource = Nothing
            Catch ex As Exception

            End Try

            ' Fees ignore the text search and the payment status. With no date picker checked,
            ' they use P1REmF53e5, which Load sets to a today-only condition on 发生日期. With either
            ' picker checked, only the picked range applies.
            Dim 费用条件 As String = If(Me.DateTimePicker1入库_查询时间1.Checked Or Me.DateTimePicker1入库_查询时间2.Checked, "", P1REmF53e5)
            ' Both dates checked: the range runs from the start date's midnight through 23:59:59
            ' of the end date. Only an end date checked: the comparison is against that date's
            ' midnight, so fees dated on the end day itself are excluded.
            If Me.DateTimePicker1入库_查询时间1.Checked And Me.DateTimePicker1入库_查询时间2.Checked Then
                费用条件 = 费用条件 + " AND 发生日期 BETWEEN " & 公共模块.日期分隔符 & Me.DateTimePicker1入库_查询时间1.Value.Date & 公共模块.日期分隔符 & " AND " & 公共模块.日期分隔符 & Me.DateTimePicker1入库_查询时间2.Value.Date & " 23:59:59" & 公共模块.日期分隔符
            ElseIf Me.DateTimePicker1入库_查询时间1.Checked Then
                费用条件 = 费用条件 + " AND 发生日期 >" & 公共模块.日期分隔符 & Me.DateTimePicker1入库_查询时间1.Value.Date & 公共模块.日期分隔符
            ElseIf Me.DateTimePicker1入库_查询时间2.Checked Then
                费用条件 = 费用条件 + " AND 发生日期 <" & 公共模块.日期分隔符 & Me.DateTimePicker1入库_查询时间2.Value.Date & 公共模块.日期分隔符
            End If
            费用查询语句 = "SELECT * FROM 自定义费用收取 WHERE 1>0 " + 费用条件 + " ORDER BY 发生日期 DESC"
            Dim 费用表 As DataTable = 数据库.查询数据表(费用查询语句)
            Me.Column1自定义费用收入_备注.DataPropertyName = "备注"
            Me.Column1自定义费用收入_日期.DataPropertyName = "发生日期"
            Me.Column1自定义费用收入_状态.DataPropertyName = "付款状态"
            Me.Column1自定义费用收入_金额.DataPropertyName = "收取金额"
            Me.Column1自定义费用收入_自定义费用ID.DataPropertyName = "自定义费用ID"
            Me.DataGridView1自定义费用收入.DataSource = 费用表

            ' Totals 收取金额 under the same condition as the fee grid.
            Dim 费用合计表 As DataTable = 数据库.查询数据表("SELECT SUM(收取金额) AS 总额 FROM 自定义费用收取 WHERE 1>0 " + 费用条件)
            If 费用合计表.Rows.Count > 0 Then
                Dim 费用合计行 As DataGridViewRow = 加合计行(Me.DataGridView1自定义费用收入)
                费用合计行.Cells("Column1自定义费用收入_备注").Value = "合计"
                If 费用合计表.Rows(0)("总额").ToString Is Nothing OrElse 费用合计表.Rows(0)("总额").ToString = "" Then
                    费用合计行.Cells("Column1自定义费用收入_金额").Value = "-----"
                Else
                    费用合计行.Cells("Column1自定义费用收入_金额").Value = (Convert.ToDouble(费用合计表.Rows(0)("总额"))).ToString(公共模块.金额格式)
                    ' When the checkbox is checked, the fee total is added to income. For example,
                    ' shipments of 1000 plus fees of 200 give 1200. Nothing is added when the fee
                    ' sum is DBNull.
                    If CheckBox1同时使用自定义费用.Checked Then
                        出货总额 = 出货总额 + (Convert.ToDouble(费用合计表.Rows(0)("总额"))).ToString(公共模块.金额格式)
                    End If
                End If
                费用合计行.DefaultCellStyle.BackColor = Color.FromArgb(227, 244, 255)
                费用合计行.DefaultCellStyle.Font = New Font("微软雅黑", 9, FontStyle.Bold)
                费用合计行.DefaultCellStyle.ForeColor = Color.DodgerBlue

            End If
            ' Shows 出货总额 as it stands after both grids are filled.
            Me.Label收入计算.Text = "一、销售收入(元)：" & 出货总额 & "元"
        Catch ex As Exception
            公共模块.显示错误(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the last shipment SQL between calls.
    ''' </summary>
    Dim 出货查询语句 As String
    Dim 费用查询语句 As String
    ''' <summary>
    ''' Reset to 0 and rebuilt on each call to 出货信息; Load reads it right after that call.
    ''' </summary>
    Dim 出货总额 As Double
    Dim P1REmF53e5 As String
    ''' <summary>
    ''' Builds one condition from the search text and the date pickers and applies it to both
    ''' purchases and shipments. Only 进货信息 gets the ORDER BY appended, because 出货信息 adds its own
    ''' ORDER BY.
    ''' </summary>
    Private Sub Button1入库_开始查询_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1入库_开始查询.Click
        Try
            Dim 查询条件 As String = Me.TextBox1入库_查询条件.Text.Trim
            ' Stops only when the search text is empty and neither date picker is checked; a date
            ' alone is enough to run a search.
            If 查询条件 = "" And 查询条件.Contains("'") = False And Me.DateTimePicker1入库_查询时间1.Checked = False And Me.DateTimePicker1入库_查询时间2.Checked = False Then
                公共模块.提示信息("提示：请输入查询条件。", Me.TextBox1入库_查询条件)
                Me.TextBox1入库_查询条件.Focus()
                Return
            End If
            Dim 条件语句 As String = ""
            Dim 日期符 As String = "#"
            If 数据库.数据库类型 = "access" Then
                日期符 = "#"
            End If
            ' Search text containing an apostrophe adds no text filter, so only the date
            ' conditions apply.
            If 查询条件 <> "" And 查询条件.Contains("'") = False Then
                条件语句 = 条件语句 + " AND (名称 LIKE '%" + 查询条件 + "%'"

                条件语句 = 条件语句 + "  OR [进出料人] LIKE '%" + 查询条件 + "%'"
                条件语句 = 条件语句 + "  OR 单据编号 LIKE '%" + 查询条件 + "%'"
                条件语句 = 条件语句 + "  OR 合同编号 LIKE '%" + 查询条件 + "%'"
                条件语句 = 条件语句 + "  OR 客户名称 LIKE '%" + 查询条件 + "%'"
                条件语句 = 条件语句 + "  OR 仓管员 LIKE '%" + 查询条件 + "%'"
                条件语句 = 条件语句 + "  OR 备注 LIKE '%" + 查询条件 + "%')"
            End If
            ' Uses the same three date cases as the fee filter in 出货信息, with a "#" delimiter.
            If Me.DateTimePicker1入库_查询时间1.Checked And Me.DateTimePicker1入库_查询时间2.Checked Then
                条件语句 = 条件语句 + " AND 发生日期 BETWEEN " & 日期符 & Me.DateTimePicker1入库_查询时间1.Value.Date & 日期符 & " AND " & 日期符 & Me.DateTimePicker1入库_查询时间2.Value.Date & " 23:59:59" & 日期符
            ElseIf Me.DateTimePicker1入库_查询时间1.Checked Then
                条件语句 = 条件语句 + " AND 发生日期 >" & 日期符 & Me.DateTimePicker1入库_查询时间1.Value.Date & 日期符
            ElseIf Me.DateTimePicker1入库_查询时间2.Checked Then
                条件语句 = 条件语句 + " AND 发生日期 <" & 日期符 & Me.DateTimePicker1入库_查询时间2.Value.Date & 日期符
            End If


            进货信息(条件语句 + " ORDER BY 单据日期 DESC,单据编号 DESC")
            出货信息(条件语句)
        Catch ex As Exception
            公共模块.显示错误(ex)
        End Try
    End Sub

    ''' <summary>
    ''' On load, sets the column formats, loads the saved checkbox setting, and shows today's
    ''' purchases and shipments before computing the profit label.
    ''' </summary>
    Private Sub 综合查询信息_初始化(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            ' Each amount column gets the display format, and an empty cell shows the 金额格式 text.
            Me.Column1进货_总额.DefaultCellStyle.Format = 公共模块.显示格式
            Me.Column1进货_总额.DefaultCellStyle.NullValue = 公共模块.金额格式
            Me.Column1出货_总额.DefaultCellStyle.Format = 公共模块.显示格式
            Me.Column1出货_总额.DefaultCellStyle.NullValue = 公共模块.金额格式
            Me.Column1自定义费用收入_金额.DefaultCellStyle.Format = 公共模块.显示格式
            Me.Column1自定义费用收入_金额.DefaultCellStyle.NullValue = 公共模块.金额格式
            Me.Column1自定义费用支出_金额.DefaultCellStyle.Format = 公共模块.显示格式
            Me.Column1自定义费用支出_金额.DefaultCellStyle.NullValue = 公共模块.金额格式
            Dim 今日条件 As String = ""
            Dim 日期符 As String = "#"
            If 数据库.数据库类型 = "access" Then 日期符 = "#"
            ' For "access" the interval argument is written without delimiters; otherwise it is
            ' wrapped in "#".
            Dim 引号符 As String = "#"
            If 数据库.数据库类型 = "access" Then 引号符 = ""
            Me.DataGridView1出货收入.AutoGenerateColumns = False
            Me.DataGridView1进货支出.AutoGenerateColumns = False
            Me.DataGridView1自定义费用收入.AutoGenerateColumns = False
            Me.DataGridView1自定义费用支出.AutoGenerateColumns = False
            ' Picks the first payment-status item before 出货信息 reads the combo text.
            Me.ComboBox付款状态.SelectedIndex = 0

            ' Any non-empty saved value must convert with CBool; otherwise the exception jumps to
            ' the Catch and the initial load is skipped. With no saved value, the checkbox
            ' defaults to checked.
            If 公共模块.读取配置("利润分析", "同时使用自定义费用", "", 公共模块.配置文件).ToString <> "" Then
                Me.CheckBox1同时使用自定义费用.Checked = CBool(公共模块.读取配置("利润分析", "同时使用自定义费用", "", 公共模块.配置文件).ToString)
            Else
                Me.CheckBox1同时使用自定义费用.Checked = True
            End If
            今日条件 = " AND DATEDIFF(" & 引号符 & "d" & 引号符 & ",单据日期," & 日期符 & System.DateTime.Now.ToString("yyyy/MM/dd") & 日期符 & ")=0"
            ' Stored here so that 出货信息 can use it as the fee filter whenever no date picker is
            ' checked, including searches run by text alone.
            Me.P1REmF53e5 = " AND DATEDIFF(" & 引号符 & "d" & 引号符 & ",发生日期," & 日期符 & System.DateTime.Now.ToString("yyyy/MM/dd") & 日期符 & ")=0"

            进货信息(今日条件 + " ORDER BY 单据日期 DESC,单据编号 DESC")
            出货信息(今日条件)
            ' Must run after 出货信息, which sets 出货总额; the label shows 出货总额 minus IN1EkRAQQ8.
            Me.Label利润计算.Text = "一、销售收入(元)：" & (出货总额 - IN1EkRAQQ8) & "元"

        Catch ex As Exception

            公共模块.显示错误(ex)
        End Try
    End Sub

End Class
