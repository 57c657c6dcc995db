Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by both save buttons, this handler chooses its path from the clicked button's text.
    ''' "保存重打" on an opened document reverses that document's stock effect and deletes it. "保存新增"
    ''' after a save jumps straight to the reset. Any other click validates the form, writes the
    ''' header and detail rows, then adjusts stock and the daily report. 状态 1 is purchase-in, 2 is
    ''' purchase return, and 0 uses 其他单据权限.
    ''' </summary>
    Private Sub Button保存_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1保存新增.Click, Button1保存关闭.Click
        Try
            ' The chosen print template is stored in the ini under section "service", keyed by
            ' document type; 状态 0 stores nothing.
            If 状态 = 1 Then
                WriteIni("service", "采购入库单", ComboBox1打印模板.Text, 配置文件路径)
            End If
            If 状态 = 2 Then
                WriteIni("service", "采购退货单", ComboBox1打印模板.Text, 配置文件路径)
            End If
            ' The re-save path runs only for an existing document: 查看详细 must be set with a
            ' positive ID, and the button text must be exactly "保存重打".
            If CType(sender, Button).Text = "保存重打" And 查看详细 = True And 查看详细ID > 0 Then
                ' The prompt is the same for both types. For 状态 0 it stays empty, but for 状态 0
                ' neither reversal block runs, so the document is deleted at 134 without any stock
                ' change.
                Dim netstrings As String = ""
                If 状态 = 1 Then
                    netstrings = "需要保存更改吗？ 确定保存吗？"
                End If
                If 状态 = 2 Then
                    netstrings = "需要保存更改吗？ 确定保存吗？"
                End If
                ' Answering No exits before any permission check or database write.
                Dim r As MsgBoxResult = MsgBox("确认真的要重打 已经保存的单据吗？", MsgBoxStyle.YesNo, "确认重打")
                If r = MsgBoxResult.Yes Then
                Else
                    Exit Sub
                End If
                ' This path checks permission level 3 for the document type, while editing checks
                ' level 2 (146) and a new document checks level 1 (157).
                If 状态 = 1 Then
                    If 检查权限(3, 采购入库权限) = False Then Exit Sub
                ElseIf 状态 = 2 Then
                    If 检查权限(3, 采购退货权限) = False Then Exit Sub
                ElseIf 状态 = 0 Then
                    If 检查权限(3, 其他单据权限) = False Then Exit Sub
                End If
                Try
                    ' Saving a return subtracts its quantities (375), so reversing a return adds
                    ' each row's quantity back to 商品表.
                    If 状态 = 2 Then
                        WriteIni("service", "采购退货单", ComboBox1打印模板.Text, 配置文件路径)
                        If MsgBox(netstrings, MsgBoxStyle.YesNo, "确认更改保存？") = MsgBoxResult.Yes Then
                            ' The loop stops at RowCount - 2 so the last grid row, treated
                            ' throughout as the empty entry row, is skipped.
                            For i As Integer = 0 To DataGridView1.RowCount - 2
                                ' This path reads the cell "ID", while saving reads "商品ID". A
                                ' non-numeric value throws and is caught at the Catch below, after
                                ' earlier rows have already been updated.
                                Dim 商品ID As Integer = DataGridView1.Rows(i).Cells("ID").Value.ToString()
                                ' CDbl parses with the current culture, and ToString with
                                ' InvariantCulture always writes "." as the decimal point. For
                                ' example, "2,5" under a comma-decimal culture becomes "2.5" in
                                ' the SQL.
                                Dim 调整数量 As String = CDbl(DataGridView1.Rows(i).Cells("数量").Value.ToString()).ToString(System.Globalization.CultureInfo.InvariantCulture)
                                ' Stock is only added back when the product row still exists.
                                Dim 商品数据 As DataTable = 查询数据("select * from 商品表 where ID=" & 商品ID)
                                If 商品数据.Rows.Count > 0 Then
                                    Execute("update 商品表 set 数量=数量+" & 调整数量 & " where ID=" & 商品ID)
                                End If
                                ' The daily report row for this product on the document date is
                                ' found with an Access #date# literal, or a quoted string when
                                ' SQLType is "MySQL".
                                Dim 日报查询 As String = "select * from 库存日报 where 商品ID=" & 商品ID & " and 日期=#" & DateTimePicker1单据日期.Value.ToString("yyyy-MM-dd") & "#"
                                If SQLType = "MySQL" Then
                                    日报查询 = "select * from 库存日报 where 商品ID=" & 商品ID & " and 日期='" & DateTimePicker1单据日期.Value.ToString("yyyy-MM-dd") & "'"
                                End If
                                Dim 日报表 As DataTable = 查询数据(日报查询)
                                ' If a report row exists for that day, it is flagged 需重算 so it is
                                ' recomputed. Otherwise a new row is inserted that records the
                                ' product's current stock as the day's figure.
                                If 日报表.Rows.Count > 0 Then
                                    Dim 日报更新 As String = "update 库存日报 set 需重算=True where ID=" & 日报表.Rows(0)("ID")
                                    If SQLType = "MySQL" Then 日报更新 = "update 库存日报 set 需重算=1 where ID=" & 日报表.Rows(0)("ID")
                                    Execute(日报更新)
                                Else
                                    Dim 商品库存表 As DataTable = 查询数据("select 数量 from 商品表 where ID=" & 商品ID)
                                    Dim 库存 As String = "0"
                                    ' Stock is read after the update at 42, so the inserted
                                    ' snapshot already includes the reversal. If the product is
                                    ' missing, "0" is written.
                                    If 商品库存表.Rows.Count > 0 Then 库存 = CStr(商品库存表.Rows(0)("数量"))
                                    Dim 日报插入 As String = "insert into 库存日报 (商品ID,库存,日期) values (" & 商品ID & "," & 库存 & ",#" & DateTimePicker1单据日期.Value.ToString("d") & "#)"
                                    If SQLType = "MySQL" Then
                                        日报插入 = "insert into 库存日报 (商品ID,库存,日期) values (" & 商品ID & "," & 库存 & ",'" & DateTimePicker1单据日期.Value.ToString("d") & "')"
                                    End If
                                    Execute(日报插入)
                                End If
                            Next
                        Else
                            Exit Sub
                        End If
                    End If
                Catch ex As Exception
                    写文件日志(ex)
                    Exit Sub
                End Try
                ' 库存充足 is forced True for an empty document (one row with no product name), so the
                ' confirmation still appears and the document can be removed.
                Dim 库存充足 As Boolean = False
                Try
                    ' Reversing a purchase-in subtracts stock, so every row is first checked to
                    ' have 数量 at least the row quantity. For example, stock 5 with a row quantity
                    ' of 8 returns no row, which sets 库存充足 to False and stops the loop.
                    If 状态 = 1 Then
                        WriteIni("service", "采购入库单", ComboBox1打印模板.Text, 配置文件路径)
                        If DataGridView1.RowCount = 1 AndAlso DataGridView1.Rows(0).Cells("商品名称").Value Is Nothing Then 库存充足 = True
                        For i As Integer = 0 To DataGridView1.RowCount - 2
                            Dim 商品ID As Integer = DataGridView1.Rows(i).Cells("ID").Value.ToString()
                            Dim 调整数量 As String = CDbl(DataGridView1.Rows(i).Cells("数量").Value.ToString()).ToString(System.Globalization.CultureInfo.InvariantCulture)
                            Dim 库存查询 As DataTable = 查询数据("select * from 商品表 where 数量>=" & 调整数量 & " and ID=" & 商品ID)
                            If 库存查询.Rows.Count > 0 Then
                                库存充足 = True
                            Else
                                库存充足 = False
                                Exit For
                            End If
                        Next
                        ' Each row is checked again right before subtracting. A row that no longer
                        ' has enough stock is not subtracted, but it still gets daily-report
                        ' handling.
                        If 库存充足 Then
                            If MsgBox(netstrings, MsgBoxStyle.YesNo, "确认更改保存？") = MsgBoxResult.Yes Then
                                For i As Integer = 0 To DataGridView1.RowCount - 2
                                    Dim 商品ID As Integer = DataGridView1.Rows(i).Cells("ID").Value.ToString()
                                    Dim 调整数量 As String = CDbl(DataGridView1.Rows(i).Cells("数量").Value.ToString()).ToString(System.Globalization.CultureInfo.InvariantCulture)
                                    Dim 库存查询 As DataTable = 查询数据("select * from 商品表 where 数量>=" & 调整数量 & " and ID=" & 商品ID)
                                    If 库存查询.Rows.Count > 0 Then
                                        Execute("update 商品表 set 数量=数量-" & 调整数量 & " where ID=" & 商品ID)
                                    End If
                                    Dim 日报查询 As String = "select ID from 库存日报 where 商品ID=" & 商品ID & " and 日期=#" & DateTimePicker1单据日期.Value.ToString("yyyy/MM/dd") & "#"
                                    If SQLType = "MySQL" Then
                                        日报查询 = "select ID from 库存日报 where 商品ID=" & 商品ID & " and 日期='" & DateTimePicker1单据日期.Value.ToString("yyyy/MM/dd") & "'"
                                    End If
                                    Dim 日报表 As DataTable = 查询数据(日报查询)
                                    If 日报表.Rows.Count > 0 Then
                                        ' -1 is the Access value for True; MySQL uses 1.
                                        Dim 日报更新 As String = "update 库存日报 set 需重算=-1 where ID=" & 日报表.Rows(0)("ID")
                                        If SQLType = "MySQL" Then 日报更新 = "update 库存日报 set 需重算=1 where ID=" & 日报表.Rows(0)("ID")
                                        Execute(日报更新)
                                    Else
                                        Dim 商品库存表 As DataTable = 查询数据("select 数量 from 商品表 where ID=" & 商品ID)
                                        Dim 库存 As String = "0"
                                        If 商品库存表.Rows.Count > 0 Then 库存 = CStr(商品库存表.Rows(0)("数量"))
                                        Dim 日报插入 As String = "insert into 库存日报 (商品ID,库存,日期) values (" & 商品ID & "," & 库存 & ",#" & DateTimePicker1单据日期.Value.ToString("d") & "#)"
                                        If SQLType = "MySQL" Then
                                            日报插入 = "insert into 库存日报 (商品ID,库存,日期) values (" & 商品ID & "," & 库存 & ",'" & DateTimePicker1单据日期.Value.ToString("d") & "')"
                                        End If
                                        Execute(日报插入)
                                    End If
                                Next
                            Else
                                Exit Sub
                            End If
                        Else
                            ' When stock is short, the user may delete the document without
                            ' restoring stock. Either answer exits the handler.
                            If MsgBox("库存数量不足，无法还原库存，确定要直接删除该单据吗？", MsgBoxStyle.YesNo, "确认更改保存？") = MsgBoxResult.Yes Then
                                Execute("delete from 仓库单子表 where 仓库单ID=" & 查看详细ID)
                                Execute("delete from 仓库单表 where ID=" & 查看详细ID)
                                数据已更改 = True
                                Me.Close()
                            End If
                            Exit Sub
                        End If
                    End If
                Catch ex As Exception
                    写文件日志(ex)
                    Exit Sub
                End Try
                ' After any reversal, the detail rows are deleted first and then the header. 数据已更改
                ' is then set and the form closes.
                Execute("delete from 仓库单子表 where 仓库单ID=" & 查看详细ID)
                Execute("delete from 仓库单表 where ID=" & 查看详细ID)
                数据已更改 = True
                Me.Close()
                Exit Sub
            End If
            ' 生成单据号 becomes positive only after a successful save (409). Pressing "保存新增" again
            ' therefore skips validation and saving and only resets the form for a new document.
            If CType(sender, Button).Text.Contains("保存新增") Then
                If 生成单据号 > 0 Then GoTo 新增单据
            End If
            '点击保存的时候
            If 查看详细 = True And 查看详细ID > 0 Then
                If 状态 = 1 Then
                    If 检查权限(2, 采购入库权限) = False Then Exit Sub
                ElseIf 状态 = 2 Then
                    If 检查权限(2, 采购退货权限) = False Then Exit Sub
                ElseIf 状态 = 0 Then
                    If 检查权限(2, 其他单据权限) = False Then Exit Sub
                Else

                End If

            Else
                If 状态 = 1 Then
                    If 检查权限(1, 采购入库权限) = False Then Exit Sub
                ElseIf 状态 = 2 Then
                    If 检查权限(1, 采购退货权限) = False Then Exit Sub
                ElseIf 状态 = 0 Then
                    If 检查权限(1, 其他单据权限) = False Then Exit Sub
                Else

                End If

            End If
            ' The document number must be non-blank. Focus returns to the field on failure.
            If TextBox1单据编号.Text.Trim() = "" Then
                提示输入("请输入单号！", TextBox1单据编号)
                TextBox1单据编号.Focus()
                Exit Sub
            End If
            Dim 单号 As String = TextBox1单据编号.Text.Trim() '单号
            ' 状态 is converted to a string here and stored as 用途 in both the header and the detail
            ' rows.
            Dim 用途 As String = 状态
            Dim 客户或供应商 As String = TextBox1供应商.Text.Trim()
            If 客户或供应商.ToString.Trim = "" Then
                Dim str As String
                str = "请选择供应商"
                If 状态 = 2 Then
                    str = "请选择客户或供应商"
                End If
                MsgBox(str)
                ' The supplier picker is opened by calling the textbox's click handler with
                ' Button1下拉 as the sender.
                TextBox1供应商_Click(Button1下拉, Nothing)
                Exit Sub

            ElseIf TextBox1数量.Text.Trim = "" Or TextBox1数量.Text.Trim = "0" Then
                MsgBox("数量不能为空。")
                Exit Sub
            End If

            Dim 单据日期 As String = DateTimePicker1单据日期.Value.ToString("d") '单据日期
            Dim 仓管员 As String = TextBox1仓管员.Text.Trim()
            仓管员 = 仓管员.Trim()

            Dim 备注 As String = TextBox1备注.Text.Trim()
            备注 = 备注.Trim()
            Dim 备注1 As String = TextBox1备注1.Text.Trim()
            备注1 = 备注1.Trim()
            Dim 备注2 As String = TextBox1备注2.Text.Trim()
            备注2 = 备注2.Trim()
            Dim 备注3 As String = TextBox1备注3.Text.Trim()
            备注3 = 备注3.Trim()
            Dim 备注4 As String = TextBox1备注4.Text.Trim()
            备注4 = 备注4.Trim()
            Dim 备注5 As String = TextBox1备注5.Text.Trim()
            备注5 = 备注5.Trim()
            Dim 备注6 As String = TextBox1备注6.Text.Trim()
            备注6 = 备注6.Replace(",", "，").Replace("'", "/").Replace(")", "）").Replace(vbTab, " ").Trim()

            ' 状态值 is 1 unless the 付款状态 text is exactly "未退款".
            Dim 状态值 As Integer = 1  '已退款
            If ComboBox付款状态.Text = "未退款" Then
                状态值 = 0 '未退款
            End If
            Dim 数量 As String = TextBox1数量.Text.Trim() '数量
            数量 = 数量.Trim()
            Dim 进出人 As String = TextBox1进出人.Text.Trim()
            进出人 = 进出人.Trim()
            Dim 合同编号 As String = TextBox1合同编号.Text.Trim()
            合同编号 = 合同编号.Trim()

            Dim 项目名称 As String = TextBox1项目名称.Text.Trim()
            项目名称 = 项目名称.Trim()
            ' Thousands separators are stripped and the text is implicitly converted to Double.
            ' Text that is not a number throws and reaches the outer Catch.
            Dim 总额 As Double = 0 '总金额 
            If TextBox1总额.Text.Trim() <> "" Then
                总额 = TextBox1总额.Text.Replace(",", "").Trim()
            End If

            ' A grid holding only the empty entry row means no products, so the save is refused.
            If DataGridView1.RowCount = 1 AndAlso DataGridView1.Rows(0).Cells("商品名称").Value Is Nothing Then
                Dim str As String
                str = "采购入库"
                If 状态 = 2 Then
                    str = "采购退货"
                End If
                MsgBox("单号内至少要添加一件产品 保存" + str + "单才能成功。")
                Exit Sub
            End If
            ' Rows without a product name are ignored. Every named row must have a quantity that
            ' is not blank and not "0". Otherwise the offending cell is focused and put into edit
            ' mode, and the handler exits.
            For i4 As Integer = 0 To DataGridView1.RowCount - 1
                If DataGridView1.Rows(i4).Cells("商品名称").Value IsNot Nothing AndAlso DataGridView1.Rows(i4).Cells("商品名称").Value.ToString() <> "" Then
                    Dim 商品名称1 As String = ""
                    Try
                        商品名称1 = DataGridView1.Rows(i4).Cells("商品名称").Value.ToString()
                    Catch ex As Exception
                        DataGridView1.Rows.RemoveAt(DataGridView1.Rows(i4).Index)
                        Continue For
                    End Try
                    Dim 商品数量 As String = DataGridView1.Rows(i4).Cells("数量").Value.ToString()
                    If 商品数量.Trim() = "" Then
                        MsgBox("商品：" + 商品名称1 + " 必须填写数量，请添加有效的数量。")
                        DataGridView1.Focus()
                        DataGridView1.CurrentCell = DataGridView1.Rows(i4).Cells("数量")
                        DataGridView1.BeginEdit(True)
                        Exit Sub
                    ElseIf 商品数量.Trim() = "0" Then
                        MsgBox("商品：" + 商品名称1 + " 的数量不能为0，请添加有效的数量。")
                        DataGridView1.Focus()
                        DataGridView1.CurrentCell = DataGridView1.Rows(i4).Cells("数量")
                        DataGridView1.BeginEdit(True)
                        Exit Sub
                    End If
                End If
            Next
            ' If 公司名称 equals the decrypted 默认公司 setting, 注册码 must equal that same value. Otherwise
            ' AllowSave becomes False and the registration dialog is shown modally.
            Dim AllowSave As Boolean = True
            If 公司名称 = 解密("DECRYPT_KEY_PLACEHOLDER", 读取配置("默认公司")) Then
                If 注册码 = 解密("DECRYPT_KEY_PLACEHOLDER", 读取配置("默认公司")) Then
                Else
                    AllowSave = False

                    Dim myloginform2 As New 程序注册()
                    myloginform2.ShowDialog()

                End If
            End If
            ' The 备注1 to 备注6 textbox texts are also written to the ini as the service settings
            ' port, ip, isrun, ServiceName, flag and SQLType. These writes, and disabling the
            ' button at 278, happen before AllowSave is checked, so they occur even when the save
            ' is refused.
            WriteIni("service", "port", TextBox1备注1.Text.Trim(), 配置文件路径) 'Ini
            WriteIni("service", "ip", TextBox1备注2.Text.Trim(), 配置文件路径) 'Ini
            WriteIni("service", "isrun", TextBox1备注3.Text.Trim(), 配置文件路径) 'Ini
            WriteIni("service", "ServiceName", TextBox1备注4.Text.Trim(), 配置文件路径) 'Ini
            WriteIni("service", "flag", TextBox1备注5.Text.Trim(), 配置文件路径) 'Ini
            WriteIni("service", "SQLType", TextBox1备注6.Text.Trim(), 配置文件路径) 'Ini
            ' Save-and-close stays disabled after saving; it is re-enabled only in the "保存新增"
            ' reset at 432.
            Button1保存关闭.Enabled = False
            Dim 单据ID As Integer = 0

            ' Editing rewrites only the header's text, date and status fields. 用途, 数量 and 总额 keep
            ' their original values, unlike the insert below, which writes all of them.
            If 查看详细 = True And 查看详细ID > 0 Then
                单据ID = 查看详细ID
                If AllowSave = False Then Exit Sub
                Execute("update 仓库单表 set 备注='" & SQL文本(备注) & "',备注1='" & SQL文本(备注1) & "',备注2='" & SQL文本(备注2) & "',备注3='" & SQL文本(备注3) & "',备注4='" & SQL文本(备注4) & "',备注5='" & SQL文本(备注5) & "',备注6='" & SQL文本(备注6) & "',编号='" & SQL文本(单号) & "',单据日期='" & 单据日期 & "',客户或供应商='" & SQL文本(客户或供应商) & "',仓管员='" & SQL文本(仓管员) & "',进出人='" & SQL文本(进出人) & "',合同编号='" & SQL文本(合同编号) & "',项目名称='" & SQL文本(项目名称) & "',状态=" & 状态值 & " where ID=" & 查看详细ID)
            Else
                If AllowSave = False Then Exit Sub
                单据ID = 插入并返回ID("insert into 仓库单表 (编号,用途,客户或供应商,单据日期,仓管员,备注,备注1,备注2,备注3,备注4,备注5,备注6,数量,总额,进出人,合同编号,项目名称,状态) values ('" & SQL文本(单号) & "'," & 用途 & ",'" & SQL文本(客户或供应商) & "','" & 单据日期 & "','" & SQL文本(仓管员) & "','" & SQL文本(备注) & "','" & SQL文本(备注1) & "','" & SQL文本(备注2) & "','" & SQL文本(备注3) & "','" & SQL文本(备注4) & "','" & SQL文本(备注5) & "','" & SQL文本(备注6) & "'," & CDbl(数量).ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & 总额 & ",'" & SQL文本(进出人) & "','" & SQL文本(合同编号) & "','" & SQL文本(项目名称) & "'," & 状态值 & ")")
            End If
            ' Detail rows are written only when there is a valid header ID, and only if AllowSave
            ' held.
            If 单据ID > 0 Then
                If AllowSave = False Then Exit Sub
                ' All rows are walked, and the loop acts only on those with a product name.
                For i4 As Integer = 0 To DataGridView1.RowCount - 1
                    If DataGridView1.Rows(i4).Cells("商品名称").Value IsNot Nothing AndAlso DataGridView1.Rows(i4).Cells("商品名称").Value.ToString() <> "" Then
                        Dim 商品名称1 As String = ""
                        Try
                            商品名称1 = DataGridView1.Rows(i4).Cells("商品名称").Value.ToString()
                        Catch ex As Exception
                        End Try
                        ' 规格1, 编号 and 件数 are read without a Nothing check; an empty cell throws
                        ' into the outer Catch. The other optional cells default to "".
                        Dim 规格1 As String = DataGridView1.Rows(i4).Cells("规格1").Value.ToString()
                        Dim 商品编号 As String = DataGridView1.Rows(i4).Cells("编号").Value.ToString()
                        Dim 件数 As String = DataGridView1.Rows(i4).Cells("件数").Value.ToString()
                        Dim 颜色 As String = ""
                        If DataGridView1.Rows(i4).Cells("颜色").Value IsNot Nothing Then
                            颜色 = DataGridView1.Rows(i4).Cells("颜色").Value.ToString()
                        End If
                        Dim 位置 As String = ""
                        If DataGridView1.Rows(i4).Cells("位置").Value IsNot Nothing Then
                            位置 = DataGridView1.Rows(i4).Cells("位置").Value.ToString()
                        End If
                        Dim 换算率 As String = ""
                        If DataGridView1.Rows(i4).Cells("换算率").Value IsNot Nothing Then
                            换算率 = DataGridView1.Rows(i4).Cells("换算率").Value.ToString()
                        End If
                        Dim 生产日期 As String = ""
                        If DataGridView1.Rows(i4).Cells("生产日期").Value IsNot Nothing Then
                            生产日期 = DataGridView1.Rows(i4).Cells("生产日期").Value.ToString()
                        End If
                        Dim 有效日期 As String = ""
                        If DataGridView1.Rows(i4).Cells("有效日期").Value IsNot Nothing Then
                            有效日期 = DataGridView1.Rows(i4).Cells("有效日期").Value.ToString()
                        End If
                        Dim 子备注1 As String = ""
                        If DataGridView1.Rows(i4).Cells("备注1").Value IsNot Nothing Then
                            子备注1 = DataGridView1.Rows(i4).Cells("备注1").Value.ToString()
                        End If
                        Dim 子备注2 As String = ""
                        If DataGridView1.Rows(i4).Cells("备注2").Value IsNot Nothing Then
                            子备注2 = DataGridView1.Rows(i4).Cells("备注2").Value.ToString()
                        End If
                        Dim 子备注3 As String = ""
                        If DataGridView1.Rows(i4).Cells("备注3").Value IsNot Nothing Then
                            子备注3 = DataGridView1.Rows(i4).Cells("备注3").Value.ToString()
                        End If
                        Dim 子备注4 As String = ""
                        If DataGridView1.Rows(i4).Cells("备注4").Value IsNot Nothing Then
                            子备注4 = DataGridView1.Rows(i4).Cells("备注4").Value.ToString()
                        End If
                        Dim 子备注5 As String = ""
                        If DataGridView1.Rows(i4).Cells("备注5").Value IsNot Nothing Then
                            子备注5 = DataGridView1.Rows(i4).Cells("备注5").Value.ToString()
                        End If
                        Dim 子备注6 As String = ""
                        If DataGridView1.Rows(i4).Cells("备注6").Value IsNot Nothing Then
                            子备注6 = DataGridView1.Rows(i4).Cells("备注6").Value.ToString()
                        End If
                        ' A blank price becomes 0. The text is implicitly converted to Double, and
                        ' a zero or negative result is clamped to 0.
                        Dim 价格 As Double = 0
                        If DataGridView1.Rows(i4).Cells("价格").Value Is Nothing OrElse DataGridView1.Rows(i4).Cells("价格").Value.ToString().Trim = "" Then
                        Else
                            价格 = DataGridView1.Rows(i4).Cells("价格").Value.ToString()
                            If 价格 > 0 Then
                            Else
                                价格 = 0
                            End If
                        End If
                        Dim 商品ID As String = DataGridView1.Rows(i4).Cells("商品ID").Value.ToString()
                        Dim 引号 As String = "'"
                        ' The quantity passes through 禁用特殊符号2 before it goes into SQL. If it
                        ' becomes blank, the save stops at this row, after earlier rows were
                        ' already written.
                        Dim 数量1 As String = DataGridView1.Rows(i4).Cells("数量").Value.ToString()
                        数量1 = 禁用特殊符号2(数量1)
                        If 数量1.Trim() = "" Then
                            MsgBox(商品名称1 + "的数量为空")
                            Exit Sub
                        End If
                        Dim 退货ID As String = DataGridView1.Rows(i4).Cells("退货ID").Value.ToString()
                        ' In 修改明细模式, an existing detail row is updated by 子表ID with descriptive
                        ' fields only. Quantity, 件数, price and stock are left untouched.
                        If 修改明细模式 Then
                            Dim 子表ID As String = DataGridView1.Rows(i4).Cells("子表ID").Value.ToString()
                            查询数据("update 仓库单子表 set 规格1='" & SQL文本(规格1) & "',编号='" & SQL文本(商品编号) & "',颜色='" & SQL文本(颜色) & "',位置='" & SQL文本(位置) & "',用途=" & 用途 & ",进出人='" & SQL文本(进出人) & "',合同编号='" & SQL文本(合同编号) & "',项目名称='" & SQL文本(项目名称) & "',生产日期='" & SQL文本(生产日期) & "',有效日期='" & SQL文本(有效日期) & "',仓管员='" & SQL文本(仓管员) & "',备注1='" & SQL文本(子备注1) & "',备注2='" & SQL文本(子备注2) & "',备注3='" & SQL文本(子备注3) & "',备注4='" & SQL文本(子备注4) & "',备注5='" & SQL文本(子备注5) & "',备注6='" & SQL文本(子备注6) & "' where ID=" & 子表ID)
                        Else
                            件数 = CDbl(件数).ToString(System.Globalization.CultureInfo.InvariantCulture)
                            换算率 = If(换算率.Trim = "", "NULL", CDbl(换算率).ToString(System.Globalization.CultureInfo.InvariantCulture))
                            退货ID = CDbl(退货ID).ToString(System.Globalization.CultureInfo.InvariantCulture)
                            ' A new detail row is inserted, linked to the header through 仓库单ID =
                            ' 单据ID, with the date as a quoted string.
                            Execute("insert into 仓库单子表 (规格1,编号,件数,颜色,仓库单ID,位置,退货ID,商品名称,数量,商品ID,用途,单据日期,进出人,合同编号,项目名称,换算率,生产日期,有效日期,价格,仓管员,备注1,备注2,备注3,备注4,备注5,备注6) values ('" & SQL文本(规格1) & "','" & SQL文本(商品编号) & "'," & 件数 & ",'" & SQL文本(颜色) & "','" & 单据ID & "','" & SQL文本(位置) & "'," & 退货ID & ",'" & SQL文本(商品名称1) & "'," & 数量1 & "," & 商品ID & "," & 用途 & "," & 引号 & 单据日期 & 引号 & ",'" & SQL文本(进出人) & "','" & SQL文本(合同编号) & "','" & SQL文本(项目名称) & "'," & 换算率 & ",'" & SQL文本(生产日期) & "','" & SQL文本(有效日期) & "'," & 价格 & ",'" & SQL文本(仓管员) & "','" & SQL文本(子备注1) & "','" & SQL文本(子备注2) & "','" & SQL文本(子备注3) & "','" & SQL文本(子备注4) & "','" & SQL文本(子备注5) & "','" & SQL文本(子备注6) & "')")
                            ' Unless 不减库存 is checked, 状态 1 adds the quantity to stock and any
                            ' other 状态 subtracts it. For example, stock 10 with quantity 3 becomes
                            ' 13 for purchase-in and 7 for a return.
                            If CheckBox不减库存.Checked = False Then
                                If 状态 = 1 Then
                                    Execute("update 商品表 set 数量=数量+" & 数量1 & " where ID=" & 商品ID)
                                Else
                                    Execute("update 商品表 set 数量=数量-" & 数量1 & " where ID=" & 商品ID)
                                End If
                            End If
                        End If
                        ' The daily report row for this product and date is flagged for
                        ' recalculation, or created with the stock after the adjustment, using the
                        ' same pattern as the reversal paths. Here the date is formatted as the
                        ' culture's short date.
                        Dim 日报查询 As String = "select ID from 库存日报 where 商品ID=" & 商品ID & " and 日期=#" & DateTimePicker1单据日期.Value.ToString("d") & "#"
                        If SQLType = "MySQL" Then
                            日报查询 = "select ID from 库存日报 where 商品ID=" & 商品ID & " and 日期='" & DateTimePicker1单据日期.Value.ToString("d") & "'"
                        End If
                        Dim 日报表 As DataTable = 查询数据(日报查询)
                        If 日报表.Rows.Count > 0 Then
                            Dim 日报更新 As String = "update 库存日报 set 需重算=-1 where ID=" & 日报表.Rows(0)("ID")
                            If SQLType = "MySQL" Then 日报更新 = "update 库存日报 set 需重算=1 where ID=" & 日报表.Rows(0)("ID")
                            Execute(日报更新)
                        Else
                            Dim 商品库存表 As DataTable = 查询数据("select 数量 from 商品表 where ID=" & 商品ID)
                            Dim 库存 As String = "0"
                            If 商品库存表.Rows.Count > 0 Then 库存 = CStr(商品库存表.Rows(0)("数量"))
                            Dim 日报插入 As String = "insert into 库存日报 (商品ID,库存,日期) values (" & 商品ID & "," & 库存 & ",#" & DateTimePicker1单据日期.Value.ToString("d") & "#)"
                            If SQLType = "MySQL" Then
                                日报插入 = "insert into 库存日报 (商品ID,库存,日期) values (" & 商品ID & "," & 库存 & ",'" & DateTimePicker1单据日期.Value.ToString("d") & "')"
                            End If
                            Execute(日报插入)
                        End If
                        ' 件数 is adjusted only when 程序注册成功 is set and new rows are being inserted,
                        ' with the same sign as the quantity. This step does not depend on 不减库存.
                        If 程序注册成功 Then
                            If 修改明细模式 Then
                            ElseIf 状态 = 1 Then
                                Execute("update 商品表 set 件数=件数+" & 件数 & " where ID=" & 商品ID)
                            Else
                                Execute("update 商品表 set 件数=件数-" & 件数 & " where ID=" & 商品ID)
                            End If
                        End If
                    End If
                Next
            End If
            生成单据号 = 单据ID
            Button1打印.Enabled = True
            Button1打印标签.Enabled = True
            Button快递单打印.Enabled = True

            保存成功 = True
            数据已更改 = True
            ' 状态 1 shows the purchase-in success text; any other 状态 shows the return text.
            If 状态 = 1 Then
                Dim m_Form2 As New Form2_提示窗口()
                m_Form2.Label1title.Text = "采购入库成功！"
                m_Form2.ShowDialog()
            Else
                Dim m_Form2 As New Form2_提示窗口()
                m_Form2.Label1title.Text = "采购退货成功！"

                m_Form2.ShowDialog()
            End If
新增单据:
            ' For "保存新增", the form is reset: a new number is generated, the grid is cleared, 生成单据号
            ' is zeroed and save-and-close is re-enabled. Only 打印 is disabled again; 打印标签 and
            ' 快递单打印 stay enabled.
            If CType(sender, Button).Text.Contains("保存新增") Then '新增单据  保存新增
                生成编码()
                DataGridView1.Rows.Clear()
                生成单据号 = 0
                Button1打印.Enabled = False
                Button1保存关闭.Enabled = True
            End If
        Catch ex As Exception
            显示错误信息(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Single quotes are doubled so text fits in a quoted SQL literal. For MySQL, backslashes are
    ''' doubled too, because MySQL treats backslash as an escape inside strings. For example, under
    ''' MySQL a'b\c becomes a''b\\c. Nothing yields "".
    ''' </summary>
    Private Function SQL文本(ByVal 文本 As String) As String
        If 文本 Is Nothing Then Return ""
        Dim 结果 As String = 文本.Replace("'", "''")
        If SQLType = "MySQL" Then 结果 = 结果.Replace("\", "\\")
        Return 结果
    End Function
End Class
