' Handles editing of the detail grid on the 入库单 form. When a y7七e8 or y3济1 cell is entered, it
' remembers the old value and opens the cell for editing. When editing ends, it refills blank
' cells with defaults, recomputes that row's y7YYY6 and xje但总额 from y24原kc, the quantity and the
' price according to 状态, then adds up all rows into TextBox1数量 and TextBox1总额. Both handlers share
' 修改前的值, which CellEnter must set before CellEndEdit can restore it. Errors are either ignored or
' passed to 公用.公用模块.记录错误, so one bad cell does not stop later blocks.
Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

    Dim juBZb2vCtn As Boolean
    ''' <summary>
    ''' Cleared on every CellEnter and then filled only for y7七e8 and y3济1 cells; CellEndEdit writes
    ''' it back when such a cell is left blank.
    ''' </summary>
    Dim 修改前的值 As String '保存修改前
    ''' <summary>
    ''' Neither handler assigns this flag; CellEndEdit only reads it.
    ''' </summary>
    Dim 暂停计算 As Boolean
    '===查看详细

#Region "改单元格内容 ==========产品代码"
    ''' <summary>
    ''' Entering any column other than y846 hides Panel1自动查询产品. When 查看详细 is False, entering y7七e8
    ''' or y3济1 saves the prior value and puts the cell straight into edit mode with its text
    ''' selected.
    ''' </summary>
    Private Sub EditTextBox_KeyPress(ByVal Sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        Try
            If Not (DataGridView1.Columns(e.ColumnIndex).Name = "y846") Then
                Panel1自动查询产品.Visible = False
            End If
            修改前的值 = ""
            If 查看详细 = False Then
                If DataGridView1.Columns(e.ColumnIndex).Name = "y7七e8" Or DataGridView1.Columns(e.ColumnIndex).Name = "y3济1" Then
                    修改前的值 = DataGridView1.CurrentCell.Value
                    DataGridView1.CurrentCell.Selected = True
                    DataGridView1.BeginEdit(True)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs after every committed cell edit. The first block acts only on y7七e8 and y3济1, while the
    ''' line and total blocks act on any column except y846.
    ''' </summary>
    Private Sub EditTextBox_KeyPress2(ByVal sender As Object, ByVal o As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit

        Try
            Try
                If DataGridView1.Columns(o.ColumnIndex).Name = "y7七e8" Or DataGridView1.Columns(o.ColumnIndex).Name = "y3济1" Then
                    Try
                        ' A row with no y846 value gets the placeholders "自动入库" and "1", and the
                        ' handler exits, so no totals are recomputed.
                        If DataGridView1.CurrentRow.Cells("y846").Value Is Nothing Then

                            DataGridView1.CurrentRow.Cells("y7七e8").Value = "自动入库"
                            DataGridView1.CurrentRow.Cells("y3济1").Value = "1"
                            Exit Sub
                        Else
                            ' Blanking the edited cell reverts it to the value saved on CellEnter;
                            ' after that, either field that is still blank falls back to its
                            ' default.
                            If DataGridView1.CurrentCell.Value.ToString.Trim = "" Then
                                DataGridView1.CurrentCell.Value = 修改前的值
                            End If
                            If DataGridView1.CurrentRow.Cells("y7七e8").Value.ToString.Trim = "" Then
                                DataGridView1.CurrentRow.Cells("y7七e8").Value = "自动入库"
                            End If
                            If DataGridView1.CurrentRow.Cells("y3济1").Value.ToString.Trim = "" Then
                                DataGridView1.CurrentRow.Cells("y3济1").Value = "1"
                            End If

                        End If
                    Catch ex As Exception

                        ' Reached when a Nothing cell value makes ToString throw. The row is reset
                        ' and the first selected row is removed; if no row is selected,
                        ' SelectedRows(0) throws and the outer catch logs it.
                        DataGridView1.CurrentRow.Cells("y7七e8").Value = ""
                        DataGridView1.CurrentRow.Cells("y3济1").Value = "1"
                        DataGridView1.Rows.RemoveAt(DataGridView1.SelectedRows(0).Index)
                    End Try
                    '===原来默认码 提示编号

                    If DataGridView1.CurrentRow.Cells("y1库位").Value Is Nothing Then
                        MsgBox("输入不存在！")
                        DataGridView1.CurrentRow.Cells("y7七e8").Value = "自动入库"
                        DataGridView1.CurrentRow.Cells("y3济1").Value = "1"
                        读取商品信息("")
                        Exit Sub
                    End If


                End If
            Catch ex As Exception
                公用.公用模块.记录错误(ex)
            End Try
            '数量

            Try

                ' While 暂停计算 is True, both the line and total recalculations are skipped.
                If 暂停计算 = False Then
                    ' Line calculation is skipped when the edited column is y846, when the row has
                    ' no y846, or when the y7七e8 quantity is blank or still the placeholder.
                    If Not (DataGridView1.Columns(o.ColumnIndex).Name = "y846" OrElse DataGridView1.CurrentRow.Cells("y846").Value Is Nothing OrElse DataGridView1.CurrentRow.Cells("y846").Value.ToString = "" OrElse DataGridView1.CurrentRow.Cells("y7七e8").Value.ToString = "" OrElse DataGridView1.CurrentRow.Cells("y7七e8").Value.ToString = "自动入库") Then
                        Dim l2聚 As String = DataGridView1.CurrentRow.Cells("y7七e8").Value.ToString
                        ' Only numeric quantities are reformatted; a value such as "转5" stays as
                        ' text for the 状态 = 1 branch.
                        If 公用.公用模块.是数字(l2聚) = True Then
                            Dim aaa As Double = l2聚
                            l2聚 = aaa.ToString(公用.公用模块.合计金额格式串)
                            DataGridView1.CurrentRow.Cells("y7七e8").Value = l2聚
                        End If
                        ' Price text such as "2.5元" loses its unit before conversion. Formatting
                        ' with 金额格式串 and converting back rounds dj to that format.
                        Dim dj As Double = DataGridView1.CurrentRow.Cells("y3济1").Value.ToString.Replace("元", "")
                        dj = dj.ToString(公用.公用模块.金额格式串)
                        Dim kchno_old As Double = 0
                        ' A missing or empty y24原kc or y1库位 leaves the value at 0.
                        If (DataGridView1.CurrentRow.Cells("y24原kc").Value Is Nothing) = False AndAlso DataGridView1.CurrentRow.Cells("y24原kc").Value.ToString <> "" Then
                            kchno_old = DataGridView1.CurrentRow.Cells("y24原kc").Value.ToString
                        End If
                        Dim pos As Integer = 0
                        If (DataGridView1.CurrentRow.Cells("y1库位").Value Is Nothing) = False AndAlso DataGridView1.CurrentRow.Cells("y1库位").Value.ToString <> "" Then
                            pos = DataGridView1.CurrentRow.Cells("y1库位").Value.ToString
                        End If

                        If 状态 = 2 Then '出库（
                            If DataGridView1.CurrentRow.Cells("y1库位").Value Is Nothing Then
                                MsgBox("没有库位，此产品没入库或被出库！")
                                Exit Sub
                            End If
                            ' Example: y24原kc 10 and quantity 3 give y7YYY6 = 7. With 允许负库存 off,
                            ' quantity 12 would give -2, so the quantity is cleared and the cell
                            ' reopened for input.
                            If 公用.公用模块.允许负库存 Then
                                DataGridView1.CurrentRow.Cells("y7YYY6").Value = kchno_old - l2聚
                            Else

                                If (kchno_old - l2聚) >= 0 Then
                                    DataGridView1.CurrentRow.Cells("y7YYY6").Value = kchno_old - l2聚
                                Else
                                    MsgBox("缺少量" & kchno_old & DataGridView1.CurrentRow.Cells("y1单").Value.ToString)
                                    DataGridView1.CurrentRow.Cells("y7七e8").Value = ""
                                    DataGridView1.Focus()
                                    DataGridView1.CurrentCell = DataGridView1.CurrentRow.Cells("y7七e8")
                                    DataGridView1.BeginEdit(True)
                                    DataGridView1.CurrentRow.Selected = True
                                    Exit Sub
                                End If
                            End If

                        End If

                        If 状态 = 1 Then '入转任务点，转源仓库
                            ' Example: quantity "转5" with y24原kc 3 gives 3 - 5 = -2 and is
                            ' refused. With y24原kc 10, the marker is stripped and y7YYY6 becomes
                            ' 10 + 5 = 15, the same result as a plain "5".
                            If l2聚.Contains("转") Then
                                If kchno_old - l2聚.Replace("转", "") < 0 Then
                                    MsgBox("缺少量")
                                    Exit Sub
                                End If
                                l2聚 = l2聚.Replace("转", "")
                            End If
                            DataGridView1.CurrentRow.Cells("y7YYY6").Value = kchno_old + l2聚
                        End If

                        ' Example: quantity 3 at price 2.5 gives 7.5, which is stored using 金额格式串.
                        Dim totalje As Double = l2聚 * dj
                        DataGridView1.CurrentRow.Cells("xje但总额").Value = totalje.ToString(公用.公用模块.金额格式串)

                    End If
                End If

            Catch ex As Exception
                公用.公用模块.记录错误(ex)
            End Try

            Try

                If 暂停计算 = False Then
                    ' Totals are rebuilt from every row that has a product code and a non-blank
                    ' quantity that is not the "自动入库" placeholder.
                    If (DataGridView1.Columns(o.ColumnIndex).Name = "y846") = False Then
                        Dim shuliangzong As Double = 0
                        Dim jine As Double = 0
                        For i = 0 To DataGridView1.RowCount - 1
                            If DataGridView1.Rows(i).Cells("y846").Value Is Nothing = False AndAlso DataGridView1.Rows(i).Cells("y846").Value.ToString <> "" Then
                                If DataGridView1.Rows(i).Cells("y7七e8").Value.ToString.Trim() = "" = False AndAlso DataGridView1.Rows(i).Cells("y7七e8").Value.ToString.Trim() <> "自动入库" Then
                                    ' The quantity text is converted to a number by the addition,
                                    ' and each xje但总额 is rounded through 金额格式串 before being added
                                    ' to jine.
                                    shuliangzong = shuliangzong + DataGridView1.Rows(i).Cells("y7七e8").Value.ToString
                                    jine += Convert.ToDouble(DataGridView1.Rows(i).Cells("xje但总额").Value.ToString).ToString(公用.公用模块.金额格式串)
                                End If
                            End If
                        Next
                        TextBox1数量.Text = shuliangzong
                        TextBox1总额.Text = 公用.公用模块.金额文本(jine)
                    End If
                End If
            Catch ex As Exception
                公用.公用模块.记录错误(ex)
            End Try

            Try
            Catch ex As Exception
                公用.公用模块.记录错误(ex)
            End Try
        Catch ex As Exception
            公用.公用模块.记录错误(ex)
        End Try

        ' Reset on every path that reaches the end; the Exit Sub branches leave it unchanged.
        juBZb2vCtn = False

    End Sub

#End Region


End Class
