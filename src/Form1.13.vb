Imports System.Management
Imports Microsoft.Win32 
Imports SODBCMSG.访问字符串函数
Imports System.Drawing.Printing
Imports System.Drawing.Text
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the inbound or outbound orders selected in DataGridView1入库, adjusting 表单明细 stock
    ''' before removing the detail rows and the grid rows. When more than one row is selected, each
    ''' order is handled in a loop with per-order prompts. Otherwise only the current row is
    ''' handled, with a shorter path in which a "No" answer exits the whole method.
    ''' </summary>
    Public Sub 删除选中订单线程()
        Try
            ' The selection count picks the path: above 1 loops over the selection; 0 or 1 acts on
            ' CurrentRow alone.
            Dim ZiMuNum = DataGridView1入库.SelectedRows.Count
            If ZiMuNum > 1 Then
                ' Walks the selection from last to first, so each RemoveAt at the end of an
                ' iteration leaves the lower positions still to be visited in place. With 3 rows
                ' selected, positions 2, 1 and 0 are handled in that order.
                For p As Integer = ZiMuNum To 1 Step -1
                    Dim cz9080 = DataGridView1入库.SelectedRows(p - 1).Cells("内部单号").Value.ToString()
                    ' A row whose 内部单号 is blank is skipped without any prompt, stock change or
                    ' deletion.
                    If cz9080.ToString = "" Then
                        Continue For
                    End If
                    ' The order's 制单时间 bounds the 生产表 lookup below, which only looks at records
                    ' made before this order.
                    Dim shijian9080 As DateTime = DataGridView1入库.SelectedRows(p - 1).Cells("制单时间").Value

                    ' Lx9080 is 1 for inbound, 2 for outbound and stays 0 otherwise. A non-zero
                    ' 单据类型选项 overrides the grid's 单据类型 text. With 0, neither branch adjusts stock
                    ' and the order's details are still deleted at the end of the iteration.
                    Dim Lx9080 As Integer = 0
                    If 单据类型选项 = 0 Then
                        If DataGridView1入库.SelectedRows(p - 1).Cells("单据类型").Value.ToString() = "入库单" Then Lx9080 = 1
                        If DataGridView1入库.SelectedRows(p - 1).Cells("单据类型").Value.ToString() = "出库单" Then Lx9080 = 2
                    Else
                        Lx9080 = 单据类型选项
                    End If
                    Try
                        If Lx9080 = 2 Then
                            ' Asks once per outbound order. "No" moves on to the next selected row
                            ' and leaves that order untouched.
                            If MsgBox("是否删除选定的出库单，这将恢复库存，同时将这些单子的生产数量减少？", vbYesNo, "正在执行") = vbYes Then
                                Dim dt2 = NDBC访问数据库.默认库.查询("select * from 出库明细 where 出库单号=" & cz9080)
                                If dt2.Rows.Count > 0 Then
                                    For Each r As DataRow In dt2.Rows
                                        Dim sku9080 = CInt(r("SKU").ToString)
                                        Dim shuliang9080 = CInt(r("出库数量").ToString)
                                        Dim dt3 = NDBC访问数据库.默认库.查询("select * from 表单明细 where SKU=" & sku9080)
                                        If dt3.Rows.Count > 0 Then
                                            ' Each outbound line puts its 出库数量 back into 表单明细
                                            ' stock, but only when that SKU has a 表单明细 row. For
                                            ' example, 5 shipped of SKU 12 adds 5 to SKU 12's
                                            ' 库存数量.
                                            NDBC访问数据库.默认库.执行("update 表单明细 set 库存数量=库存数量+" & shuliang9080 & " where 2=2 and [SKU]=" & sku9080)
                                        End If
                                        ' Finds the latest 生产表 record for this SKU with a positive
                                        ' 生产数量 that was made before the order. Rows come back
                                        ' newest first, so Rows(0) is the one used.
                                        Dim youxiao_sql9080 = "select 生产数量,制单时间 from 生产表 where 生产数量>0 and SKU=" & sku9080 & " and 制单时间<#" & shijian9080.ToString("yyyy-MM-dd HH:mm:ss") & "# order by 制单时间 desc"
                                        ' Date literals differ by backend: the default text wraps
                                        ' the time in # delimiters, and MySQL needs it quoted as a
                                        ' string.
                                        If NDBC访问数据库.默认库.数据库类型 = "MySQL" Then youxiao_sql9080 = "select 生产数量,制单时间 from 生产表 where 生产数量>0 and SKU=" & sku9080 & " and 制单时间<'" & shijian9080.ToString("yyyy-MM-dd HH:mm:ss") & "' order by 制单时间 desc"

                                        Dim dt4 = NDBC访问数据库.默认库.查询(youxiao_sql9080)
                                        If dt4.Rows.Count > 0 Then
                                            Dim gengxin_sql9080 As String = "" & dt4.Rows(0)("")
                                            If NDBC访问数据库.默认库.数据库类型 = "MySQL" Then gengxin_sql9080 = "" & dt4.Rows(0)("")
                                            NDBC访问数据库.默认库.执行(gengxin_sql9080)
                                        Else
                                            Dim dt6 = NDBC访问数据库.默认库.查询("" & sku9080)
                                            Dim mingcheng9080 As String = ""
                                            If dt6.Rows.Count > 0 Then mingcheng9080 = CStr(dt6.Rows(0)(""))
                                            Dim charu_sql9080 = "" & sku9080 & "" & mingcheng9080 & "" & shijian9080.ToString("yyyy-MM-dd HH:mm:ss") & ""
                                            If NDBC访问数据库.默认库.数据库类型 = "MySQL" Then charu_sql9080 = "" & sku9080 & "" & mingcheng9080 & "" & shijian9080.ToString("yyyy-MM-dd HH:mm:ss") & ""
                                            NDBC访问数据库.默认库.执行(charu_sql9080)
                                        End If
                                    Next
                                End If
                            Else
                                Continue For
                            End If
                        End If
                    Catch ex As Exception
                        SendNewDebugMsg(ex)
                        Continue For
                    End Try
                    ' cunzai9080 becomes True when the per-line lookup returns rows for at least
                    ' one inbound line. That decides between the stock-reducing prompt and the
                    ' delete-only prompt.
                    Dim cunzai9080 = False
                    Try
                        If Lx9080 = 1 Then
                            Dim dt1 = NDBC访问数据库.默认库.查询("select * from 入库明细 where 入库单号=" & cz9080)
                            ' Unlike the single-row path, an inbound order with no detail rows
                            ' leaves cunzai9080 False here, so it reaches the delete-only prompt.
                            If dt1.Rows.Count > 0 Then
                                For Each r As DataRow In dt1.Rows
                                    Dim sku9080 = CInt(r("SKU").ToString)
                                    Dim shuliang9080 = CInt(r("入库数量").ToString)
                                    Dim dt5 = NDBC访问数据库.默认库.查询("" & shuliang9080 & "" & sku9080)
                                    If dt5.Rows.Count > 0 Then
                                        cunzai9080 = True
                                    End If
                                Next

                            End If
                            If cunzai9080 Then
                                If MsgBox("是否删除选定的入库单，这将减少库存，同时将这些单子的生产数量减少？", vbYesNo, "正在执行") = vbYes Then
                                    If dt1.Rows.Count > 0 Then
                                        For Each r As DataRow In dt1.Rows
                                            Dim sku9080 = CInt(r("SKU").ToString)
                                            Dim shuliang9080 = CInt(r("入库数量").ToString)
                                            Dim dt2 = NDBC访问数据库.默认库.查询("" & shuliang9080 & "" & sku9080)
                                            ' Reverses the inbound quantity for the line. For
                                            ' example, 8 received of SKU 3 subtracts 8 from SKU
                                            ' 3's 库存数量 when the lookup returned rows.
                                            If dt2.Rows.Count > 0 Then NDBC访问数据库.默认库.执行("update 表单明细 set 库存数量=库存数量-" & shuliang9080 & " where 2=2 and [SKU]=" & sku9080)
                                            Dim youxiao_sql9080 = "select 生产数量,制单时间 from 生产表 where 生产数量>0 and SKU=" & sku9080 & " and 制单时间<#" & shijian9080.ToString("yyyy-MM-dd HH:mm:ss") & "# order by 制单时间 desc"
                                            If NDBC访问数据库.默认库.数据库类型 = "MySQL" Then youxiao_sql9080 = "select 生产数量,制单时间 from 生产表 where 生产数量>0 and SKU=" & sku9080 & " and 制单时间<'" & shijian9080.ToString("yyyy-MM-dd HH:mm:ss") & "' order by 制单时间 desc"
                                            Dim dt3 = NDBC访问数据库.默认库.查询(youxiao_sql9080)
                                            If dt3.Rows.Count > 0 Then
                                                Dim gengxin_sql9080 As String = "" & dt3.Rows(0)("")
                                                If NDBC访问数据库.默认库.数据库类型 = "MySQL" Then gengxin_sql9080 = "" & dt3.Rows(0)("")
                                                NDBC访问数据库.默认库.执行(gengxin_sql9080)
                                            Else
                                                Dim dt6 = NDBC访问数据库.默认库.查询("" & sku9080)
                                                Dim mingcheng9080 As String = ""
                                                If dt6.Rows.Count > 0 Then mingcheng9080 = CStr(dt6.Rows(0)(""))
                                                Dim charu_sql9080 = "" & sku9080 & "" & mingcheng9080 & "" & shijian9080.ToString("yyyy-MM-dd HH:mm:ss") & ""
                                                If NDBC访问数据库.默认库.数据库类型 = "MySQL" Then charu_sql9080 = "" & sku9080 & "" & mingcheng9080 & "" & shijian9080.ToString("yyyy-MM-dd HH:mm:ss") & ""
                                                NDBC访问数据库.默认库.执行(charu_sql9080)
                                            End If
                                        Next
                                    End If
                                Else
                                    Continue For
                                End If
                            Else
                                ' Delete-only branch: the detail rows go without touching stock.
                                ' The prompt says every SKU on the order has already been shipped
                                ' out since.
                                If MsgBox("删除选定的入库单吗？不影响库存，因为这个单子下面所有SKU这之后已经发出去了。仅仅把这些入库单子删掉。", vbYesNo, "正在执行") = vbYes Then
                                    NDBC访问数据库.默认库.执行("delete from 入库明细 where 入库单号=" & cz9080)
                                Else
                                    Continue For
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        SendNewDebugMsg(ex)
                    End Try

                    ' Both detail tables are cleared by the same number, because a given order is
                    ' either inbound or outbound. The order's own row in the grid goes last.
                    NDBC访问数据库.默认库.执行("delete from 入库明细 where 入库单号=" & cz9080)
                    NDBC访问数据库.默认库.执行("delete from 出库明细 where 出库单号=" & cz9080)
                    ' RemoveAt uses the grid index of the selected row. That shrinks SelectedRows,
                    ' which the backward loop depends on.
                    DataGridView1入库.Rows.RemoveAt(DataGridView1入库.SelectedRows(p - 1).Index)
                Next
            Else
                ' Here the number is converted with CInt, so a blank or non-numeric 内部单号 throws
                ' and ends in the outer Catch without deleting anything.
                Dim cz9080 As Integer = CInt(DataGridView1入库.CurrentRow.Cells("内部单号").Value.ToString())
                Dim Lx9080 As Integer = 0
                If 单据类型选项 = 0 Then
                    If DataGridView1入库.CurrentRow.Cells("单据类型").Value.ToString() = "入库单" Then Lx9080 = 1
                    If DataGridView1入库.CurrentRow.Cells("单据类型").Value.ToString() = "出库单" Then Lx9080 = 2
                Else
                    Lx9080 = 单据类型选项
                End If
                Try
                    ' The single-row outbound path restores 表单明细 stock but does not touch 生产表,
                    ' unlike the multi-row path.
                    If Lx9080 = 2 Then
                        If MsgBox("是否删除选定的出库单，这将恢复库存，同时将这些单子的生产数量减少？", vbYesNo, "正在执行") = vbYes Then
                            Dim dt2 = NDBC访问数据库.默认库.查询("select * from 出库明细 where 出库单号=" & cz9080)
                            If dt2.Rows.Count > 0 Then
                                For Each r As DataRow In dt2.Rows
                                    Dim sku9080 = CInt(r("SKU").ToString)
                                    Dim shuliang9080 = CInt(r("出库数量").ToString)
                                    Dim dt3 = NDBC访问数据库.默认库.查询("select * from 表单明细 where SKU=" & sku9080)
                                    If dt3.Rows.Count > 0 Then
                                        NDBC访问数据库.默认库.执行("update 表单明细 set 库存数量=库存数量+" & shuliang9080 & " where 2=2 and [SKU]=" & sku9080)
                                    End If
                                Next
                            End If
                        Else
                            ' Declining here leaves the method entirely, so nothing is deleted.
                            Exit Sub
                        End If
                    End If
                Catch ex As Exception
                    ' After a reported error, execution falls through to the deletes at the end,
                    ' so the order is removed even if its stock was only partly restored.
                    SendNewDebugMsg(ex)
                End Try


                Dim cunzai9080 = False
                Try
                    If Lx9080 = 1 Then
                        Dim dt1 = NDBC访问数据库.默认库.查询("select * from 入库明细 where 入库单号=" & cz9080)

                        If dt1.Rows.Count > 0 Then
                            For Each r As DataRow In dt1.Rows
                                Dim sku9080 = CInt(r("SKU").ToString)
                                Dim shuliang9080 = CInt(r("入库数量").ToString)
                                Dim dt5 = NDBC访问数据库.默认库.查询("" & shuliang9080 & "" & sku9080)
                                If dt5.Rows.Count > 0 Then
                                    cunzai9080 = True
                                End If
                            Next
                        Else
                            ' An inbound order with no detail rows is treated as stock-affecting.
                            ' It gets the stock-reducing prompt, which then finds no lines to
                            ' reverse.
                            cunzai9080 = True
                        End If

                        If cunzai9080 Then
                            If MsgBox("是否删除选定的入库单，这将减少库存，同时将这些单子的生产数量减少？", vbYesNo, "正在执行") = vbYes Then
                                If dt1.Rows.Count > 0 Then
                                    For Each r As DataRow In dt1.Rows
                                        Dim sku9080 = CInt(r("SKU").ToString)
                                        Dim shuliang9080 = CInt(r("入库数量").ToString)
                                        Dim dt2 = NDBC访问数据库.默认库.查询("" & shuliang9080 & "" & sku9080)
                                        ' Subtracts each line's 入库数量 from stock only when the
                                        ' per-line lookup returns rows. The 生产表 step from the
                                        ' multi-row path is not repeated here.
                                        If dt2.Rows.Count > 0 Then NDBC访问数据库.默认库.执行("update 表单明细 set 库存数量=库存数量-" & shuliang9080 & " where 2=2 and [SKU]=" & sku9080)
                                    Next
                                End If
                            Else
                                Exit Sub
                            End If
                        Else
                            ' Delete-only confirmation for a single inbound order whose lines all
                            ' returned no rows in the lookup above.
                            If MsgBox("删除选定的入库单吗？不影响库存，因为这个单子下面所有SKU这之后已经发出去了。仅仅把这些入库单子删掉。", vbYesNo, "正在执行") = vbYes Then
                                NDBC访问数据库.默认库.执行("delete from 入库明细 where 入库单号=" & cz9080)
                            Else
                                Exit Sub
                            End If
                        End If
                    End If
                Catch ex As Exception
                    SendNewDebugMsg(ex)
                End Try
                ' Reached after any confirmed branch, after a caught error, or when Lx9080 is 0.
                ' Both detail tables are cleared for this number.
                NDBC访问数据库.默认库.执行("delete from 入库明细 where 入库单号=" & cz9080)
                NDBC访问数据库.默认库.执行("delete from 出库明细 where 出库单号=" & cz9080)
                ' Removes the first selected grid row rather than CurrentRow. The two are normally
                ' the same row when at most one row is selected.
                DataGridView1入库.Rows.RemoveAt(DataGridView1入库.SelectedRows(0).Index)
            End If

        Catch ex As Exception
            ' Any exception not caught by the inner handlers, including a failed CInt or a missing
            ' cell value, is reported here, and the remaining rows are left unprocessed.
            SendNewDebugMsg(ex)
        End Try
    End Sub
End Class
