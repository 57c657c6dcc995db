' Profit-analysis form code that filters purchase and shipment records by a date range chosen from
' a set of buttons, shows profit as received minus paid amounts, opens a record's detail form on
' double-click and hands query strings to a print form. Each range button builds one
' date-condition string, which is passed to 进货信息 and then 出货信息, and the profit label is computed
' only after both calls return. The custom-expense checkbox writes its state to ini.xml on every
' click.
Partial Public Class Form_利润分析
    Inherits System.Windows.Forms.Form

    Dim 出货收入sql语句2 As String '出货收入2
    Dim 自费支出sql语句 As String
    ''' <summary>
    ''' Subtracted from 已收货款2 to produce the profit label after a range search.
    ''' </summary>
    Dim 已付货款2 As Double
    Dim 进货支出sql语句 As String
    Dim 自费收入sql语句2 As String
    Dim 已收货款2 As Double
    ''' <summary>
    ''' Class-level rather than local, so the custom-expense date condition from the last range
    ''' click outlives the handler.
    ''' </summary>
    Dim 自费日期条件 As String

    Private Sub 利润分析_入库_总共_点击(ByVal e As Object, ByVal o As System.EventArgs) Handles Button入库_今天.Click, Button入库_昨天.Click, Button入库_本年.Click, Button入库_本月.Click, Button入库_本周.Click, Button入库_上月.Click
        Try
            Dim 进货信息str As String
            Dim d1 As String
            Dim d2 As String
            Dim 间隔 As String
            进货信息str = ""

            ' d1 and d2 are set opposite each other: Access gets d1 = "#" and an empty d2, while
            ' other databases get an empty d1 and d2 = "#", so each engine places the delimiter
            ' differently around the interval and the date.
            d1 = ""
            If 数据库配置.数据库类型 = "Access" Then d1 = "#"
            间隔 = ""
            d2 = "#"
            If 数据库配置.数据库类型 = "Access" Then d2 = ""

            ' The sender's caption picks the range: the 昨天 and 上月 cases build the whole condition
            ' inside the case, while the others only set 间隔 and rely on the block after End
            ' Select.
            Select Case CType(e, Button).Text
                Case "查出今天"
                    间隔 = ""
                Case "查出昨天"
                    间隔 = ""
                    进货信息str = 进货信息str & "" & d2 & "" & d2 & "" & d1 & Date.Now.ToString("") & d1 & ""
                    自费日期条件 = "" & d2 & "" & d2 & "" & d1 & Date.Now.ToString("") & d1 & ""
                Case "本周"
                    间隔 = ""
                Case "本月"
                    间隔 = ""
                Case "上月"
                    间隔 = ""
                    进货信息str = 进货信息str & "" & d2 & "" & d2 & "" & d1 & Date.Now.ToString("") & d1 & ""
                    自费日期条件 = "" & d2 & "" & d2 & "" & d1 & Date.Now.ToString("") & d1 & ""
                Case "本年"
                    间隔 = ""
                Case ""
                    间隔 = ""
            End Select

            ' Only a non-blank 间隔 appends the interval-based condition here.
            If 间隔.Trim() <> "" Then
                进货信息str = 进货信息str & "" & d2 & 间隔 & d2 & "" & d1 & Date.Now.ToString("") & d1 & ""
                自费日期条件 = "" & d2 & 间隔 & d2 & "" & d1 & Date.Now.ToString("") & d1 & ""
            End If

            进货信息(进货信息str & "")
            出货信息(进货信息str & "")
            ' Read after both loads, so it shows whatever they left in the two fields; for
            ' example, 已收货款2 = 500 and 已付货款2 = 320 display 180.
            Label利润计算.Text = CStr(已收货款2 - 已付货款2) & ""
        Catch ex As Exception
            自定义消息框.出错处理(ex)
        End Try
    End Sub

    Private Sub 利润分析_进货支出_双击(ByVal e As Object, ByVal o As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1进货支出.CellDoubleClick
        Try
            Dim sid As Integer
            ' An exception here ends the handler silently, for example when there is no current
            ' row or the cell text is not an integer.
            sid = CType(DataGridView1进货支出.CurrentRow.Cells("sid").Value.ToString, Integer)
            ' Only positive IDs open the detail form; 0 or a negative ID does nothing.
            If sid > 0 Then
                Dim Form1 As New 入库单
                ' 状态 1 here and 2 in the shipment-income handler is the only difference between
                ' the two double-click handlers.
                Form1.状态 = 1
                Form1.查看详细 = True
                Form1.查看详细ID = sid
                Form1.ShowDialog()
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' once the dialog returns.
                Form1.Dispose()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub 利润分析_出货收入_双击(ByVal e As Object, ByVal o As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1出货收入.CellDoubleClick
        Try
            Dim sid As Integer
            sid = CType(DataGridView1出货收入.CurrentRow.Cells("sid").Value.ToString, Integer)
            If sid > 0 Then
                Dim Form1 As New 入库单
                Form1.状态 = 2
                Form1.查看详细 = True
                Form1.查看详细ID = sid
                Form1.ShowDialog()
                Form1.Dispose()
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub 利润分析_加入自定义费用_点击_1(ByVal e As Object, ByVal o As System.EventArgs) Handles Button1自定义费用.Click
        Try
            ' When 当前版本 equals "自建费用", the handler returns without opening the expense form.
            If 自定义消息框.当前版本 = "自建费用" Then Exit Sub
            Dim Form As New Form_自定义费用
            Form.ShowDialog()
        Catch ex As Exception
            自定义消息框.出错处理(ex)
        End Try
    End Sub
    Private Sub 利润分析_统计自定义费用_Click_1(ByVal e As Object, ByVal o As System.EventArgs) Handles CheckBox1同时使用自定义费用.Click
        ' CStr of the Boolean stores "True" or "False", and any failure while writing is ignored.
        Try
            自定义消息框.修改XML节点值("ini.xml", "统计自定义费用", CStr(CheckBox1同时使用自定义费用.Checked), 自定义消息框.配置文件目录)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Hands on the four queries the lists were last loaded with (Nothing before the first search).
    ''' </summary>
    Private Sub 利润分析_打印_Click(ByVal e As Object, ByVal o As System.EventArgs) Handles Button1打印.Click
        Try
            Dim Form1 As New Form_利润分析打印
            Form1.进货支出sql语句 = sqlstr_进货支出
            Form1.出货收入sql语句2 = 出货查询语句
            Form1.自费支出sql语句 = sqlstr_自定义费用
            Form1.自费收入sql语句2 = 费用查询语句
            ' Shown modally, so the query strings are read at the moment the button is clicked.
            Form1.ShowDialog()
        Catch ex As Exception
            自定义消息框.出错处理(ex)
        End Try
    End Sub


End Class
