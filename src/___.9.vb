' Prints the current stock document by copying the form's fields into one of two modal print
' dialogs: a document form with an .xls template chosen by 状态, or a courier slip with a template
' picked from a combo box. Each handler reads a company row from 单位信息, fills the dialog's
' properties from the text boxes, swaps supplier and buyer when 状态 is 2, sets the row query from
' the document ID, then shows the dialog and disposes it. Exceptions escaping either handler go to
' 错误日志记录.
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Document ID shared by both print handlers; each click overwrites it before building the
    ''' dialog's query.
    ''' </summary>
    Dim ID As Integer

    ''' <summary>
    ''' Sends the form's data to Form2_打印入库单2; the dialog receives values and a query string, not
    ''' the grid rows themselves.
    ''' </summary>
    Private Sub Button1打印_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1打印.Click
        Try
            ' If the grid has no row at all, Rows(0) throws and the outer Catch logs the error
            ' instead of showing this message.
            If DataGridView1.Rows(0).Cells("产品名称").Value Is Nothing Then
                MsgBox("请至少输入一个产品名称")
                Exit Sub
            End If
            Dim 购货单位1 As String = ""

            Dim 地址 As String = ""
            Dim 电话 As String = ""
            Dim 联系人 As String = ""
            Dim 传真 As String = ""
            Dim 微信 As String = ""
            Dim 收款方式 As String = ""
            Dim 抬头 As String = ""
            Dim 行业 As String = ""
            Dim 分类 As String = ""
            Dim 数据表 As DataTable

            ' Lookup failures are swallowed, so 购货单位1 stays empty and printing goes on. If several
            ' rows come back, the loop keeps the last row's values.
            Try
                数据表 = 搜索返回表格("select 联系人,分类,行业,等级,地址,抬头,电话,微信,传真,收款方式,单位名称 from 单位信息  where 单位名称=''")
                If 数据表.Rows.Count > 0 Then
                    For Each dr As DataRow In 数据表.Rows
                        购货单位1 = dr("单位名称").ToString.Trim

                        地址 = dr("地址").ToString.Trim
                        电话 = dr("电话").ToString.Trim
                        联系人 = dr("联系人").ToString.Trim
                        传真 = dr("传真").ToString.Trim
                        微信 = dr("微信").ToString.Trim
                        收款方式 = dr("收款方式").ToString.Trim
                        抬头 = dr("抬头").ToString.Trim
                        行业 = dr("行业").ToString.Trim
                        分类 = dr("分类").ToString.Trim
                    Next
                End If
            Catch ex As Exception

            End Try


            ' Every property must be set before ShowDialog, which blocks until the dialog closes;
            ' Dispose then frees it.
            Dim 窗口入库单 As New Form2_打印入库单2


            窗口入库单.Width = Width
            窗口入库单.Height = Height
            窗口入库单.状态 = 状态
            ' 状态 1 prints the inbound template with the text box as supplier; 状态 2 swaps the roles
            ' and uses the return template. For any other value neither branch runs, so 模板路径 and
            ' the title stay unset.
            If 状态 = 1 Then
                窗口入库单.模板路径 = 运行目录 & "\产品入库单.xls"
                窗口入库单.供应商 = TextBox1供应商.Text
                窗口入库单.购货单位 = 购货单位1
                窗口入库单.Text = "入库单"
            End If
            If 状态 = 2 Then
                窗口入库单.模板路径 = 运行目录 & "\产品退货单.xls"
                窗口入库单.供应商 = 购货单位1
                窗口入库单.购货单位 = TextBox1供应商.Text
                窗口入库单.Text = "出库单"
            End If

            窗口入库单.供应商或客户ID = TextBox1供应商.Tag
            窗口入库单.订单编号 = TextBox1单据编号.Text
            窗口入库单.仓管员 = TextBox1仓管员.Text
            窗口入库单.备注 = TextBox1备注.Text
            窗口入库单.备注1 = TextBox1备注1.Text
            窗口入库单.备注2 = TextBox1备注2.Text
            窗口入库单.备注3 = TextBox1备注3.Text
            窗口入库单.备注4 = TextBox1备注4.Text
            窗口入库单.备注5 = TextBox1备注5.Text
            窗口入库单.备注6 = TextBox1备注6.Text
            窗口入库单.送货数量 = TextBox1数量.Text
            窗口入库单.总额 = TextBox1总额.Text
            窗口入库单.进料人 = TextBox1进出人.Text
            窗口入库单.合同编号 = TextBox1合同编号.Text
            窗口入库单.项目名称 = TextBox1项目名称.Text
            窗口入库单.付款状态 = "未填写"
            ' Only "未付款" passes through; any other combo text is sent as "未填写".
            If ComboBox付款状态.Text = "未付款" Then
                窗口入库单.付款状态 = "未付款"
            End If
            窗口入库单.单据号 = TextBox1单据编号.Text

            窗口入库单.日期 = Me.DateTimePicker1单据日期.Value.Year & "-" & Me.DateTimePicker1单据日期.Value.Month & "-" & Me.DateTimePicker1单据日期.Value.Day
            ' Month and day are not zero-padded in the date above, so a month of 3 is written as
            ' 3, not 03. For example, 生成单据号 0 and 查看详细ID 17 give the query "... where 单据ID=17
            ' order by ID asc".
            ID = If(生成单据号 > 0, 生成单据号, 查看详细ID) 'the saved document, or the one opened for viewing
            窗口入库单.sql语句 = "select * from 产品入库单 where 单据ID=" & ID & "  order by ID asc"
            窗口入库单.ShowDialog()
            窗口入库单.Dispose()
        Catch ex As Exception
            错误日志记录(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same data flow as the document print, but targets Form_快递单打印 with a user-chosen template
    ''' file.
    ''' </summary>
    Private Sub Button快递单打印_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button快递单打印.Click
        Try
            ' Both an empty choice and the placeholder "暂无模板" stop here before anything is
            ' written.
            If ComboBox快递单打印_模板.Text.Trim = "" Or ComboBox快递单打印_模板.Text.Trim = "暂无模板" Then
                MsgBox("请选择模板")
                Exit Sub
            End If
            写ini文件("信息", "快递单打印", ComboBox快递单打印_模板.Text, 全局加密密码)

            Dim 购货单位1 As String = ""

            Dim 地址 As String = ""
            Dim 电话 As String = ""
            Dim 联系人 As String = ""
            Dim 传真 As String = ""
            Dim 微信 As String = ""
            Dim 收款方式 As String = ""
            Dim 抬头 As String = ""
            Dim 行业 As String = ""
            Dim 分类 As String = ""
            Dim 数据表 As DataTable

            ' As in the other handler, errors are ignored and the last returned row wins.
            Try
                数据表 = 搜索返回表格("select 联系人,分类,行业,等级,地址,抬头,电话,微信,传真,收款方式,单位名称 from 单位信息  where 单位名称=''")
                If 数据表.Rows.Count > 0 Then
                    For Each dr As DataRow In 数据表.Rows
                        购货单位1 = dr("单位名称").ToString.Trim

                        地址 = dr("地址").ToString.Trim
                        电话 = dr("电话").ToString.Trim
                        联系人 = dr("联系人").ToString.Trim
                        传真 = dr("传真").ToString.Trim
                        微信 = dr("微信").ToString.Trim
                        收款方式 = dr("收款方式").ToString.Trim
                        抬头 = dr("抬头").ToString.Trim
                        行业 = dr("行业").ToString.Trim
                        分类 = dr("分类").ToString.Trim
                    Next
                End If
            Catch ex As Exception

            End Try

            Dim 窗口入库单 As New Form_快递单打印
            窗口入库单.状态 = 状态
            ' Unlike the document print, the branches only set the parties and title; the template
            ' path is set after them for every 状态.
            If 状态 = 1 Then

                窗口入库单.供应商 = TextBox1供应商.Text
                窗口入库单.购货单位 = 购货单位1

                窗口入库单.Text = "入库单"

            End If
            If 状态 = 2 Then

                窗口入库单.供应商 = 购货单位1
                窗口入库单.购货单位 = TextBox1供应商.Text

                窗口入库单.Text = "出库单"
            End If

            窗口入库单.模板路径 = 运行目录 & "\" & ComboBox快递单打印_模板.Text
            窗口入库单.供应商或客户ID = TextBox1供应商.Tag
            窗口入库单.订单编号 = TextBox1单据编号.Text
            窗口入库单.仓管员 = TextBox1仓管员.Text
            窗口入库单.备注 = TextBox1备注.Text
            窗口入库单.备注1 = TextBox1备注1.Text
            窗口入库单.备注2 = TextBox1备注2.Text
            窗口入库单.备注3 = TextBox1备注3.Text
            窗口入库单.备注4 = TextBox1备注4.Text
            窗口入库单.备注5 = TextBox1备注5.Text
            窗口入库单.备注6 = TextBox1备注6.Text
            窗口入库单.送货数量 = TextBox1数量.Text
            窗口入库单.总额 = TextBox1总额.Text
            窗口入库单.进料人 = TextBox1进出人.Text
            窗口入库单.合同编号 = TextBox1合同编号.Text
            窗口入库单.项目名称 = TextBox1项目名称.Text
            窗口入库单.单据号 = TextBox1单据编号.Text
            窗口入库单.日期 = Me.DateTimePicker1单据日期.Value.Year & "-" & Me.DateTimePicker1单据日期.Value.Month & "-" & Me.DateTimePicker1单据日期.Value.Day
            ' Identical ID selection and query as the document print, so both dialogs read the
            ' same rows of 产品入库单.
            ID = If(生成单据号 > 0, 生成单据号, 查看详细ID) 'the saved document, or the one opened for viewing
            窗口入库单.sql语句 = "select * from 产品入库单 where 单据ID=" & ID & "  order by ID asc"
            窗口入库单.ShowDialog()
            窗口入库单.Dispose()

        Catch ex As Exception
            错误日志记录(ex)
        End Try
    End Sub

End Class
