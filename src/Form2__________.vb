''' <summary>
''' 出入库窗体
''' </summary>
''' <remarks></remarks>
Public Class Form2_出入库商品详细列表
    ''' <summary>
    ''' Set by the caller before showing the form; Load writes it into the combo box, and the combo
    ''' handler overwrites it with the selected text, so every later reload filters by whatever
    ''' customer is currently shown.
    ''' </summary>
    Public 客户名称 As String = ""
    Public 单据ID As Integer = 0

    '控制入库商品图片列
    Public 显示产品图片 As Boolean = False
    ''' <summary>
    ''' A value of 1 picks the outbound variant: the customer list is filtered with beg 0 and the
    ''' print dialog is titled 出库单; any other value filters by tbl_供应商联系_入库单 and titles it 入库单.
    ''' </summary>
    Public 标识 As Integer = 0
    ''' <summary>
    ''' Holds the full SELECT built by 读取数据, which the print button hands to the print form; it is
    ''' reset to empty when a search finds no records, so printing then gets an empty query.
    ''' </summary>
    Private 查询语句 As String = ""
    ''' <summary>
    ''' Becomes True only as the last step of Load, so the date assignments made during Load do not
    ''' each trigger a reload through the ValueChanged handler.
    ''' </summary>
    Dim isload As Boolean = False
    Private Sub Form4入库商品列表_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim dt As DataTable

            Dim beg As Integer = 0

            If 标识 = 1 Then
                beg = "0"
            Else
                beg = tbl_供应商联系_入库单
            End If
            ' Customers are loaded into a DataTable and bound with the display and value members
            ' set before DataSource, so the combo shows names while carrying ids.
            dt = SQLHelper.Read(tbl_客户联系 & "where beg=" & beg & "")
            ComboBox1客户名称.DisplayMember = tbl_客户联系_客户名
            ComboBox1客户名称.ValueMember = tbl_客户联系_id
            ComboBox1客户名称.DataSource = dt
            ' Setting Text after binding selects the customer passed in by the caller, when that
            ' name is in the list.
            ComboBox1客户名称.Text = 客户名称

            Column1入库商品方式_价格.DefaultCellStyle.NullValue = 金额小数格式
            Column1入库商品方式_价格.DefaultCellStyle.Format = 金额列格式
            Column1入库商品方式_数量.DefaultCellStyle.NullValue = 数量小数格式
            Column1入库商品方式_数量.DefaultCellStyle.Format = 数量列格式

            Column1入库商品方式_总额.DefaultCellStyle.NullValue = 金额小数格式

            Column1入库商品方式_总额.DefaultCellStyle.Format = 金额列格式

            DataGridViewTextBoxColumn1入库商品方式价格.DefaultCellStyle.NullValue = 金额小数格式
            DataGridViewTextBoxColumn1入库商品方式价格.DefaultCellStyle.Format = 金额列格式
            DataGridViewTextBoxColumn1入库按商品方式查看数量.DefaultCellStyle.NullValue = 数量小数格式
            DataGridViewTextBoxColumn1入库按商品方式查看数量.DefaultCellStyle.Format = 数量列格式
            DataGridViewTextBoxColumn1入库商品方式金额.DefaultCellStyle.NullValue = 金额小数格式
            DataGridViewTextBoxColumn1入库商品方式金额.DefaultCellStyle.Format = 金额列格式
            ' The default search range is the whole current month: the start picker goes to the
            ' first day and the end picker to the last day, and both are checked so 读取客户 applies a
            ' two-sided filter.
            DateTimePicker1入库商品方式搜索日期1.Value = 月初日期(DateTime.Now.ToString("yyyy-MM-dd 00:00:00"))
            DateTimePicker1入库商品方式搜索日期1.Checked = True
            DateTimePicker1入库商品方式搜索日期2.Value = 月末日期(DateTime.Now.ToString("yyyy-MM-dd 00:00:00"))
            DateTimePicker1入库商品方式搜索日期2.Checked = True

            读取客户(客户名称, "")
            isload = True
        Catch ex As Exception
            异常处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 按客户读取出入库记录
    ''' </summary>
    ''' <param name="客户名称11"></param>
    ''' <remarks></remarks>
    Sub 读取客户(ByVal 客户名称11 As String, ByVal sqlstr As String)
        ' Two-step lookup: the base table is searched by customer name and date to collect fuid
        ' values, then 读取数据 loads the detail rows whose ID is in that list.
        Try
            Try
                ' Clearing is wrapped in its own Try so that a failed clear does not stop the
                ' reload.
                DataGridView1入库商品列表.Rows.Clear()
            Catch ex As Exception
            End Try

            Dim 条件 As String = ""
            ' With both pickers checked the range covers whole days, from the start date at
            ' midnight to the end date at 23:59:59; for example a start and end on the same day
            ' match every time within that day.
            If DateTimePicker1入库商品方式搜索日期1.Checked And DateTimePicker1入库商品方式搜索日期2.Checked Then
                条件 &= " AND 时间>=" & 单引号 & DateTimePicker1入库商品方式搜索日期1.Value.Date.ToString("yyyy-MM-dd") & 单引号 & " AND 时间<= " & 单引号 & DateTimePicker1入库商品方式搜索日期2.Value.Date.ToString("yyyy-MM-dd") & " 23:59:59" & 单引号

            Else
                If DateTimePicker1入库商品方式搜索日期1.Checked Then
                    条件 &= " AND 时间>=" & 单引号 & DateTimePicker1入库商品方式搜索日期1.Value.Date.ToString("yyyy-MM-dd") & 单引号
                End If

                If DateTimePicker1入库商品方式搜索日期2.Checked Then
                    条件 &= " AND 时间<=" & 单引号 & DateTimePicker1入库商品方式搜索日期2.Value.Date.ToString("yyyy-MM-dd") & " 23:59:59" & 单引号
                End If
            End If

            ' A non-empty condition from the quick buttons replaces the date filter entirely
            ' instead of adding to it.
            If sqlstr <> "" Then
                条件 = sqlstr
            End If
            Dim dt As DataTable
            ' Single quotes in the customer name are doubled before being placed in the literal,
            ' so a name like O'Neil is sent as O''Neil; results come newest first by id.
            dt = SQLHelper.Read(tbl_入库商品_基础表 & "WHERE 客户名称='" & Replace(客户名称11, "'", "''") & "' " & 条件 & " order by id desc")
            If dt.Rows.Count > 0 Then
                Dim strSql As String = ""
                Dim id As String = ""
                For Each drs As DataRow In dt.Rows
                    ' Joins the fuid values into an IN list. For example, fuids 7, 9 and 12 become
                    ' "where ID in (7,9,12)". With no matching rows the grid stays cleared and
                    ' the totals row and 查询语句 are reset.
                    If id = "" Then
                        id = drs(tbl_入库商品_基础表_fuid)
                    Else
                        id &= "," & drs(tbl_入库商品_基础表_fuid)
                    End If
                Next
                strSql = "where ID in (" & id & ")"
                读取数据(strSql)
            Else
                查询语句 = ""
                ' The totals grid must already contain a row at index 0, because this row is
                ' overwritten rather than added.
                Dim Newrow As DataGridViewRow = DataGridView1入库商品列表_合计.Rows(0)
                Newrow.Cells(DataGridViewTextBoxColumn1入库按商品方式查看数量.Name).Value = 0
                Newrow.Cells(DataGridViewTextBoxColumn1入库商品方式价格.Name).Value = 0
                Newrow.Cells(DataGridViewTextBoxColumn1入库商品方式金额.Name).Value = "0"
            End If
        Catch ex As Exception
            异常处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 读取数据
    ''' </summary>
    ''' <remarks></remarks>
    Sub 读取数据(ByVal sql As String)
        Try
            Dim dt As DataTable
            Dim strr As String = ""
            Dim ccc As String = ""
            ' The source is chosen by database type: the first type reads from a plain table name,
            ' and the other reads the dbo.view_入库商品 view.
            If SQLHelper.数据库类型 = 数据库类型标识1 Then
                strr = "可使用表名"
            Else
                strr = "view_入库商品"
                ccc = "dbo."
            End If
            查询语句 = "SELECT  *  FROM " & ccc & strr & " " & sql & ""
            dt = SQLHelper.Read(查询语句)
            If dt.Rows.Count > 0 Then

                ' The image column, the summary image column and a 100-pixel row height are used
                ' only when the configured value is not the exact text shown here; otherwise
                ' images are hidden and rows are 23 pixels tall.
                If 读取配置(tbl_base_and_str, "", "", 配置文件路径).ToString() <> "" AndAlso 读取配置(tbl_base_and_str, "", "", 配置文件路径).ToString() = "显示图片" Then

                    DataGridView1入库商品列表.Columns(Column1入库商品方式_商品图片.Name).Visible = False

                    DataGridView1入库商品列表.RowTemplate.Height = 23
                    DataGridView1入库商品列表_合计.Columns(Column1合计图片.Name).Visible = False
                Else
                    DataGridView1入库商品列表.Columns(Column1入库商品方式_商品图片.Name).Visible = True
                    DataGridView1入库商品列表.RowTemplate.Height = 100
                    DataGridView1入库商品列表_合计.Columns(Column1合计图片.Name).Visible = True
                End If
                Dim Columns1序号 As Integer = 0
                ' Rows are numbered from 1 in result order. The values passed to Rows.Add must
                ' stay in the grid's column order, so adding or moving a column means changing
                ' that argument list too.
                For Each drs As DataRow In dt.Rows
                    Columns1序号 += 1
                    Dim Column1入库商品方式_产品ID As String = drs(tbl_出库商品_基础表_商品ID).ToString
                    ' Each row starts with the placeholder resource and keeps it when images are
                    ' off, no picture is found, or any image step throws.
                    Dim loadingImage As Bitmap = My.Resources.C
                    Try

                        If 显示产品图片 = True Then
                            ' For the second database type the picture bytes stored in the row are
                            ' tried first, with a file named after the product code under 商品图片目录
                            ' as the fallback; other database types only use the file.
                            If SQLHelper.数据库类型 = 数据库类型标识2 Then
                                Try
                                    If drs(view_入库商品_商品图片).ToString <> "" Then
                                        loadingImage = 字节转图片(CType(drs(view_入库商品_商品图片), Byte()))
                                        ' Every picture is scaled to 100 by 100 to match the
                                        ' 100-pixel row height set above.
                                        loadingImage = New Bitmap(CType(loadingImage, Image), 100, 100)

                                    Else

                                        Dim path As String = 程序路径 & 商品图片目录 & drs(view_入库商品_商品编码).ToString

                                        If drs(view_入库商品_商品编码).ToString.Trim <> "" AndAlso My.Computer.FileSystem.FileExists(path) Then

                                            Dim a As Bitmap = New Bitmap(path)
                                            Dim b As Bitmap = New Bitmap(CType(a, Image), 100, 100)
                                            ' The original Bitmap is disposed once the scaled copy
                                            ' exists, because a Bitmap loaded from a path keeps
                                            ' that file locked until it is disposed.
                                            a.Dispose()
                                            loadingImage = b
                                        End If

                                    End If
                                Catch ex As Exception

                                End Try
                            Else
                                Dim 文件地址 As String = 程序路径 & 商品图片目录 & drs(view_入库商品_商品编码).ToString
                                If drs(view_入库商品_商品编码).ToString.Trim <> "" AndAlso My.Computer.FileSystem.FileExists(文件地址) Then
                                    Dim a As Bitmap = New Bitmap(文件地址)
                                    Dim b As Bitmap = New Bitmap(CType(a, Image), 100, 100)
                                    a.Dispose()
                                    loadingImage = b
                                End If
                            End If

                        End If
                    Catch ex As Exception
                        loadingImage = My.Resources.C
                    End Try
                    ''列表
                    DataGridView1入库商品列表.Rows.Add(Columns1序号, Column1入库商品方式_产品ID, drs(view_入库商品_fuid), loadingImage, drs(view_入库商品_商品编码).ToString, drs(view_入库商品_商品名称).ToString, drs(view_入库商品_助记码).ToString, drs(view_出入库商品_商品编码).ToString, CType(drs(view_出入库商品_数量), Double).ToString(数量小数格式), drs(view_入库商品_价格).ToString, drs(view_入库商品_总额).ToString, drs(view_入库商品_单位).ToString, drs(view_入库商品_规格).ToString, drs(view_入库商品_进出料人).ToString, drs(view_入库商品_项目名称).ToString, drs(view_入库商品_合同编号).ToString, drs(view_入库商品_备注).ToString, drs(view_入库商品_数据库id).ToString, drs(view_入库商品_基础表ID).ToString, drs(view_出入库商品_商品ID).ToString)
                Next

                Dim 数量 As Double = 0
                Dim 单价 As Double = 0
                Dim 金额 As Double = 0
                ' Cells that are Nothing or blank are skipped. Each value is passed through its
                ' display format before being added back, so totals sum rounded figures; with a
                ' two-decimal format, 1.234 and 2.346 add up as 1.23 + 2.35 = 3.58.
                For i As Integer = 0 To DataGridView1入库商品列表.RowCount - 1
                    If DataGridView1入库商品列表.Rows(i).Cells(Column1入库商品方式_数量.Name).Value IsNot Nothing AndAlso DataGridView1入库商品列表.Rows(i).Cells(Column1入库商品方式_数量.Name).Value.ToString.Trim <> "" Then
                        数量 += CType(DataGridView1入库商品列表.Rows(i).Cells(Column1入库商品方式_数量.Name).Value, Double).ToString(数量小数格式)
                    End If

                    If DataGridView1入库商品列表.Rows(i).Cells(Column1入库商品方式_价格.Name).Value IsNot Nothing AndAlso DataGridView1入库商品列表.Rows(i).Cells(Column1入库商品方式_价格.Name).Value.ToString.Trim <> "" Then
                        单价 += CType(DataGridView1入库商品列表.Rows(i).Cells(Column1入库商品方式_价格.Name).Value, Double).ToString(金额小数格式)
                    End If
                    If DataGridView1入库商品列表.Rows(i).Cells(Column1入库商品方式_总额.Name).Value IsNot Nothing AndAlso DataGridView1入库商品列表.Rows(i).Cells(Column1入库商品方式_总额.Name).Value.ToString.Trim <> "" Then
                        金额 += CType(DataGridView1入库商品列表.Rows(i).Cells(Column1入库商品方式_总额.Name).Value, Double).ToString(金额小数格式)
                    End If
                Next
                Dim Newrow As DataGridViewRow = DataGridView1入库商品列表_合计.Rows(0)
                Newrow.Cells(DataGridViewTextBoxColumn1入库按商品方式查看数量.Name).Value = 数量
                Newrow.Cells(DataGridViewTextBoxColumn1入库商品方式价格.Name).Value = 单价
                ' The amount total is formatted only when positive; a zero or negative sum is
                ' shown as "0".
                If 金额 > 0 Then
                    Newrow.Cells(DataGridViewTextBoxColumn1入库商品方式金额.Name).Value = 金额.ToString(金额小数格式)
                Else
                    Newrow.Cells(DataGridViewTextBoxColumn1入库商品方式金额.Name).Value = "0"
                End If
                ' The totals row is styled here on every load, and this happens only when records
                ' were found.
                Newrow.DefaultCellStyle.BackColor = Color.FromArgb(227, 244, 255)
                Newrow.DefaultCellStyle.Font = New Font("仿宋", 9, FontStyle.Bold)
                Newrow.DefaultCellStyle.ForeColor = Color.DodgerBlue
            End If
        Catch ex As Exception
            异常处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the customer reloads immediately with the date filter from the pickers.
    ''' </summary>
    Private Sub ComboBox1客户名称_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1客户名称.SelectedIndexChanged
        Try
            客户名称 = ComboBox1客户名称.Text

            读取客户(客户名称, "")
        Catch ex As Exception
            异常处理(ex)
        End Try
    End Sub

    Private Sub DateTimePicker1入库商品方式搜索日期_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1入库商品方式搜索日期1.ValueChanged, DateTimePicker1入库商品方式搜索日期2.ValueChanged
        Try

            ' Both pickers share this handler, so any date change reloads the list once loading
            ' has finished.
            If isload Then
                读取客户(客户名称, "")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' All six quick-range buttons share this handler and are told apart by their caption text, so
    ''' renaming a caption stops its Case from matching. A non-empty condition built here is passed
    ''' to 读取客户 and replaces the picker dates there.
    ''' </summary>
    Private Sub Button入库_本周_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button入库_本周.Click, Button入库_本月.Click, Button入库_本季.Click, Button入库_本年.Click, Button入库_今天.Click, Button入库_昨天.Click
        Try
            Dim sqlstr As String = ""
            Dim str条件 As String = ""
            Dim Where条件 As String = "'"
            If SQLHelper.数据库类型 = 数据库类型标识2 Then
                Where条件 = ""
            End If
            Select Case CType(sender, Button).Text
                Case "今天"
                    sqlstr = ""
                Case "昨天"
                    sqlstr = ""
                    str条件 &= "" & Where条件 & "" & Where条件 & "" & 单引号 & Date.Now.ToString("yyyy-MM-dd") & 单引号 & ""
                Case "本周"
                    sqlstr = ""
                Case "本月"
                    sqlstr = ""
                Case "本季"
                    sqlstr = ""
                Case "本年"
                    sqlstr = ""
            End Select
            If sqlstr.Trim <> "" Then
                str条件 &= "" & Where条件 & sqlstr & Where条件 & "" & 单引号 & Date.Now.ToString("yyyy-MM-dd") & 单引号 & ""
            End If

            读取客户(客户名称, str条件)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1上月_Click(sender As System.Object, e As System.EventArgs) Handles Button1上月.Click
        Try
            ' The start picker moves back one month and snaps to that month's first day, then the
            ' end picker is set to the last day of the same month. Each assignment raises
            ' ValueChanged, so the list reloads through that handler.
            DateTimePicker1入库商品方式搜索日期1.Value = 月初日期(DateTimePicker1入库商品方式搜索日期1.Value.AddMonths(-1).ToString("yyyy-MM-dd"))
            DateTimePicker1入库商品方式搜索日期1.Checked = True
            DateTimePicker1入库商品方式搜索日期2.Value = 月末日期(DateTimePicker1入库商品方式搜索日期1.Value.ToString("yyyy-MM-dd 00:00:00"))
            DateTimePicker1入库商品方式搜索日期2.Checked = True
        Catch ex As Exception
            异常处理(ex)
        End Try
    End Sub

    Private Sub Button1下月_Click(sender As System.Object, e As System.EventArgs) Handles Button1下月.Click
        Try
            ' The next month is taken from the end picker rather than the start picker, so a range
            ' spanning several months jumps to the month after its end.
            DateTimePicker1入库商品方式搜索日期1.Value = 月初日期(DateTimePicker1入库商品方式搜索日期2.Value.AddMonths(1).ToString("yyyy-MM-dd"))
            DateTimePicker1入库商品方式搜索日期1.Checked = True
            DateTimePicker1入库商品方式搜索日期2.Value = 月末日期(DateTimePicker1入库商品方式搜索日期1.Value.ToString("yyyy-MM-dd 00:00:00"))
            DateTimePicker1入库商品方式搜索日期2.Checked = True
        Catch ex As Exception
            异常处理(ex)
        End Try
    End Sub

    Private Sub Button1打印_Click(sender As System.Object, e As System.EventArgs) Handles Button1打印.Click
        Try

            Dim frm As New Form2_打印入库单2
            ' The print form receives the inbound or outbound flag, the template path and the last
            ' query run by 读取数据, so it prints exactly the rows of the most recent search that
            ' found records.
            frm.状态 = 标识
            If 标识 = 1 Then
                frm.Text = "出库单"
            Else
                frm.Text = "入库单"
            End If
            frm.模板路径 = 程序路径 & 打印模板文件名
            frm.sql语句 = 查询语句
            ' The shown customer name is passed as both the supplier and the buying party, which
            ' lets one template serve inbound and outbound slips.
            frm.供应商 = ComboBox1客户名称.Text
            frm.购货单位 = ComboBox1客户名称.Text
            frm.ShowDialog()

        Catch ex As Exception
            异常处理(ex)
        End Try
    End Sub

End Class
