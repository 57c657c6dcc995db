' Loads the purchase expenses and the custom fee expenses into two grids, each ending in a styled
' total row, and shows the combined expense on Label支出计算. 进货信息 takes a condition fragment from the
' caller, adds a payment-status filter and uses it for both the detail query and the total query.
' The custom fee queries build their own date condition from the two date pickers instead. The
' field 进货支出 is reset on each call and receives the custom fee total only when CheckBox1同时使用自定义费用
' is checked.
Imports norrivan.OObject

Partial Public Class Form_利润分析
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of these keeps the last built detail query after 进货信息 returns.
    ''' </summary>
    Dim sqlstr_进货支出 As String '进货支出
    Dim sqlstr_自定义费用 As String '自定义费用

    Dim 进货支出 As Double

    Dim sql条件2 As String = "1>0" ' every fee; the date conditions are appended with " and"
    ''' <summary>
    ''' sqlstr is continued with " and ..." filters, so it must be a condition fragment that can be
    ''' extended that way.
    ''' </summary>
    Sub 进货信息(ByVal sqlstr As String)
        Dim ds, ds2, ds_自定义费用, ds_自定义费用2 As DataTable

        Try
            Try
                ' Unbinding first lets the grid be rebound cleanly; any error is ignored.
                DataGridView1进货支出.DataSource = Nothing
            Catch ex As Exception

            End Try


            ' "不限" still excludes status '100', "未付清" keeps only '101', and any other text adds no
            ' payment filter.
            If ComboBox付款状态.Text = ("不限") Then
                sqlstr &= " and [进货信息].[付款状态]<>'100' "
            Else
                If ComboBox付款状态.Text = ("未付清") Then
                    sqlstr &= " and [进货信息].[付款状态]='101' "
                End If

            End If
            sqlstr_进货支出 = sql_语句_进货支出 & sqlstr & sql_语句_最后 '进货支出
            ds = 数据库.查询(sqlstr_进货支出) '进货支出
            ' The 仓管员 column is bound to the 经手人 result column.
            Column1进货_单据日期.DataPropertyName = ("单据日期")
            Column1进货_客户名称.DataPropertyName = ("客户名称")
            Column1进货_编号.DataPropertyName = ("编号")
            Column1进货_备注.DataPropertyName = ("备注")
            Column1进货_仓管员.DataPropertyName = ("经手人")
            Column1进货_数量.DataPropertyName = ("数量")
            Column1进货_总额.DataPropertyName = ("总额")
            Column1进货_ID.DataPropertyName = ("ID")
            Column1进货_合同编号.DataPropertyName = ("合同编号")
            Column1进货_项目名称.DataPropertyName = ("项目名称")
            Column1进货_进出料人.DataPropertyName = ("进出料人")
            DataGridView1进货支出.DataSource = ds 'DataGridView1进货支出
            ' The total query reuses the same filtered fragment but omits sql_语句_最后.
            ds2 = 数据库.查询(sql_语句_进货支出01 & sqlstr) '进货支出
            进货支出 = 0
            If ds2.Rows.Count > 0 Then
                Dim a2 As DataGridViewRow = 加合计行(DataGridView1进货支出)

                a2.Cells(Column1进货_单据日期.Name).Value = "合              计 :"
                ' This cell receives the raw total, while the 数量 cell below gets the formatted
                ' one.
                a2.Cells(Column1进货_客户名称.Name).Value = ds2.Rows(0)("总额")


                ' An empty total, such as a sum over no rows, shows "0".
                If Not (ds2.Rows(0)("总额").ToString Is Nothing OrElse ds2.Rows(0)("总额").ToString = "") Then
                    a2.Cells(Column1进货_数量.Name).Value = Convert.ToDouble(ds2.Rows(0)("总额")).ToString(公共模块.金额格式)

                Else
                    a2.Cells(Column1进货_数量.Name).Value = "0"

                End If

                ' If the total cannot be converted, 进货支出 stays 0.
                Try
                    进货支出 = Convert.ToDouble(ds2.Rows(0)("总额")).ToString(公共模块.金额格式)

                Catch ex As Exception
                    进货支出 = 0
                End Try


                a2.DefaultCellStyle.BackColor = Color.FromArgb(CInt((CByte(227))), CInt((CByte(244))), CInt((CByte(255))))
                a2.DefaultCellStyle.Font = New Font("微软雅黑", 9, FontStyle.Bold)
                a2.DefaultCellStyle.ForeColor = Color.DodgerBlue

            End If

            '自定义费用支出
            Try
                DataGridView1自定义费用支出.DataSource = Nothing
            Catch ex As Exception

            End Try

            ' Starting from sql条件2 gives a valid WHERE even when neither picker is checked.
            Dim 日期条件 As String = sql条件2

            ' DATEDIFF(day, fee date, picker1) <= 0 keeps fees on or after picker1's day, and >= 0
            ' against picker2 keeps fees on or before it; for example, picker1 on the 3rd and a
            ' fee on the 5th gives -2, so that fee is kept.
            If DateTimePicker1入库_查询时间1.Checked And DateTimePicker1入库_查询时间2.Checked Then
                日期条件 &= (" and DATEDIFF( day,[自定义费用支出].[自定义费用支出_日期]," & 公共模块.日期界定符 & DateTimePicker1入库_查询时间1.Value.Date & 公共模块.日期界定符 & ")<=0 and  DATEDIFF( day,[自定义费用支出].[自定义费用支出_日期]," & 公共模块.日期界定符 & DateTimePicker1入库_查询时间2.Value.Date & 公共模块.日期界定符 & ")>=0")
            Else
                If DateTimePicker1入库_查询时间1.Checked Then
                    日期条件 &= (" and DATEDIFF( day,[自定义费用支出].[自定义费用支出_日期]," & 公共模块.日期界定符 & DateTimePicker1入库_查询时间1.Value.Date & 公共模块.日期界定符 & ")<=0")
                End If
                If DateTimePicker1入库_查询时间2.Checked Then
                    日期条件 &= (" and DATEDIFF( day,[自定义费用支出].[自定义费用支出_日期]," & 公共模块.日期界定符 & DateTimePicker1入库_查询时间2.Value.Date & 公共模块.日期界定符 & ")>=0")
                End If
            End If
            ' The result is ordered by date ascending, then by ID descending within each date.
            sqlstr_自定义费用 = ("SELECT [自定义费用支出].[自定义费用支出_金额], [自定义费用支出].[自定义费用支出_日期], [自定义费用支出].[自定义费用支出_状态], [自定义费用支出].[自定义费用支出_备注], [自定义费用支出].[自定义费用支出_自定义费用ID] FROM [自定义费用支出]") & " WHERE " & 日期条件 & " order by [自定义费用支出_日期],[自定义费用支出_ID]desc"
            ds_自定义费用 = 数据库.查询(sqlstr_自定义费用) '自定义费用支出

            Column1自定义费用支出_备注.DataPropertyName = ("自定义费用支出_备注")
            Column1自定义费用支出_日期.DataPropertyName = ("自定义费用支出_日期")
            Column1自定义费用支出_状态.DataPropertyName = ("自定义费用支出_状态")
            Column1自定义费用支出_金额.DataPropertyName = ("自定义费用支出_金额")
            Column1自定义费用支出_自定义费用ID.DataPropertyName = ("自定义费用支出_自定义费用ID")

            DataGridView1自定义费用支出.DataSource = ds_自定义费用 '自定义费用支出

            ' The prefix is joined directly to 日期条件, so it must end where a condition can follow.
            ds_自定义费用2 = 数据库.查询(sql_语句_自定义费用01 & 日期条件) '自定义费用支出
            If ds_自定义费用2.Rows.Count > 0 Then
                Dim a2 As DataGridViewRow = 加合计行(DataGridView1自定义费用支出)

                a2.Cells(Column1自定义费用支出_日期.Name).Value = "合              计 :"


                If Not (ds_自定义费用2.Rows(0)("总额").ToString Is Nothing OrElse ds_自定义费用2.Rows(0)("总额").ToString = "") Then
                    a2.Cells(Column1自定义费用支出_金额.Name).Value = Convert.ToDouble(ds_自定义费用2.Rows(0)("总额")).ToString(公共模块.金额格式)

                    ' The custom fee total counts toward the expense only when the checkbox is
                    ' ticked.
                    If CheckBox1同时使用自定义费用.Checked Then
                        进货支出 += Convert.ToDouble(ds_自定义费用2.Rows(0)("总额")).ToString(公共模块.金额格式)
                    End If

                Else
                    a2.Cells(Column1自定义费用支出_金额.Name).Value = "0"

                End If

                a2.DefaultCellStyle.BackColor = Color.FromArgb(CInt((CByte(227))), CInt((CByte(244))), CInt((CByte(255))))
                a2.DefaultCellStyle.Font = New Font("微软雅黑", 9, FontStyle.Bold)
                a2.DefaultCellStyle.ForeColor = Color.DodgerBlue

            End If

            ' The label uses the default Double-to-string conversion, not 金额格式.
            Label支出计算.Text = "支出合计：" & 进货支出 & "元"

        Catch ex As Exception
            公共模块.错误处理(ex)
        End Try

    End Sub

End Class
