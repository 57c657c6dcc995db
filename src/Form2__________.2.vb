' Lists unmerged orders in a grid, lets the user tick rows, and hands the ticked 编号 values back
' through 返回订单. On load, 入库信息("") builds a SELECT whose table name and 客户名称 filter depend on
' 现有库存参数.E1入库出库表现有库存, then binds the result to DataGridView1入库. Clicking the first column toggles
' a row's tick. Button1确定返回 gathers the ticked numbers and closes the dialog with DialogResult OK.
' If nothing is ticked, it shows a prompt instead.
Option Strict Off


Public Class Form2_合并订单_选择单号
    ''' <summary>
    ''' Holds the ticked 编号 values joined by "/", for example "12/15".
    ''' </summary>
    Public 返回订单 As String = ""
    Sub 入库信息(ByVal sqlstr As String)
        Try
            Dim TSQL1, TSQL2 As String
            TSQL1 = ""
            Try
                DataGridView1入库.DataSource = Nothing
            Catch ex As Exception

            End Try
            Dim 进出库 = ""
            ' The 客户名称 filter is "库存信息" when the setting is "否", and "出库信息" for any other value.
            If 现有库存参数.E1入库出库表现有库存 = "否" Then
                进出库 = "库存信息"
            Else
                进出库 = "出库信息"
            End If

            ' The table suffix is "客户信息" by default and "出货信息" when the setting is "是". Any caller
            ' filter other than empty or "编号>0" clears the suffix, so the query reads plain
            ' SellOrder. For example, 入库信息("") with "是" queries SellOrder出货信息.
            Dim 合并订单1 As String = "客户信息"
            If 现有库存参数.E1入库出库表现有库存 = "是" Then
                合并订单1 = "出货信息"
            End If
            Dim TSQLstring As String
            If (sqlstr.Trim <> "") And (sqlstr.Trim <> "编号>0") Then
                合并订单1 = ""
            End If
            TSQL2 = ""
            If E非库ID Then
                If tempmkdbname = "无" Then
                Else
                    ' Single quotes in tempmkdbname are doubled before it is embedded as a string
                    ' literal.
                    sqlstr = sqlstr & "and 上级='" & Replace(tempmkdbname, "'", "''") & "'"
                End If
            End If
            ' sqlstr is appended directly after the WHERE clause's closing parenthesis, so any
            ' filter text must start with a connective such as " and ".
            TSQLstring = "SELECT " & _
                        "标识," & _
                        "RTRIM(ID)as ID," & _
                        "RTRIM(合同编号) as 合同编号," & _
                        "客户名称," & _
                        "项目名称," & _
                        "单据日期," & _
                        "仓管员," & _
                          "订单单位," & _
                        "进出料人," & _
                        "RTRIM(CFTOSTR(编号,0)) as 编号," & _
                        "备注," & _
                        "RTRIM(CTOCN(数量)) as 数量," & _
                        "RTRIM(CTOCN(总额)) as 总额 " & _
                        "FROM " & "SellOrder" & 合并订单1 & _
                        " Where(合并订单 = 0) and(客户名称='" & 进出库 & "')" & sqlstr & TSQL2 & " order by 单据日期"
            Dim dt As DataTable
            dt = 查询(TSQLstring)

            ' These column bindings match the aliases in the SELECT. CFTOSTR and CTOCN results
            ' come back as text, so 编号, 数量 and 总额 display as strings.
            Column1入库_单据日期.DataPropertyName = "单据日期"
            Column1入库_客户名称.DataPropertyName = "客户名称"
            Column1入库_编号.DataPropertyName = "编号"
            Column1入库_备注.DataPropertyName = "备注"
            Column1入库_仓管员.DataPropertyName = "仓管员"
            Column1入库_数量.DataPropertyName = "数量"
            Column1入库_总额.DataPropertyName = "总额"
            Column1入库_标识.DataPropertyName = "标识"
            Column1入库_ID.DataPropertyName = "ID"
            Column1入库_合同编号.DataPropertyName = "合同编号"
            Column1入库_项目名称.DataPropertyName = "项目名称"
            Column1入库_进出料人.DataPropertyName = "进出料人"

            DataGridView1入库.DataSource = dt

        Catch ex As Exception
            frmERM1.SetLog(ex)
        End Try
    End Sub

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            入库信息("")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGridView1入库_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1入库.CellContentClick
        Try
            ' Column 0 is treated as the tick column. Header clicks arrive with RowIndex -1 and
            ' are ignored. EditedFormattedValue reflects the pending edit, and EndEdit commits the
            ' flipped value.
            If e.ColumnIndex = 0 Then
                If e.RowIndex = -1 Then
                    Exit Sub
                End If
                If DataGridView1入库.Rows(e.RowIndex).Cells("Column1入库_选择").EditedFormattedValue.ToString = "True" Then
                    DataGridView1入库.Rows(e.RowIndex).Cells("Column1入库_选择").Value = False
                    DataGridView1入库.EndEdit()
                Else
                    DataGridView1入库.Rows(e.RowIndex).Cells("Column1入库_选择").Value = True
                    DataGridView1入库.EndEdit()
                End If

            End If
        Catch ex As Exception
            frmERM1.SetLog(ex)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定返回.Click
        Try
            Dim Row As DataGridViewRow
            ' Each ticked row's 编号 is added to whatever 返回订单 already holds, separated by "/".
            ' Ticking rows 12 and 15 on an empty field gives "12/15".
            For Each Row In DataGridView1入库.Rows
                If Row.Cells("Column1入库_选择").EditedFormattedValue.ToString = "True" Then
                    If 返回订单.Trim = "" Then
                        返回订单 = Row.Cells("Column1入库_编号").Value
                    Else
                        返回订单 = 返回订单 & "/" & Row.Cells("Column1入库_编号").Value
                    End If
                End If
            Next
            ' With nothing selected, DialogResult is left unset, so the form stays open after the
            ' prompt.
            If 返回订单 = "" Then
                MsgBox("请选择订单")
            Else
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            frmERM1.SetLog(ex)
        End Try
    End Sub

End Class
