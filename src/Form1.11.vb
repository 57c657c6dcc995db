' Builds SQL condition fragments for the stock-in queries on this form and passes each one to 入库信息
' (customer view) or 入库信息商品方式 (product view). The conditions come from the search box, the date
' pickers, the preset period buttons and the chosen customer number. Each fragment is a chain of
' clauses that begins with "and", so it can be appended after an existing condition. Date literals
' are wrapped on both sides by 项目, which switches to 供货 when 单位选择 is "采购". The field 客户入库选择 is
' read by all four handlers: 0 adds no customer clause, and any other value adds a 客户编号 equality.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Management
Imports grdesLib
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '========================================================================================
    '入库查询
    Dim 客户入库选择 As Integer '0=全部  其他=指定客户
    '这里既有查询客户编号或客户名称，也有查询时间
    Private Sub 开始查询_Click(sender As Object, e As EventArgs) Handles Button1入库_开始查询.Click
        Try
            Dim 客户条件 As String = TextBox1入库_查询条件.Text.Trim
            ' The search refuses to run when there is no usable text and neither date is checked.
            ' Text that contains 单位编号名称关键词 counts as no text. In that case a prompt is shown and
            ' focus returns to the box.
            If (客户条件 = "" Or 客户条件.Contains(单位编号名称关键词)) And DateTimePicker1入库_查询时间1.Checked = False And DateTimePicker1入库_查询时间2.Checked = False Then
                文本提示语自动消失语音提示语(编号名称关键词, TextBox1入库_查询条件)
                TextBox1入库_查询条件.Focus()
                Exit Sub
            End If
            '------------------------------------------------
            Dim 查询客户 As String = ""

            Dim 项目 As String = 客户
            If 单位选择 = "采购" Then
                项目 = 供货
            End If

            ' Single quotes are doubled so the typed text stays inside the SQL string literals.
            ' The one term is then matched as a substring against seven columns joined by OR.
            If 客户条件 <> "" And 客户条件.Contains(单位编号名称关键词) = False Then
                Dim 安全条件 As String = 客户条件.Replace("'", "''")
                查询客户 = "and (客户名称 like '%" & 安全条件 & "%' or 客户编号 like '%" & 安全条件 & "%' or 发货人 like '%" & 安全条件 & "%' or 单号 like '%" & 安全条件 & "%' or 入库批次 like '%" & 安全条件 & "%' or 验收人 like '%" & 安全条件 & "%' or 备注 like '%" & 安全条件 & "%')"
            End If
            '----------查询时间-----------------------------------------
            If DateTimePicker1入库_查询时间1.Checked = True And DateTimePicker1入库_查询时间2.Checked = True Then
                查询客户 = 查询客户 & " and " & 入库时间 & " >= " & 项目 & DateTimePicker1入库_查询时间1.Value.Date.ToString("yyyy-MM-dd") & " 00:00" & 项目 & " and " & 入库时间 & " < " & 项目 & DateTimePicker1入库_查询时间2.Value.Date.AddDays(1).ToString("yyyy-MM-dd") & " 00:00" & 项目
            Else
                ' With one end checked the range stays open on the other side. The end bound is
                ' the start of the day after the picked day, so picking the same day twice covers that whole day.
                If DateTimePicker1入库_查询时间1.Checked = True Then
                    查询客户 = 查询客户 & " and " & 入库时间 & " >= " & 项目 & DateTimePicker1入库_查询时间1.Value.Date.ToString("yyyy-MM-dd") & " 00:00" & 项目
                End If
                If DateTimePicker1入库_查询时间2.Checked = True Then
                    查询客户 = 查询客户 & " and " & 入库时间 & " < " & 项目 & DateTimePicker1入库_查询时间2.Value.Date.AddDays(1).ToString("yyyy-MM-dd") & " 00:00" & 项目
                End If
            End If
            '----------查询客户-----------------------------------------
            Dim 客户名称 As String = ""
            ' For example, 客户入库选择 = 12 appends "and 客户编号=12", while 0 leaves every customer in the
            ' result.
            If 客户入库选择 = 0 Then
                客户名称 = ""
            Else
                客户名称 = "and 客户编号=" & 客户入库选择
            End If
            入库信息(查询客户 & 客户名称)
        Catch ex As Exception
            错误信息写入记录文件(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the six period buttons. The pressed button's Text picks a datediff interval, and
    ''' datediff(...)=0 keeps rows that fall in the same day, week, month, quarter or year as today.
    ''' </summary>
    Private Sub 客户收货_按周_按月_按年_今天(sender As Object, e As EventArgs) Handles Button入库_昨天.Click, Button入库_本年.Click, Button入库_本季.Click, Button入库_本月.Click, Button入库_本周.Click, Button入库_今天.Click
        Try
            Dim 客户名称 As String = ""
            If 客户入库选择 = 0 Then
                客户名称 = ""
            Else
                客户名称 = "and 客户编号=" & 客户入库选择
            End If

            Dim 数据时间 As String = ""

            Dim 项目 As String = 客户
            ' The starting value is the 今天 interval, so button text that matches no branch below
            ' still filters to today.
            Dim 时间间隔 As String = "'d'"
            If 单位选择 = "采购" Then
                项目 = 供货
                时间间隔 = "d"
            End If

            Dim 按钮文本 As String = CType(sender, Button).Text
            ' For example, 本月 sets 'm' and produces "datediff('m',<入库时间>,<项目>today<项目>)=0". 昨天
            ' clears the interval so the check below adds nothing; it asks instead for a day
            ' difference of exactly 1.
            If 按钮文本 = "今天" Then
                时间间隔 = "'d'"
            ElseIf 按钮文本 = "昨天" Then
                时间间隔 = ""
                数据时间 = 数据时间 & " and datediff('d'," & 入库时间 & "," & 项目 & DateTime.Now.ToString("yyyy-MM-dd") & 项目 & ")=1"
            ElseIf 按钮文本 = "本周" Then
                时间间隔 = "'ww'"
            ElseIf 按钮文本 = "本月" Then
                时间间隔 = "'m'"
            ElseIf 按钮文本 = "本季" Then
                时间间隔 = "'q'"
            ElseIf 按钮文本 = "本年" Then
                时间间隔 = "'yyyy'"
            End If
            ' On the 采购 path, any 供货 text is removed from the interval and the yesterday clause's
            ' 'd' becomes a bare d. Both datediff forms on this path therefore use an unquoted
            ' interval.
            If 单位选择 = "采购" Then
                时间间隔 = 时间间隔.Replace(供货, "")
                数据时间 = 数据时间.Replace("'d'", "d")
            End If
            If 时间间隔.Trim <> "" Then
                数据时间 = 数据时间 & " and datediff(" & 时间间隔 & "," & 入库时间 & "," & 项目 & DateTime.Now.ToString("yyyy-MM-dd") & 项目 & ")=0"
            End If
            入库信息(数据时间 & 客户名称)
        Catch ex As Exception
            错误信息写入记录文件(ex)
        End Try
    End Sub

    '===============================================================================================
    '按商品方式

    Private Sub Button1入库商品方式搜索_Click(sender As Object, e As EventArgs) Handles Button1入库商品方式开始搜索.Click
        Try
            Dim 搜索条件 As String = TextBox1入库商品方式搜索条件.Text.Trim
            If (搜索条件 = "" Or 搜索条件 = 商品可以为空占位符) And DateTimePicker1入库商品方式搜索日期1.Checked = False And DateTimePicker1入库商品方式搜索日期2.Checked = False Then
                文本提示语自动消失语音提示语(编号名称关键词, TextBox1入库商品方式搜索条件)
                TextBox1入库商品方式搜索条件.Focus()
                Exit Sub
            End If
            '------------------------------------------------
            Dim 搜索条件_ As String = ""

            Dim 项目 As String = 客户
            If 单位选择 = "采购" Then
                项目 = 供货
            End If
            ' Follows the same rule as the customer search, except that only an exact match of
            ' 商品可以为空占位符 counts as empty here. A single term is tested against the listed product
            ' columns.
            If 搜索条件 <> "" And 搜索条件 <> 商品可以为空占位符 Then
                Dim 安全条件 As String = 搜索条件.Replace("'", "''")
                搜索条件_ = "and (入库批次 like '%" & 安全条件 & "%' or 商品名称 like '%" & 安全条件 & "%' or 商品名称 like '%" & 安全条件 & "%' or 商品编号 like '%" & 安全条件 & "%' or 规格 like '%" & 安全条件 & "%' or 产地 like '%" & 安全条件 & "%' or 备注 like '%" & 安全条件 & "%')"

            End If
            '----------查询时间-----------------------------------------
            If DateTimePicker1入库商品方式搜索日期1.Checked = True And DateTimePicker1入库商品方式搜索日期2.Checked = True Then
                搜索条件_ = 搜索条件_ & " and " & 入库时间 & " between " & 项目 & DateTimePicker1入库商品方式搜索日期1.Value.Date.ToString("yyyy-MM-dd") & 项目 & " and " & 项目 & DateTimePicker1入库商品方式搜索日期2.Value.Date.ToString("yyyy-MM-dd") & " 23:59" & 项目
            Else
                If DateTimePicker1入库商品方式搜索日期1.Checked = True Then
                    搜索条件_ = 搜索条件_ & " and " & 入库时间 & " >= " & 项目 & DateTimePicker1入库商品方式搜索日期1.Value.Date.ToString("yyyy-MM-dd") & 项目
                End If
                If DateTimePicker1入库商品方式搜索日期2.Checked = True Then
                    搜索条件_ = 搜索条件_ & " and " & 入库时间 & " <= " & 项目 & DateTimePicker1入库商品方式搜索日期2.Value.Date.ToString("yyyy-MM-dd") & " 23:59" & 项目
                End If
            End If
            '-------------------类型条件----------------------------------------------
            If CType(ComboBox1出入库分类商品方式.SelectedItem, 下拉项).取文本() <> "" Then
                搜索条件_ = 搜索条件_ & "and " & 类型编号 & "=" & CType(ComboBox1出入库分类商品方式.SelectedItem, 下拉项).Value
            End If
            ' Uses the same customer rule as the other handlers: 0 means no restriction.
            Dim 客户入库选择_ As String = ""
            If 客户入库选择 = 0 Then
                客户入库选择_ = ""
            Else
                客户入库选择_ = "and 客户编号=" & 客户入库选择
            End If
            入库信息商品方式(搜索条件_ & 客户入库选择_)
        Catch ex As Exception
            错误信息写入记录文件(ex)
        End Try

    End Sub

    '查询本周或当天
    Private Sub Button2入库_本周入库_Click(sender As Object, e As EventArgs) Handles Button2入库_本周入库.Click, Button2入库_当天入库.Click
        ' Serves both the this-week and the today buttons on whichever tab is active.
        Try
            Dim 客户入库选择_ As String = ""
            If 客户入库选择 = 0 Then
                客户入库选择_ = ""
            Else
                客户入库选择_ = "and 客户编号=" & 客户入库选择
            End If
            Dim 范围条件 As String = ""
            ' Button.ToString includes the button's Text. A button whose text contains 本周
            ' therefore selects weeks, and every other sender selects days.
            If sender.ToString.Contains("本周") Then
                范围条件 = "ww"
            Else
                范围条件 = "d"
            End If

            ' Only the active tab is queried. If neither of these two tabs is selected, no query
            ' is made.
            If TabControl1入库选项卡.SelectedTab Is TabPage1按客户方式查看 Then
                ' When 单位选择 equals the decrypted value, the interval is quoted; otherwise it is
                ' left bare. Today's date is built from Now without zero padding, so month 3
                ' becomes "-3-" in the literal.
                If 单位选择 = 解密字符串("解密密钥", 解码字符串("加密文本")) Then
                    入库信息(" and datediff('" & 范围条件 & "'," & 入库时间 & ",'" & Now.Year & "-" & Now.Month & "-" & Now.Day & "')=0" & 客户入库选择_)
                Else
                    入库信息(" and datediff(" & 范围条件 & "," & 入库时间 & ",'" & Now.Year & "-" & Now.Month & "-" & Now.Day & "')=0" & 客户入库选择_)
                End If
            End If
            If TabControl1入库选项卡.SelectedTab Is TabPage1按商品方式查看 Then
                Dim 类型时间选择 As String = ""
                ' Applies the same quoting rule for the product view. The search text and the type
                ' filter are not applied here, only the period and the customer clause.
                If 单位选择 = 解密字符串("解密密钥", 解码字符串("加密文本")) Then
                    类型时间选择 = " and datediff('" & 范围条件 & "'," & 入库时间 & ",'" & Now.Year & "-" & Now.Month & "-" & Now.Day & "')=0"
                Else
                    类型时间选择 = " and datediff(" & 范围条件 & "," & 入库时间 & ",'" & Now.Year & "-" & Now.Month & "-" & Now.Day & "')=0"
                End If
                入库信息商品方式(类型时间选择 & 客户入库选择_)

            End If
        Catch ex As Exception
            错误信息写入记录文件(ex)
        End Try
    End Sub
End Class
