' Deletes the stock-in products chosen in the 入库商品列表 grid, together with their database records,
' and wires several small form event handlers. For each chosen product, 删除选中线程 takes a matching
' mode from 型号匹配方式 or from the row's 型号 cell. It may then remove related 入库商品记录 detail rows
' through 数据库操作, before deleting the 入库单 and 入库单详细信息备注 rows keyed by 产品编号 and removing the grid
' row. The other handlers save checkbox states with 修改注册表值, toggle the product picture column,
' fill new grid rows with an image, and open dialogs or a tutorial link. Most handlers log
' exceptions through 记录错误, while some ignore them silently.
Imports norrivan.公共
Imports norrivan.数据
Imports norrivan.图片

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Matching mode read by 删除选中线程. A value of 0 lets each row's 型号 cell decide: 国产型号 gives 1,
    ''' 非国产型号 gives 2, and any other text gives 0. Any non-zero value is used as the mode for every
    ''' row. Only modes 1 and 2 run a detail cleanup branch; all other values go straight to the
    ''' master deletes.
    ''' </summary>
    Private 型号匹配方式 As Integer

    ''' <summary>
    ''' There are two paths. With more than one selected row, each selection is processed and
    ''' removed in turn; with one row or none, only CurrentRow is handled. For each product the
    ''' order is detail cleanup, then the 入库单 and remark deletes, then grid removal, so the database
    ''' changes before the grid. An exception that reaches the outer Catch ends the whole method,
    ''' and products already processed stay deleted.
    ''' </summary>
    Sub 删除选中线程()
        Try

            Dim 选中行数 As Integer = 0              '编辑状态时，表示选中了多少行
            Dim 所有型号 As Integer = 0              '编辑状态时，表示所有行内商品的型号

            选中行数 = DataGridView1入库商品列表.SelectedRows.Count

            If 选中行数 > 1 Then                    '表示选择了多行

                Dim myID_序号 As String                  '表示要删除的这条记录的唯一标志

                ' The loop counts down from the last selected entry, so removing the processed row
                ' from the grid leaves the lower SelectedRows indexes pointing at rows not yet
                ' handled.
                For i = 选中行数 To 1 Step -1

                    ' A cell Value of Nothing makes .ToString throw. The outer Catch logs it, and
                    ' every remaining selected row is skipped.
                    myID_序号 = DataGridView1入库商品列表.SelectedRows.Item(i - 1).Cells("ID_序号").Value.ToString

                    If myID_序号.ToString <> "" Then

                        所有型号 = 0
                        ' For example, in mode 0 a row whose 型号 reads 非国产型号 gets 所有型号 = 2 and goes
                        ' through the confirmation branch below. A row with any other text keeps
                        ' 0, so only its master rows are deleted.
                        If 型号匹配方式 = 0 Then '删除选择的记录
                            If DataGridView1入库商品列表.SelectedRows.Item(i - 1).Cells("型号").Value.ToString = "国产型号" Then 所有型号 = 1
                            If DataGridView1入库商品列表.SelectedRows.Item(i - 1).Cells("型号").Value.ToString = "非国产型号" Then 所有型号 = 2
                        Else
                            所有型号 = 型号匹配方式
                        End If

                        Try

                            Dim 查询盘点单明细采购表 As System.Data.DataTable
                            If 所有型号 = 2 Then
                                ' Only the multi-row path asks here; the single-row mode-2 path
                                ' deletes without asking. Answering No skips the detail cleanup,
                                ' but the master deletes further down still run.
                                If MsgBox("按所选中的商品的非国产型号匹配，及非国产型号产品ID相同，产品分类不同，删除所有记录?", MsgBoxStyle.YesNo, "是否删除所有记录？") = MsgBoxResult.Yes Then
                                    查询盘点单明细采购表 = 数据库操作.查询数据表("select * from 入库单 where 产品编号 = " & myID_序号)
                                    If 查询盘点单明细采购表.Rows.Count > 0 Then
                                        Dim row As DataRow
                                        Dim 产品ID As Integer
                                        Dim 入库单ID As Integer


                                        ' Each 入库单 row's 入库单ID column goes into 产品ID and its ID
                                        ' column into 入库单ID. Assigning to the Integer variables
                                        ' converts the text, so non-numeric text throws into the
                                        ' Catch, which logs it and skips the rest of this cleanup.
                                        For Each row In 查询盘点单明细采购表.Rows
                                            产品ID = row("入库单ID").ToString
                                            入库单ID = row("ID").ToString
                                            Dim 查询盘点单明细采购表表2 As System.Data.DataTable
                                            查询盘点单明细采购表表2 = 数据库操作.查询数据表("select * from 入库商品记录 where 入库单ID = " & 产品ID)
                                            ' The lookup matches details by 入库单ID alone, but the
                                            ' delete also requires ID to equal the 入库单 row's ID.
                                            ' Only details that meet both conditions are removed.
                                            If 查询盘点单明细采购表表2.Rows.Count > 0 Then 数据库操作.执行SQL("delete  from 入库商品记录 where ID = " & 入库单ID & " and 入库单ID  = " & 产品ID)
                                        Next

                                    End If
                                End If
                            End If

                        Catch ex As Exception
                            记录错误(ex)
                        End Try


                        ' t1 is declared inside the loop with an initializer, so it restarts at
                        ' False for each product and one product's detail state never carries into
                        ' the next.
                        Dim t1 As Boolean = False

                        ' An error in this block is logged and execution falls through to the
                        ' master deletes, so a failed detail cleanup does not stop the 入库单 rows
                        ' from being removed.
                        Try

                            Dim 查询盘点单明细采购表 As System.Data.DataTable
                            If 所有型号 = 1 Then
                                查询盘点单明细采购表 = 数据库操作.查询数据表("select * from 入库单 where 产品编号 = " & myID_序号)
                                If 查询盘点单明细采购表.Rows.Count > 0 Then
                                    Dim row As DataRow
                                    Dim 产品ID As Integer
                                    Dim 入库单ID As Integer


                                    ' t1 becomes True once any 入库单 row has details and stays
                                    ' True. An empty result leaves it False.
                                    For Each row In 查询盘点单明细采购表.Rows
                                        产品ID = row("入库单ID").ToString
                                        入库单ID = row("ID").ToString
                                        Dim 查询盘点单明细采购表表2 As System.Data.DataTable
                                        查询盘点单明细采购表表2 = 数据库操作.查询数据表("select * from 入库商品记录 where ID = " & 入库单ID & " and 入库单ID  = " & 产品ID)
                                        If 查询盘点单明细采购表表2.Rows.Count > 0 OrElse t1 Then
                                            t1 = True
                                        Else
                                            t1 = False
                                        End If
                                    Next

                                End If

                                ' For example, if three 入库单 rows are found and only the second has
                                ' matching details, t1 goes False, True, True and the prompt
                                ' appears. If 入库单 returned no rows, t1 stays False and the Else
                                ' branch runs.
                                If t1 = True Then
                                    If MsgBox("按所选中的商品的国产型号匹配，及国产型号相同，产品分类不同，是否同时删除有关联的所有记录?", MsgBoxStyle.YesNo, "是否删除所有记录？") = MsgBoxResult.Yes Then
                                        If 查询盘点单明细采购表.Rows.Count > 0 Then
                                            Dim row As DataRow
                                            Dim 产品ID As Integer
                                            Dim 入库单ID As Integer


                                            ' This pass reuses the 入库单 table from the first pass.
                                            ' It re-queries each pair with the same ID and 入库单ID
                                            ' filter before deleting, so a delete is only sent for
                                            ' details the query found.
                                            For Each row In 查询盘点单明细采购表.Rows
                                                产品ID = row("入库单ID").ToString
                                                入库单ID = row("ID").ToString
                                                Dim 查询盘点单明细采购表表2 As System.Data.DataTable
                                                查询盘点单明细采购表表2 = 数据库操作.查询数据表("select * from 入库商品记录 where ID = " & 入库单ID & " and 入库单ID  = " & 产品ID)
                                                If 查询盘点单明细采购表表2.Rows.Count > 0 Then
                                                    数据库操作.执行SQL("delete  from 入库商品记录 where ID = " & 入库单ID & " and 入库单ID  = " & 产品ID)

                                                End If
                                            Next
                                        End If

                                    End If
                                Else
                                    ' Exit Sub leaves the whole method, not just this row. Later
                                    ' selected rows are not processed, while rows handled earlier
                                    ' in the loop stay deleted from both the database and the
                                    ' grid.
                                    MsgBox("注意：将主表删除前需要先删除明细记录")
                                    Exit Sub
                                End If

                            End If

                        Catch ex As Exception
                            记录错误(ex)
                        End Try

                        数据库操作.执行SQL("delete from 入库单 where 产品编号 = " & myID_序号)
                        数据库操作.执行SQL("delete from 入库单详细信息备注 where 产品编号 = " & myID_序号)
                        ' The grid index is read from SelectedRows before the row is removed. The
                        ' two master deletes above run even when no detail rows existed.
                        DataGridView1入库商品列表.Rows.RemoveAt(DataGridView1入库商品列表.SelectedRows.Item(i - 1).Index)
                    End If

                Next

            Else                                                    '删除光标当前选择的行

                ' This variable is an Integer, unlike the String in the multi-row path, so the
                ' cell text is converted on assignment. A non-numeric value throws into the outer
                ' Catch before anything is deleted.
                Dim myID_序号 As Integer                  '表示要删除的这条记录的唯一标志

                ' With no current row, CurrentRow is Nothing and this access throws, which the
                ' outer Catch logs.
                myID_序号 = DataGridView1入库商品列表.CurrentRow.Cells("ID_序号").Value.ToString

                Dim 表示是否国产 As Integer = 0
                If 型号匹配方式 = 0 Then
                    If CStr(DataGridView1入库商品列表.CurrentRow.Cells("型号").Value.ToString) = "国产型号" Then 表示是否国产 = 1
                    If CStr(DataGridView1入库商品列表.CurrentRow.Cells("型号").Value.ToString) = "非国产型号" Then 表示是否国产 = 2
                Else
                    表示是否国产 = 型号匹配方式
                End If

                '---------------------------------------------------

                Try

                    Dim 查询盘点单明细采购表 As System.Data.DataTable
                    ' This runs the same detail cleanup as mode 2 in the multi-row path, but
                    ' without a confirmation prompt.
                    If 表示是否国产 = 2 Then
                        查询盘点单明细采购表 = 数据库操作.查询数据表("select * from 入库单 where 产品编号 = " & myID_序号)
                        If 查询盘点单明细采购表.Rows.Count > 0 Then
                            Dim row As DataRow
                            Dim 产品ID As Integer
                            Dim 入库单ID As Integer
                            For Each row In 查询盘点单明细采购表.Rows
                                产品ID = row("入库单ID").ToString
                                入库单ID = row("ID").ToString

                                Dim 查询盘点单明细采购表表2 As System.Data.DataTable
                                查询盘点单明细采购表表2 = 数据库操作.查询数据表("select * from 入库商品记录 where 入库单ID = " & 产品ID)
                                If 查询盘点单明细采购表表2.Rows.Count > 0 Then 数据库操作.执行SQL("delete  from 入库商品记录 where ID = " & 入库单ID & " and 入库单ID  = " & 产品ID)
                            Next

                        End If
                    End If
                Catch ex As Exception
                    记录错误(ex)
                End Try

                Dim t1 As Boolean = False
                Try

                    Dim 查询盘点单明细采购表 As System.Data.DataTable
                    If 表示是否国产 = 1 Then
                        查询盘点单明细采购表 = 数据库操作.查询数据表("select * from 入库单 where 产品编号 = " & myID_序号)
                        If 查询盘点单明细采购表.Rows.Count > 0 Then
                            Dim row As DataRow
                            Dim 产品ID As Integer
                            Dim 入库单ID As Integer
                            ' As in the multi-row branch, any row's details make t1 True.
                            For Each row In 查询盘点单明细采购表.Rows
                                产品ID = row("入库单ID").ToString
                                入库单ID = row("ID").ToString
                                Dim 查询盘点单明细采购表表2 As System.Data.DataTable
                                查询盘点单明细采购表表2 = 数据库操作.查询数据表("select * from 入库商品记录 where ID = " & 入库单ID & " and 入库单ID  = " & 产品ID)
                                If 查询盘点单明细采购表表2.Rows.Count > 0 OrElse t1 Then
                                    t1 = True
                                Else
                                    t1 = False
                                End If
                            Next

                        End If

                        ' Unlike the multi-row path, a True t1 deletes the matching details
                        ' without asking.
                        If t1 = True Then
                            If 查询盘点单明细采购表.Rows.Count > 0 Then
                                Dim row As DataRow
                                Dim 产品ID As Integer
                                Dim 入库单ID As Integer
                                For Each row In 查询盘点单明细采购表.Rows

                                    产品ID = row("入库单ID").ToString
                                    入库单ID = row("ID").ToString
                                    Dim 查询盘点单明细采购表表2 As System.Data.DataTable
                                    查询盘点单明细采购表表2 = 数据库操作.查询数据表("select * from 入库商品记录 where ID = " & 入库单ID & " and 入库单ID  = " & 产品ID)
                                    If 查询盘点单明细采购表表2.Rows.Count > 0 Then 数据库操作.执行SQL("delete  from 入库商品记录 where ID = " & 入库单ID & " and 入库单ID  = " & 产品ID)
                                Next
                            End If

                        Else
                            ' Here Exit Sub only skips this row's master deletes and grid removal,
                            ' since no other rows are pending.
                            MsgBox("注意：将主表删除前需要先删除明细记录")
                            Exit Sub
                        End If


                    End If

                Catch ex As Exception
                    记录错误(ex)
                End Try


                数据库操作.执行SQL("delete from 入库单 where 产品编号 = " & myID_序号)
                数据库操作.执行SQL("delete from 入库单详细信息备注 where 产品编号 = " & myID_序号)

                DataGridView1入库商品列表.Rows.RemoveAt(DataGridView1入库商品列表.CurrentRow.Index)

            End If

        Catch ex As Exception
            记录错误(ex)
        End Try

    End Sub



    ''' <summary>
    ''' Double-clicking any cell in the 库存报警 grid runs DataGridView1库存报警查看 with Nothing for both
    ''' arguments. Any failure is ignored.
    ''' </summary>
    Private Sub 库存状态_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1库存报警.CellDoubleClick
        Try
            Call DataGridView1库存报警查看(Nothing, Nothing)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The totals width is recomputed on every tab change, and the picture checkbox is shown only
    ''' while TabPage1按商品方式查看 is selected.
    ''' </summary>
    Private Sub TabControl1入库选项卡_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1入库选项卡.SelectedIndexChanged
        Try
            Call 入库合计宽度()
            CheckBox1显示产品图片.Visible = False
            If TabControl1入库选项卡.SelectedTab Is TabPage1按商品方式查看 Then CheckBox1显示产品图片.Visible = True

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves the checked state as "True" or "False" under the 复选框 section, keyed by the control's
    ''' name.
    ''' </summary>
    Private Sub CheckBox1出入库_同时导出详细数据_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1出入库_同时导出详细数据.Click
        Try
            修改注册表值("复选框", "CheckBox1出入库_同时导出详细数据", CStr(CheckBox1出入库_同时导出详细数据.Checked), 注册表备注)
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The choice is saved first. Then the picture column is toggled in both the list grid and its
    ''' totals grid, so the two grids stay aligned.
    ''' </summary>
    Private Sub CheckBox1显示产品图片_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1显示产品图片.Click
        Try
            修改注册表值("复选框", "CheckBox1显示产品图片", CStr(CheckBox1显示产品图片.Checked), 注册表备注)
            If CheckBox1显示产品图片.Checked = True Then
                DataGridView1入库商品列表.Columns("Column3").Visible = True
                ' RowTemplate only shapes rows created afterwards, so existing rows keep their
                ' current height.
                DataGridView1入库商品列表.RowTemplate.Height = 100
                DataGridView1入库商品列表_合计.Columns("ColumnH3").Visible = True
            Else
                DataGridView1入库商品列表.Columns("Column3").Visible = False
                DataGridView1入库商品列表.RowTemplate.Height = 23
                DataGridView1入库商品列表_合计.Columns("ColumnH3").Visible = False
            End If

        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub


    Private Sub DataGridView1_入库_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1入库商品列表.CellFormatting
        Try

        Catch ex As Exception
            记录错误(ex)

        End Try
    End Sub


    ''' <summary>
    ''' Both 包含子分类 checkboxes write the same key, so the stored value comes from whichever one was
    ''' clicked last. sender is read late-bound, so the handler relies on it exposing CheckState.
    ''' </summary>
    Private Sub CheckBox1盘点_包含子分类_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1盘点_包含子分类.Click, CheckBox1报警_包含子分类.Click
        Try
            修改注册表值("复选框", "CheckBox1包含子分类", CStr(sender.CheckState), 注册表备注)
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Puts the image from 创建个新图片 into column index 3 of every newly added row. There is one call
    ''' per batch, so all rows in a batch share the same Image reference. Errors are ignored, and
    ''' those cells stay as they were.
    ''' </summary>
    Private Sub DataGridView1入库商品列表_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView1入库商品列表.RowsAdded
        Try
            Dim OriginalImage As Image = 创建个新图片()
            For r As Integer = e.RowIndex To e.RowIndex + e.RowCount - 1
                DataGridView1入库商品列表.Rows(r).Cells(3).Value = OriginalImage
            Next
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Opens the tutorial address through 网络连接. Any failure is silently ignored.
    ''' </summary>
    Private Sub ToolStripStatusLabel1使用教程_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1使用教程.Click
        Try
            网络连接(使用教程网址)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Shows the invoice record form modally, so the code here waits until that form closes.
    ''' </summary>
    Private Sub 发票记录管理ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 发票记录管理ToolStripMenuItem.Click
        Try
            Dim Form2_发票记录窗体 As New Form2_发票记录
            Form2_发票记录窗体.ShowDialog()
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the custom fee form modally unless 自定义费用启用状态 holds exactly the not-enabled text. Any
    ''' other value, including an unexpected one, lets the form open.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自定义费用ToolStripMenuItem.Click
        Try
            If 自定义费用启用状态 = "自定义费用(未启用)" Then Exit Sub
            Dim F As New Form_自定义费用
            F.ShowDialog()
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub


End Class
