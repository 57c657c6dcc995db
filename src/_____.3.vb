' Fills the operator form with an existing operator's saved permissions when the form loads. The
' Load handler does real work only in edit mode, keyed by 员工是否修改 and 员工修改id, which must hold their
' values before the form is shown; it reads one row from 11操作员信息, locks the name field and turns
' each permission column into checkbox ticks. Each permission column is passed through
' api_pck.XXSJ.JHJJM with api_pck.XXSJ.YSkey, split on commas, and every non-empty field position
' ticks the matching checkbox. All work sits inside a Try whose Finally sends the closing
' SendMessageA call and refreshes, so that call runs even when loading throws.
Option Strict Off
Option Explicit On

Partial Public Class 添加操作员vb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Boxes are only ever set to True here, never cleared (apart from 利润分析), so every other
    ''' checkbox starts from the form's initial state; in add mode the handler does nothing but the
    ''' two SendMessageA calls and the refreshes.
    ''' </summary>
    Private Sub 读取操作员权限(ByVal e As Object, ByVal o As System.EventArgs) Handles MyBase.Load
        Try
            ' Paired with the call in Finally that sends the same message 11 with True; the two
            ' must stay together, and the Finally guarantees the second runs on success and
            ' failure alike.
            api_pck.jglw.SendMessageA(Me.Handle, 11, False, 0)
            Me.Refresh()

            ' When the flag is False the form stays in add mode: the hint label keeps its designed
            ' visibility and no row is read.
            If 员工是否修改 Then

                Label6密码不修改请留空.Visible = True

                ' The id is joined straight into the query text, so it must form a valid literal
                ' for the id column; zero rows leaves every field as in add mode, with only the
                ' hint label shown.
                Dim dt As DataTable = API_SQL.SQLHelper.SDtr.行检索指定("select * from 11操作员信息 where id=" & 员工修改id)

                If dt.Rows.Count > 0 Then

                    TextBox1姓名.Text = dt.Rows(0)("姓名").ToString()

                    ' Only the exact trimmed name admin disables GroupBox1, so the controls inside
                    ' it cannot be changed for that account.
                    If (TextBox1姓名.Text.Trim() = "admin") Then
                        GroupBox1.Enabled = False
                    End If

                    ' Locked for every edited operator, not only admin.
                    TextBox1姓名.Enabled = False

                    Dim 公司信息Str As String = dt.Rows(0)("公司信息").ToString() '公司信息

                    公司信息Str = api_pck.XXSJ.JHJJM(公司信息Str, api_pck.XXSJ.YSkey)

                    ' A blank value after trimming skips the block, leaving both company
                    ' checkboxes unticked.
                    If Not (公司信息Str.Trim() = "") Then
                        ' Only positions 0 and 2 are read; position 1 is ignored. For example
                        ' "1,,1" splits into three fields and ticks both view and modify, while
                        ' "1," has only two fields, so shuzu(2) throws and control jumps to the
                        ' Catch, leaving all later columns unread.
                        Dim shuzu() As String = 公司信息Str.Split(",")

                        ' An empty field leaves the box untouched rather than unticking it; only
                        ' non-empty text counts as granted.
                        If (shuzu(0).ToString() = "") Then

                        Else
                            CheckBox1公司信息查看.Checked = True
                        End If

                        If (shuzu(2).ToString() = "") Then

                        Else
                            CheckBox1公司信息修改.Checked = True
                        End If

                    End If

                    Dim 员工Str As String = dt.Rows(0)("员工").ToString() '员工

                    员工Str = api_pck.XXSJ.JHJJM(员工Str, api_pck.XXSJ.YSkey)

                    If Not (员工Str.Trim() = "") Then
                        ' Positions 0 to 3 map to view, add, modify and delete. For example
                        ' "1,,1," gives four fields and ticks view and modify only. Fewer than
                        ' four fields throws at the first missing index and the rest of the load
                        ' is abandoned at the Catch.
                        Dim shuzu() As String = 员工Str.Split(",")

                        If (shuzu(0).ToString() = "") Then

                        Else
                            CheckBox1员工查看.Checked = True
                        End If

                        If (shuzu(1).ToString() = "") Then

                        Else
                            CheckBox1员工添加.Checked = True
                        End If

                        If (shuzu(2).ToString() = "") Then

                        Else
                            CheckBox1员工修改.Checked = True
                        End If

                        If (shuzu(3).ToString() = "") Then

                        Else
                            CheckBox1员工删除.Checked = True
                        End If

                    End If

                    Dim 分类信息Str As String = dt.Rows(0)("分类信息").ToString() '分类信息

                    分类信息Str = api_pck.XXSJ.JHJJM(分类信息Str, api_pck.XXSJ.YSkey)
                    If Not (分类信息Str.Trim() = "") Then
                        ' Same four-position layout as the employee column: positions 0 to 3 tick
                        ' boxes 1 to 4 in order.
                        Dim shuzu() As String = 分类信息Str.Split(",")

                        If (shuzu(0).ToString() = "") Then

                        Else
                            CheckBox1分类信息1.Checked = True
                        End If

                        If (shuzu(1).ToString() = "") Then

                        Else
                            CheckBox1分类信息2.Checked = True
                        End If

                        If (shuzu(2).ToString() = "") Then

                        Else
                            CheckBox1分类信息3.Checked = True
                        End If

                        If (shuzu(3).ToString() = "") Then

                        Else
                            CheckBox1分类信息4.Checked = True
                        End If

                    End If

                    Dim 供应商信息Str As String = dt.Rows(0)("供应商信息").ToString() '供应商信息

                    供应商信息Str = api_pck.XXSJ.JHJJM(供应商信息Str, api_pck.XXSJ.YSkey)
                    If Not (供应商信息Str.Trim() = "") Then
                        ' Supplier boxes 1 to 4 follow field positions 0 to 3, with the same
                        ' four-field requirement.
                        Dim shuzu() As String = 供应商信息Str.Split(",")

                        If (shuzu(0).ToString() = "") Then

                        Else
                            CheckBox2供应商1.Checked = True
                        End If

                        If (shuzu(1).ToString() = "") Then

                        Else
                            CheckBox2供应商2.Checked = True
                        End If

                        If (shuzu(2).ToString() = "") Then

                        Else
                            CheckBox2供应商3.Checked = True
                        End If

                        If (shuzu(3).ToString() = "") Then

                        Else
                            CheckBox2供应商4.Checked = True
                        End If

                    End If

                    Dim 商品信息Str As String = dt.Rows(0)("商品信息").ToString() '商品信息

                    商品信息Str = api_pck.XXSJ.JHJJM(商品信息Str, api_pck.XXSJ.YSkey)
                    If Not (商品信息Str.Trim() = "") Then
                        ' Product boxes 1 to 4 follow field positions 0 to 3; a shorter value
                        ' stops the load here.
                        Dim shuzu() As String = 商品信息Str.Split(",")

                        If (shuzu(0).ToString() = "") Then

                        Else

                            CheckBox2商品中心1.Checked = True
                        End If

                        If (shuzu(1).ToString() = "") Then

                        Else
                            CheckBox2商品中心2.Checked = True
                        End If

                        If (shuzu(2).ToString() = "") Then

                        Else
                            CheckBox2商品中心3.Checked = True
                        End If

                        If (shuzu(3).ToString() = "") Then

                        Else
                            CheckBox2商品中心4.Checked = True
                        End If

                    End If

                    Dim 入库信息Str As String = dt.Rows(0)("入库信息").ToString() '入库信息

                    入库信息Str = api_pck.XXSJ.JHJJM(入库信息Str, api_pck.XXSJ.YSkey)
                    If Not (入库信息Str.Trim() = "") Then
                        ' Inbound boxes 1 to 4 follow field positions 0 to 3.
                        Dim shuzu() As String = 入库信息Str.Split(",")

                        If (shuzu(0).ToString() = "") Then

                        Else
                            CheckBox2入库1.Checked = True
                        End If

                        If (shuzu(1).ToString() = "") Then

                        Else

                            CheckBox2入库2.Checked = True
                        End If

                        If (shuzu(2).ToString() = "") Then

                        Else
                            CheckBox2入库3.Checked = True
                        End If

                        If (shuzu(3).ToString() = "") Then

                        Else
                            CheckBox2入库4.Checked = True
                        End If

                    End If

                    Dim 出库信息Str As String = dt.Rows(0)("出库信息").ToString() '出库信息

                    出库信息Str = api_pck.XXSJ.JHJJM(出库信息Str, api_pck.XXSJ.YSkey)
                    If Not (出库信息Str.Trim() = "") Then
                        ' Outbound boxes 1 to 4 follow field positions 0 to 3.
                        Dim shuzu() As String = 出库信息Str.Split(",")

                        If (shuzu(0).ToString() = "") Then

                        Else
                            CheckBox2出库1.Checked = True
                        End If

                        If (shuzu(1).ToString() = "") Then

                        Else
                            CheckBox2出库2.Checked = True
                        End If

                        If (shuzu(2).ToString() = "") Then

                        Else
                            CheckBox2出库3.Checked = True
                        End If

                        If (shuzu(3).ToString() = "") Then

                        Else
                            CheckBox2出库4.Checked = True
                        End If

                    End If

                    Dim 汇总信息Str As String = dt.Rows(0)("汇总信息").ToString() '汇总信息

                    汇总信息Str = api_pck.XXSJ.JHJJM(汇总信息Str, api_pck.XXSJ.YSkey)

                    If Not (汇总信息Str.Trim() = "") Then
                        ' Summary boxes 1 to 4 follow field positions 0 to 3.
                        Dim shuzu() As String = 汇总信息Str.Split(",")

                        If (shuzu(0).ToString() = "") Then

                        Else
                            CheckBox2汇总1.Checked = True
                        End If

                        If (shuzu(1).ToString() = "") Then

                        Else
                            CheckBox2汇总2.Checked = True
                        End If

                        If (shuzu(2).ToString() = "") Then

                        Else
                            CheckBox2汇总3.Checked = True
                        End If

                        If (shuzu(3).ToString() = "") Then

                        Else
                            CheckBox2汇总4.Checked = True
                        End If

                    End If

                    Dim 程序设置Str As String = dt.Rows(0)("程序设置").ToString() '程序设置

                    程序设置Str = api_pck.XXSJ.JHJJM(程序设置Str, api_pck.XXSJ.YSkey)

                    If Not (程序设置Str.Trim() = "") Then
                        ' Last comma-field column; a failure here still leaves every earlier box
                        ' ticked, since nothing already set is undone.
                        Dim shuzu() As String = 程序设置Str.Split(",")

                        If (shuzu(0).ToString() = "") Then

                        Else
                            CheckBox2程序设置1.Checked = True
                        End If

                        If (shuzu(1).ToString() = "") Then

                        Else
                            CheckBox2程序设置2.Checked = True
                        End If

                        If (shuzu(2).ToString() = "") Then

                        Else
                            CheckBox2程序设置3.Checked = True
                        End If

                        If (shuzu(3).ToString() = "") Then

                        Else
                            CheckBox2程序设置4.Checked = True
                        End If

                    End If
                    ' Unlike the comma-field columns this one is compared as plain text: only the
                    ' literal 是 ticks the box, and any other value, including an empty one, clears
                    ' it.
                    If (dt.Rows(0)("利润分析说明书").ToString() = "是") Then
                        CheckBox1利润分析.Checked = True
                    Else
                        CheckBox1利润分析.Checked = False
                    End If

                End If
            End If

            ' Repaints once all boxes have been set.
            Me.Refresh()

        Catch ex As Exception

            ' Any exception, such as an index past the end of a split array, is passed to
            ' api_pck.SSq.SKt, and the checkboxes set so far keep their state.
            api_pck.SSq.SKt(ex)

        Finally

            ' Runs whether or not loading failed, sending message 11 with True to match the False
            ' sent at the start, then repaints.
            api_pck.jglw.SendMessageA(Me.Handle, 11, True, 0)
            Me.Refresh()

        End Try

    End Sub

End Class
