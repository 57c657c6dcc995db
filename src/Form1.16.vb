Imports System.Management
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Drawing.Text
Imports Microsoft.VisualBasic.CompilerServices
Imports System.IO.Ports
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports System.Drawing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '是否进行盘点操作中
    Dim IsInventory As Boolean

    ''' <summary>
    ''' Holds the paged query text built by 盘点读取数据. It is replaced on every load that gets past the
    ''' count query.
    ''' </summary>
    Dim sqlstrinventoryAllstr As String

    Dim m1_PageIndex As Integer '当前页
    ''' <summary>
    ''' After each load this is at least 1, even when no rows match.
    ''' </summary>
    Dim inventoryPageCount As Integer '数据库盘点库存库总页数

    '实现读取数据库盘点库存查询功能数，需要传入查询Sql语当，刷新数据
    Sub 盘点读取数据(sqlstr As String, sqlstr2 As String)
        ' Some exceptions end the whole load in the handler at the bottom, leaving IsInventory
        ' False. These include bad page-size text and any conversion failure outside the inner Try
        ' blocks.
        Try
            DataGridView1库存盘点.AutoGenerateColumns = False
            ''清除控件所以的行
            IsInventory = False
            ' Clearing is guarded on its own, so a failure here does not stop the reload.
            Try
                DataGridView1库存盘点.Rows.Clear()

            Catch ex As Exception

            End Try

            ' sum accumulates danjia × cjj per row and sum2 holds the current row's jijiujia.
            ' sumAllKs and sumAllJs are the page totals of cjj and jijiujia.
            Dim sum As Double = 0
            Dim sum2 As Double = 0
            Dim sumAllKs As Double = 0
            Dim sumAllJs As Double = 0

            ' These are quantity totals from the per-row lookup queries. tValueCount comes from
            ' the previous-month query (check3), tValueCount4 from table3 (check4) and
            ' tValueCount6 from table2 (check5).
            Dim tValueCount As Double = 0
            Dim tValueCount4 As Double = 0
            Dim tValueCount6 As Double = 0

            Dim inventoryMeterCount As Integer = 0 '数据库盘点库存表行数
            ' The text is implicitly converted to Integer. Non-numeric text throws here, and 0
            ' throws a divide-by-zero below; both go to the handler.
            Dim nPageSize As Integer = TextBox1盘点_每页商品数.Text.Trim
            ' sqlstr 是查询（select，sql查询语句_盘点 对 库存物品 的查询），为空时列出全部商品
            ' 或分类下拉框选中分类时的条件（位置排序 = 分类 ID）
            If sqlstr <> "" Then sqlstr = If(sqlstr.TrimStart().StartsWith("select", StringComparison.OrdinalIgnoreCase), " where id in (select 商品id from (" & sqlstr & "))", " where " & sqlstr) Else sqlstr = " where 1=1"
            ' Only ids are counted, to size the pager. An empty filter becomes " where 1=1" and a
            ' select statement is wrapped as id in (select 商品id from (...)). Any other text is
            ' used as a raw condition.
            Dim inventoryTableSource As DataTable = SqlMgr.GetDataTable("select  id  from " & m1_strTableName & sqlstr & " ")
            ' Ceiling division is done by hand. 45 rows at 20 per page gives 45\20 = 2, plus 1 for
            ' remainder 5, so 3. 40 rows gives 2, and 15 rows gives 0, which is raised to 1.
            inventoryPageCount = inventoryTableSource.Rows.Count \ nPageSize
            If inventoryPageCount = 0 Then inventoryPageCount = 1
            If inventoryTableSource.Rows.Count > nPageSize Then
                Dim iyu As Integer = 0
                iyu = inventoryTableSource.Rows.Count Mod nPageSize
                If iyu > 0 Then
                    inventoryPageCount = inventoryPageCount + 1
                End If
            End If
            inventoryMeterCount = inventoryTableSource.Rows.Count

            ' The page index is raised to 1 if zero or negative. It is written back with the page
            ' count so the pager fields match the label.
            m1_PageIndex = 库存盘点_页码
            If m1_PageIndex <= 0 Then m1_PageIndex = 1
            If inventoryPageCount <= 0 Then inventoryPageCount = 1
            库存盘点_页码 = m1_PageIndex : 库存盘点_总页数 = inventoryPageCount
            Label1盘点_页数统计.Text = m1_PageIndex & " / " & inventoryPageCount & "  共 " & inventoryMeterCount & " 条记录"
            '根据页大小及当前页索引 ，获取数据

            Dim qian As String = ""
            Dim hou As String = " top " & nPageSize

            ' qian selects the ids of all earlier pages; for page 3 at 20 per page it takes the
            ' top 40 ids.
            qian = " top " & nPageSize * (m1_PageIndex - 1) & "  id  from " & m1_strTableName & " "
            '分页未确定
            If sqlstr.Trim = " where 1=1" Then hou = ""
            ' Paging works by exclusion, and both queries order by Id descending. Page 3 at 20 per
            ' page drops the 40 highest ids and takes the next 20. Page 1 uses top 0 inside, so
            ' nothing is excluded. The " and " works because sqlstr always begins with a where
            ' clause.
            Dim sqlstrr As String = "select  " & hou & " *  from " & m1_strTableName & sqlstr & " and id not in (select  " & qian & sqlstr & " order by  Id Desc) order by  Id Desc"
            Me.sqlstrinventoryAllstr = sqlstrr
            Dim table As DataTable = SqlMgr.GetDataTable(sqlstrr)


            ' For an empty page nothing below runs, so the totals row is untouched and IsInventory
            ' stays False.
            If table.Rows.Count > 0 Then


                Dim row As DataRow
                Dim LinNum As Double = 0
                Dim LinNum2 As Double = 0

                Dim shangpingming_is_Cancellation As Integer = 0
                Dim bianma_is_Cancellation As String = ""
                Dim guige_is_Cancellation As String = ""
                Dim guige_unit_is_Cancellation As String = ""

                Dim pici_is As String
                Dim yuandanliangString2 As String
                Dim shijidanliangString3 As String
                Dim RepertoryNumber_two As String
                Dim UnitPrice As Double

                For Each row In table.Rows

                    ''获取商品ID，为了表示当行选择，设置背景色使用
                    shangpingming_is_Cancellation = 0
                    bianma_is_Cancellation = ""
                    guige_is_Cancellation = ""
                    guige_unit_is_Cancellation = ""
                    ' When g_factoryAsCust is "是", identity comes from the gg_xianzhong columns;
                    ' otherwise it comes from the plain product columns. The first value becomes
                    ' the Integer id bound for the lookups below. A non-numeric value ends the
                    ' load.
                    If SqlMgr.g_factoryAsCust = "是" Then
                        shangpingming_is_Cancellation = row("gg_xianzhongID").ToString
                        bianma_is_Cancellation = row("gg_xianzhongMing").ToString
                        guige_is_Cancellation = row("gg_xianzhongID2").ToString
                        guige_unit_is_Cancellation = row("gg_xianzhongID3").ToString

                    Else
                        shangpingming_is_Cancellation = row("shangpingming").ToString
                        bianma_is_Cancellation = row("xiaoshoudanwei").ToString
                        guige_is_Cancellation = row("guige").ToString
                        guige_unit_is_Cancellation = row("danwei").ToString
                    End If

                    pici_is = row("pici").ToString
                    yuandanliangString2 = row("yuandanliangString2").ToString
                    shijidanliangString3 = row("shijidanliangString3").ToString
                    RepertoryNumber_two = row("danjia").ToString
                    ' danjia text is summed into LinNum by implicit conversion. Text that does not
                    ' convert, including empty text, is skipped silently.
                    Try
                        LinNum += RepertoryNumber_two
                    Catch ex As Exception

                    End Try
                    UnitPrice = Nothing
                    ' cjj and jijiujia are assigned outside any Try, so a DBNull or non-numeric
                    ' value here aborts the load. Only the additions are guarded.
                    UnitPrice = row("cjj")
                    Try
                        sumAllKs += UnitPrice
                    Catch ex As Exception

                    End Try
                    sum2 = Nothing
                    sum2 = row("jijiujia")
                    Try
                        sumAllJs += sum2
                    Catch ex As Exception

                    End Try
                    Dim jizhou As String = row("jihuoriqi").ToString
                    Dim RepertoryNumber_String_is As String = row("shijidanliangString3").ToString
                    Try
                        LinNum2 += RepertoryNumber_String_is
                    Catch ex As Exception

                    End Try
                    Dim jishdujia As Double = Nothing
                    Try
                        ' The row amount is danjia × cjj; for example, "3" and 2.5 give 7.5. A
                        ' failed conversion counts as 0, so sum still advances.
                        jishdujia = RepertoryNumber_two * UnitPrice
                    Catch ex As Exception
                        jishdujia = 0
                    End Try
                    sum += jishdujia

                    Dim bumen_is As String = row("bumen").ToString
                    Dim strRepertoryNumber As String = "0"
                    Dim query_time_string As String = ""
                    Dim jihuo_is As String = "jihuoriqi"
                    ' In "零售" mode, single-ended date filters use guobie instead of jihuoriqi.
                    If SqlMgr.g_factoryAsCust = "零售" Then jihuo_is = "guobie"

                    Dim shangpingming As String = ""
                    Dim xianzhong_titleShang As String = ""
                    Dim gg_xianzhongpengfa_title1当行产地 As String = ""
                    Dim gg_xianzhongpengfa_product As String = ""
                    Dim gg_xianzhongMing2 As String = ""
                    Dim gg_xianzhongdanwei2 As String = ""

                    ' These six columns are read in order, so if one is missing, it and every
                    ' later one stay empty.
                    Try

                        shangpingming = row("gg_xianzhongMing").ToString
                        xianzhong_titleShang = row("gg_shangPingMing").ToString
                        gg_xianzhongpengfa_title1当行产地 = row("gg_xianzhongpengfa_title1").ToString
                        gg_xianzhongpengfa_product = row("gg_xianzhongpengfa_product").ToString
                        gg_xianzhongMing2 = row("gg_xianzhongMing2").ToString
                        gg_xianzhongdanwei2 = row("gg_xianzhongdanwei2").ToString
                    Catch ex As Exception

                    End Try

                    '获取开始日期期初数量
                    If DateTimePicker1盘点开始时间.Checked And DateTimePicker1盘点结束时间.Checked Then
                        ' The filter depends only on the pickers, so every row gets the same one.
                        ' With both pickers checked, it covers whole days on systemdatetime,
                        ' wrapped in 库存表库存日期字符.
                        query_time_string = " and systemdatetime Between " & 库存表库存日期字符 & Me.DateTimePicker1盘点开始时间.Value.Date.ToString(日期格式字符) & " 00:00:00" & 库存表库存日期字符 & " and " & 库存表库存日期字符 & Me.DateTimePicker1盘点结束时间.Value.Date.ToString(日期格式字符) & " 23:59:59" & 库存表库存日期字符
                    ElseIf DateTimePicker1盘点开始时间.Checked Then
                        query_time_string = " and " & jihuo_is & " >= " & 库存表库存日期字符 & Me.DateTimePicker1盘点开始时间.Value.Date.ToString(日期格式字符) & 库存表库存日期字符 & " "

                    ElseIf DateTimePicker1盘点结束时间.Checked Then
                        query_time_string = " and " & jihuo_is & " <= " & 库存表库存日期字符 & Me.DateTimePicker1盘点结束时间.Value.Date.ToString(日期格式字符) & 库存表库存日期字符 & " "

                    Else
                        ' With neither picker checked, the filter covers the current month: day 1
                        ' through one day before the next month's first day, i.e. the month's last
                        ' day.
                        query_time_string = " and systemdatetime Between " & 库存表库存日期字符 & New Date(Now.Year, Now.Month, 1).ToString(日期格式字符) & " 00:00:00" & 库存表库存日期字符 & " and " & 库存表库存日期字符 & New Date(Now.Year, Now.Month, 1).AddMonths(1).AddDays(-1).ToString(日期格式字符) & " 23:59:59" & 库存表库存日期字符

                    End If

                    ' Under the date filter, this finds a row whose id is not above the current
                    ' row's id. A non-empty shijidanliangString3 replaces "0", formatted with
                    ' 数量小数总位数字符. The string is then added into tValueCount6 by numeric conversion.
                    Dim table2 As DataTable = SqlMgr.GetDataTable(" select top 1 * from " & m1_strTableName & " where 1=1 " & query_time_string & " and  id<=" & shangpingming_is_Cancellation)

                    If table2.Rows.Count > 0 Then
                        If table2.Rows(0)("shijidanliangString3").ToString <> "" Then
                            '替换值
                            Dim isGuangDi As Double = table2.Rows(0)("shijidanliangString3").ToString
                            strRepertoryNumber = isGuangDi.ToString(数量小数总位数字符)
                        End If
                        tValueCount6 = tValueCount6 + strRepertoryNumber
                    End If

                    Dim strRepertoryNumber2 As String = "0"
                    ' This uses the same filter and bound as table2 but without top, and only the
                    ' first returned row is read. It feeds tValueCount4.
                    Dim Sqlld As String = "select  id, shijidanliangString3  ,shangpingming from " & m1_strTableName & " where 1=1 " & query_time_string & " and  id<=" & shangpingming_is_Cancellation

                    Dim table3 As DataTable = SqlMgr.GetDataTable(Sqlld)
                    If table3.Rows.Count > 0 Then
                        If table3.Rows(0)("shijidanliangString3").ToString <> "" Then
                            Dim isGuangDishijidanliang As Double = table3.Rows(0)("shijidanliangString3").ToString
                            strRepertoryNumber2 = isGuangDishijidanliang.ToString(数量小数总位数字符)
                        End If
                        tValueCount4 = tValueCount4 + strRepertoryNumber2
                    End If

                    '取日期，及上个月数量
                    Dim strRepertoryNumber3 As String = "0"
                    Dim jihuo_is2 As String = "systemdatetime"
                    If SqlMgr.g_factoryAsCust = "零售" Then jihuo_is2 = "jihuoriqi"

                    ' The lower bound is the start picker's date minus one month, used even when
                    ' that picker is unchecked. Ids must be strictly below the current id, and the
                    ' result feeds tValueCount.
                    Dim queryStr3 As String = "select  id, shangpingming ,shijidanliangString3  from " & m1_strTableName & " where " & jihuo_is2 & " >= " & 库存表库存日期字符 & Me.DateTimePicker1盘点开始时间.Value.Date.AddMonths(-1).ToString(日期格式字符) & 库存表库存日期字符 & " and  Id<" & shangpingming_is_Cancellation
                    Dim table4 = SqlMgr.GetDataTable(queryStr3)

                    If table4.Rows.Count > 0 Then

                        If table4.Rows(0)("shijidanliangString3").ToString <> "" Then
                            Dim isqccl As Double = table4.Rows(0)("shijidanliangString3").ToString
                            strRepertoryNumber3 = isqccl.ToString(数量小数总位数字符)
                        End If
                        tValueCount += strRepertoryNumber3

                    End If

                    ' Invoke runs the row-adding method on the form's thread. The arguments are
                    ' passed positionally, so their order must match OutStringValue. Val turns
                    ' non-numeric quantity text into 0 before formatting.
                    Me.Invoke(New OutStringValue(AddressOf 读取一行数据库存盘点合计), _
                                      shangpingming_is_Cancellation _
                                     , yuandanliangString2 _
                                     , pici_is _
                                     , shijidanliangString3 _
                                     , guige_unit_is_Cancellation _
                                     , bianma_is_Cancellation _
                                     , strRepertoryNumber3 _
                                     , strRepertoryNumber _
                                     , strRepertoryNumber2 _
                                     , Val(RepertoryNumber_two).ToString(数量小数总位数字符) _
                                     , Val(RepertoryNumber_String_is).ToString(数量小数总位数字符) _
                                     , guige_is_Cancellation _
                                     , UnitPrice _
                                     , sum2 _
                                     , jishdujia _
                                     , jizhou _
                                     , bumen_is _
                                     , shangpingming _
                                     , xianzhong_titleShang _
                                     , gg_xianzhongpengfa_title1当行产地 _
                                     , gg_xianzhongpengfa_product _
                                     , gg_xianzhongMing2 _
                                     , gg_xianzhongdanwei2)

                    ' Each row pauses 10 ms, so a 20-row page adds about 200 ms.
                    Thread.Sleep(10) ' 10毫秒
                Next

                ' This expects the totals grid to already have a first row; if it has none, the
                ' exception ends the load.
                Dim aRow As DataGridViewRow = DataGridView1库存盘点合计.Rows(0)

                ' check3–check5 get the three lookup totals. FJiJiuJia and JinE3 get the cjj and
                ' jijiujia totals in the amount format. jichushuliang and gg_xianzhongMing2 get
                ' the summed danjia and shijidanliangString3.
                aRow.Cells("check3").Value = tValueCount.ToString(数量小数总位数字符)
                aRow.Cells("check4").Value = tValueCount4.ToString(数量小数总位数字符)
                aRow.Cells("check5").Value = tValueCount6.ToString(数量小数总位数字符)

                aRow.Cells("FJiJiuJia").Value = sumAllKs.ToString(金额小数总位数字符)
                aRow.Cells("JinE3").Value = sumAllJs.ToString(金额小数总位数字符)
                aRow.Cells("jichushuliang").Value = CDbl(LinNum).ToString(数量小数总位数字符)

                aRow.Cells("gg_xianzhongMing2").Value = CDbl(LinNum2).ToString(数量小数总位数字符)

                aRow.Cells("gg_xianzhongMing3").Value = sum.ToString(金额小数总位数字符)


                aRow.DefaultCellStyle.BackColor = Color.FromArgb(227, 244, 255)
                aRow.DefaultCellStyle.Font = New Font("宋体", 9, FontStyle.Bold)
                aRow.DefaultCellStyle.ForeColor = Color.DodgerBlue
                ' IsInventory becomes True only after a non-empty page and its totals are shown.
                IsInventory = True
            End If

        Catch ex As Exception

            ' Errors are passed to All_ShouSuoMeiRiShuJu. Exit Sub then leaves IsInventory as set
            ' at the start.
            All_ShouSuoMeiRiShuJu(ex)
            Exit Sub
        End Try

    End Sub


End Class
