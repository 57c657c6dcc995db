Option Explicit On

Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills product lines into the document's DataGridView1. If sql is blank, the IDs come from a
    ''' 产品选择 picker dialog; otherwise sql itself is the ID list. The products are then queried. One
    ''' result row overwrites the grid's current row, and several result rows are each appended as
    ''' new rows. At the end it moves to the first row still awaiting a value in the cell keyed by
    ''' string 54590 and starts editing there. Any exception is passed to 公共函数.记录错误 instead of
    ''' propagating.
    ''' </summary>
    Public Sub 读取商品信息(sql As String)

        Try
            Dim Myxuanze As 产品选择 = Nothing
            Dim 商品ID串 As String = ""
            Dim K0千 As Boolean
            ' K0千 is True only when sql has non-whitespace text. That selects the caller-supplied
            ' path and skips the dialog entirely.
            If sql.Trim() <> "" Then
                K0千 = True
            Else
                K0千 = False
            End If
            If K0千 = True Then

            Else
                ' The picker is sized to this form and switched into selection mode before it is
                ' shown. Its grid is shortened by 78 pixels to make room for the wait-to-add group
                ' box, and both Excel import buttons are hidden. The form-level flag 等待入库商品显示 is
                ' also set on this path only.
                Myxuanze = New 产品选择
                Myxuanze.Width = Me.Width
                Myxuanze.Height = Me.Height
                Myxuanze.GroupBox1等待添加产品ID.Visible = True
                Myxuanze.增加ToolStripMenuItem.Visible = True
                Myxuanze.ToolStripMenuItem7.Visible = True
                Myxuanze.DataGridView1.Height = Myxuanze.DataGridView1.Height - 78
                Myxuanze.CheckBox隐藏0库存.Visible = True
                等待入库商品显示 = True
                Myxuanze.Button1EXCEL批量导入商品.Visible = False
                Myxuanze.Button1EXCEL批量导入库存.Visible = False
                Myxuanze.商品选择 = True
                ' Only 状态 = 2 sets the picker's 出库 flag. For any other state the picker keeps its
                ' own default.
                If Me.状态 = 2 Then
                    Myxuanze.出库 = True
                End If
                Myxuanze.Button1确定选中商品.Visible = True
                Myxuanze.Panel1价格统计.Visible = False
                ' The dialog is modal. Any result other than OK disposes the picker and returns
                ' without touching the grid. On OK the picker is kept alive, because its 选择商品ID is
                ' read further down.
                Dim tue As DialogResult = Myxuanze.ShowDialog()
                If tue = DialogResult.OK Then

                Else
                    Myxuanze.Dispose()
                    Return
                End If
                商品ID串 = ""
            End If
            ' K09T records whether the caller's text carries the marker string 38128. JJHG keeps
            ' the comma-separated entries so that the per-item values after the marker can be read
            ' again once the products are loaded.
            Dim K09T As Boolean = False
            Dim JJHG As String() = Nothing
            Dim 解析结果 As String = ""
            ' Each entry is treated as an ID, then the marker, then a value. 取中间文本 is called with
            ' start text 87682 and end text 38128, and 87682 is prefixed to the entry so the start
            ' text is always present. This keeps the part before the marker. The kept parts are
            ' joined with string 23214. For entries "ID1 marker 3" and "ID2 marker 5" the result
            ' is ID1, separator, ID2.
            If sql.Contains(字符串表.取字符串(38128)) = True Then
                K09T = True
                JJHG = sql.Split(",")
                For i As Integer = 0 To JJHG.Length - 1
                    If i = 0 Then
                        解析结果 = 公共函数.取中间文本(字符串表.取字符串(87682), 字符串表.取字符串(38128), 字符串表.取字符串(87682) & JJHG(i))
                    Else
                        解析结果 &= (字符串表.取字符串(23214) & (公共函数.取中间文本(字符串表.取字符串(87682), 字符串表.取字符串(38128), 字符串表.取字符串(87682) & JJHG(i))))
                    End If

                Next
                ' sql is replaced by the bare ID list. The query below therefore sees only IDs,
                ' while JJHG still holds the full entries.
                sql = 解析结果
            Else

            End If
            Dim fDDdt1复制前单号 As DataTable = Nothing
            If sql.Trim() <> "" Then
                ' Only on the caller-supplied path, the old document number from TextBox1旧单据编号 is
                ' looked up. Single quotes are doubled so the text stays one literal inside the
                ' concatenated SQL.
                Dim dtUUU1 As DataTable = 数据库.查询(字符串表.取字符串(124198) & TextBox1旧单据编号.Text.Trim().Replace("'", "''") & 字符串表.取字符串(23822))

                If dtUUU1.Rows.Count > 0 Then
                    ' When the old document exists, its detail rows are loaded by the value of
                    ' column 4592. They are used further down to override quantity, amount and
                    ' price for products that match.
                    fDDdt1复制前单号 = 数据库.查询(字符串表.取字符串(124290) & dtUUU1.Rows(0)(字符串表.取字符串(4592)))

                End If
                商品ID串 = sql
            Else
                商品ID串 = Myxuanze.选择商品ID
                ' The picker is disposed only after 选择商品ID has been read from it.
                Myxuanze.Dispose()
            End If
            ' Inside the ID list, string 53130 is replaced by string 23214 before the list is
            ' placed between two fixed query fragments. If no rows come back, the grid is left as
            ' it is and only the focus step at the end runs.
            Dim dtUUU As DataTable = 数据库.查询(字符串表.取字符串(124388) & 商品ID串.Replace(字符串表.取字符串(53130), 字符串表.取字符串(23214)) & 字符串表.取字符串(124464))
            If dtUUU.Rows.Count > 0 Then

                ' Exactly one product means the current row is filled in place rather than a row
                ' being added.
                If dtUUU.Rows.Count = 1 Then
                    '有值反回1行 只有产品ID
                    If DataGridView1.CurrentRow Is Nothing Then
                        ' With no current row, cell (0,0) is made current first. This requires the
                        ' grid to hold at least one row.
                        DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells(0)
                    End If
                    ' The following cells are copied one-to-one from the product row as text.
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(74462)).Value = dtUUU.Rows(0)(字符串表.取字符串(39326)).ToString()
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(74488)).Value = dtUUU.Rows(0)(字符串表.取字符串(37864)).ToString()
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(12132)).Value = dtUUU.Rows(0)(字符串表.取字符串(32372)).ToString()
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(52502)).Value = dtUUU.Rows(0)(字符串表.取字符串(41604)).ToString()
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(12290)).Value = dtUUU.Rows(0)(字符串表.取字符串(32672)).ToString()
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(12314)).Value = dtUUU.Rows(0)(字符串表.取字符串(32516)).ToString()
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(12358)).Value = dtUUU.Rows(0)(字符串表.取字符串(24448)).ToString()
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(12384)).Value = dtUUU.Rows(0)(字符串表.取字符串(41674)).ToString()
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(12410)).Value = dtUUU.Rows(0)(字符串表.取字符串(41692)).ToString()
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(12436)).Value = dtUUU.Rows(0)(字符串表.取字符串(41710)).ToString()
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(12462)).Value = dtUUU.Rows(0)(字符串表.取字符串(41728)).ToString()
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(12488)).Value = dtUUU.Rows(0)(字符串表.取字符串(41746)).ToString()


                    ' Two lookups use the same query prefix, 124124, keyed by the product's 41648
                    ' and 109904 values. Column 45628 of the first result goes into the grid, and
                    ' an empty result leaves that cell unchanged.
                    Dim dtBBB As DataTable = 数据库.查询(字符串表.取字符串(124124) & dtUUU.Rows(0)(字符串表.取字符串(41648)).ToString())
                    If dtBBB.Rows.Count > 0 Then
                        DataGridView1.CurrentRow.Cells(字符串表.取字符串(12178)).Value = dtBBB.Rows(0)(字符串表.取字符串(45628)).ToString()
                    End If
                    Dim dtCCC As DataTable = 数据库.查询(字符串表.取字符串(124124) & dtUUU.Rows(0)(字符串表.取字符串(109904)).ToString())
                    If dtCCC.Rows.Count > 0 Then
                        DataGridView1.CurrentRow.Cells(字符串表.取字符串(12246)).Value = dtCCC.Rows(0)(字符串表.取字符串(45628)).ToString()
                    End If
                    ' The unit price comes from column 32672 by default and from column 41604 when
                    ' 状态 = 1. The text is converted to Double implicitly, so non-numeric text
                    ' throws into the outer Catch.
                    Dim DJJJJJJ As Double = dtUUU.Rows(0)(字符串表.取字符串(32672)).ToString()
                    If Me.状态 = 1 Then
                        DJJJJJJ = dtUUU.Rows(0)(字符串表.取字符串(41604)).ToString()
                    End If

                    ' The image stays the default unless CheckBox1显示产品图片 is ticked. When 图片存储方式
                    ' equals string 322 and the stored bytes are non-empty, the image is built
                    ' from the bytes. Otherwise it is loaded from a file under 图片目录, but only if
                    ' that file exists.
                    Dim aaaaaa As Image = 图片资源.默认图片()
                    Dim 文件图片 As Image = Nothing
                    If Me.CheckBox1显示产品图片.Checked = True Then

                        If 数据库.图片存储方式 = 字符串表.取字符串(322) AndAlso dtUUU.Rows(0)(字符串表.取字符串(36262)).ToString() <> "" Then
                            aaaaaa = 公共函数.字节转图片(dtUUU.Rows(0)(字符串表.取字符串(36262)))
                        Else
                            If dtUUU.Rows(0)(字符串表.取字符串(41558)).ToString().Trim() <> "" AndAlso My.Computer.FileSystem.FileExists(公共函数.图片目录 & dtUUU.Rows(0)(字符串表.取字符串(41558)).ToString().Trim()) Then
                                文件图片 = Image.FromFile(公共函数.图片目录 & dtUUU.Rows(0)(字符串表.取字符串(41558)).ToString())
                                aaaaaa = 文件图片
                            End If
                        End If
                        Try
                            ' The image is scaled to 100×100. If scaling throws, the unscaled
                            ' image is kept as it is.
                            aaaaaa = New Bitmap(aaaaaa, 100, 100)
                        Catch ex As Exception

                        End Try
                        ' The file-loaded image is disposed only when a scaled copy replaced it.
                        ' If scaling failed, the original is the one placed in the cell and must
                        ' stay alive.
                        If 文件图片 IsNot Nothing AndAlso aaaaaa IsNot 文件图片 Then 文件图片.Dispose()
                    End If
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(122124)).Value = aaaaaa

                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(122162)).Value = dtUUU.Rows(0)(字符串表.取字符串(11952)).ToString()
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(12268)).Value = DJJJJJJ.ToString(公共函数.单价格式)


                    ' dtCCCDC starts from database column 44748. The loop stops before the last
                    ' grid row. Any earlier row whose 122162 cell equals this product ID overrides
                    ' it with that row's 122188 value, and the last match wins.
                    Dim dtCCCDC As String = dtUUU.Rows(0)(字符串表.取字符串(44748)).ToString()
                    For iiiiiC As Integer = 0 To DataGridView1.Rows.Count - 2
                        If DataGridView1.Rows(iiiiiC).Cells(字符串表.取字符串(122162)).Value.ToString() = dtUUU.Rows(0)(字符串表.取字符串(11952)).ToString() Then
                            dtCCCDC = DataGridView1.Rows(iiiiiC).Cells(字符串表.取字符串(122188)).Value
                        End If
                    Next
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(12200)).Value = dtCCCDC
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(122188)).Value = dtCCCDC
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(12336)).Value = dtUUU.Rows(0)(字符串表.取字符串(39344)).ToString()
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(122162)).Value = dtUUU.Rows(0)(字符串表.取字符串(11952)).ToString()
                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(122212)).Value = dtUUU.Rows(0)(字符串表.取字符串(11952)).ToString()

                    ' When the caller's text carried the marker, the entry whose ID part matches
                    ' this product supplies the value. That value is the text between the marker
                    ' and string 88454, with 88454 appended so the end is always found. It goes
                    ' into both Value and Tag of cell 54590. Cell 74522 becomes unit price × that
                    ' value (price 2.5 and value 4 give 10), and its Tag keeps the unit price.
                    If K09T = True Then
                        For iiijk As Integer = 0 To JJHG.Length - 1
                            If 公共函数.取中间文本(字符串表.取字符串(87682), 字符串表.取字符串(38128), 字符串表.取字符串(87682) & JJHG(iiijk)).Trim() = dtUUU.Rows(0)(字符串表.取字符串(11952)).ToString() Then
                                '输入的值
                                DataGridView1.CurrentRow.Cells(字符串表.取字符串(54590)).Value = 公共函数.取中间文本(字符串表.取字符串(38128), 字符串表.取字符串(88454), JJHG(iiijk) & 字符串表.取字符串(88454))

                                DataGridView1.CurrentRow.Cells(字符串表.取字符串(54590)).Tag = 公共函数.取中间文本(字符串表.取字符串(38128), 字符串表.取字符串(88454), JJHG(iiijk) & 字符串表.取字符串(88454))
                                '成本价
                                DataGridView1.CurrentRow.Cells(字符串表.取字符串(74522)).Value = DJJJJJJ * DataGridView1.CurrentRow.Cells(字符串表.取字符串(54590)).Value
                                '成本价
                                DataGridView1.CurrentRow.Cells(字符串表.取字符串(74522)).Tag = DJJJJJJ
                                Exit For
                            End If
                        Next
                    Else
                        ' Without the marker, cell 54590 gets string 7104. The focus step at the
                        ' end looks for this value.
                        DataGridView1.CurrentRow.Cells(字符串表.取字符串(54590)).Value = 字符串表.取字符串(7104)

                    End If
                    ' Rows of the old document override the cells for this product. Cell 54590
                    ' comes from 24180, cell 74522 from 41620, and the price from 32672, or from
                    ' 41604 when 状态 = 1. There is no Exit For, so the last matching row wins.
                    If fDDdt1复制前单号 IsNot Nothing Then
                        For Each rr1 As DataRow In fDDdt1复制前单号.Rows
                            If rr1(字符串表.取字符串(41662)) = dtUUU.Rows(0)(字符串表.取字符串(11952)) Then
                                DataGridView1.CurrentRow.Cells(字符串表.取字符串(54590)).Value = rr1(字符串表.取字符串(24180))
                                DataGridView1.CurrentRow.Cells(字符串表.取字符串(74522)).Value = rr1(字符串表.取字符串(41620))

                                DataGridView1.CurrentRow.Cells(字符串表.取字符串(12268)).Value = rr1(字符串表.取字符串(32672)) '改入库成本价
                                If Me.状态 = 1 Then
                                    DataGridView1.CurrentRow.Cells(字符串表.取字符串(12268)).Value = rr1(字符串表.取字符串(41604))
                                End If

                            End If
                        Next
                    End If

                Else
                    ' jj advances in step with the For Each, so dtUUU.Rows(jj) is always the same
                    ' row as dr.
                    Dim jj As Integer = 0
                    For Each dr As DataRow In dtUUU.Rows
                        Dim xxxx1 As String = dr(字符串表.取字符串(39326)).ToString()
                        Dim xxxx2 As String = dr(字符串表.取字符串(37864)).ToString()

                        Dim dtSSS As DataTable = 数据库.查询(字符串表.取字符串(124124) & dtUUU.Rows(jj)(字符串表.取字符串(41648)).ToString())
                        Dim PRPR1 As String = ""
                        If dtSSS.Rows.Count > 0 Then
                            PRPR1 = dtSSS.Rows(0)(字符串表.取字符串(45628)).ToString()
                        End If
                        Dim dtSSSccc As DataTable = 数据库.查询(字符串表.取字符串(124124) & dtUUU.Rows(jj)(字符串表.取字符串(109904)).ToString())
                        Dim PRPR1AAA As String = ""
                        If dtSSSccc.Rows.Count > 0 Then
                            PRPR1AAA = dtSSSccc.Rows(0)(字符串表.取字符串(45628)).ToString()
                        End If
                        ' KConet starts as "0". Products not matched by a marker entry or by an
                        ' old document row therefore get a value of 0.
                        Dim KConet As String = 0
                        If K09T = True Then
                            For iiijk As Integer = 0 To JJHG.Length - 1
                                ' This is the same ID match and value extraction as on the
                                ' single-row path, applied to each result row.
                                If 公共函数.取中间文本(字符串表.取字符串(87682), 字符串表.取字符串(38128), 字符串表.取字符串(87682) & JJHG(iiijk)).Trim() = dr(字符串表.取字符串(11952)).ToString() Then
                                    KConet = 公共函数.取中间文本(字符串表.取字符串(38128), 字符串表.取字符串(88454), JJHG(iiijk) & 字符串表.取字符串(88454))
                                    Exit For
                                End If
                            Next
                        End If
                        Dim dtUUUCONCONn As Double = 0


                        ' The unit price uses the same 状态 = 1 switch as the single-row path. Here
                        ' CDbl converts explicitly.
                        Dim DJJJJJJ As Double = CDbl(dr(字符串表.取字符串(32672)).ToString())
                        If Me.状态 = 1 Then
                            DJJJJJJ = CDbl(dr(字符串表.取字符串(41604)).ToString())
                        End If
                        ' The old document override matches the single-row path, but Exit For
                        ' makes the first matching row win.
                        If fDDdt1复制前单号 IsNot Nothing Then
                            For Each rr1 As DataRow In fDDdt1复制前单号.Rows
                                If rr1(字符串表.取字符串(41662)) = dr(字符串表.取字符串(11952)) Then
                                    KConet = rr1(字符串表.取字符串(24180))
                                    dtUUUCONCONn = rr1(字符串表.取字符串(41620))

                                    DJJJJJJ = rr1(字符串表.取字符串(32672)) '改入库成本价
                                    If Me.状态 = 1 Then
                                        DJJJJJJ = rr1(字符串表.取字符串(41604))
                                    End If
                                    Exit For
                                End If
                            Next
                        End If


                        ' The values are read into locals first so the grid write-out below is one
                        ' block.
                        Dim dtCCCAA As String = dr(字符串表.取字符串(39344)).ToString()
                        Dim ddtCCCBBB As String = dr(字符串表.取字符串(44748)).ToString()
                        Dim ddtCCCCCCC As String = dr(字符串表.取字符串(44748)).ToString()
                        Dim dtCCCDDD As String = dr(字符串表.取字符串(11952)).ToString()

                        Dim aaaaaaII As Image = 图片资源.默认图片()
                        Dim 文件图片II As Image = Nothing
                        DJJJJJJ = System.Convert.ToDouble(DJJJJJJ)
                        If Me.CheckBox1显示产品图片.Checked = True Then

                            ' In this path each image load is wrapped in its own Try, and any
                            ' failure falls back to the default image.
                            If 数据库.图片存储方式 = 字符串表.取字符串(322) AndAlso dtUUU.Rows(jj)(字符串表.取字符串(36262)) IsNot Nothing AndAlso dtUUU.Rows(jj)(字符串表.取字符串(36262)).ToString().Trim() <> "" Then
                                Try
                                    aaaaaaII = 公共函数.字节转图片(dtUUU.Rows(jj)(字符串表.取字符串(36262)))
                                Catch ex As Exception
                                    aaaaaaII = 图片资源.默认图片()
                                End Try
                            Else
                                If dtUUU.Rows(jj)(字符串表.取字符串(41558)).ToString().Trim() <> "" AndAlso My.Computer.FileSystem.FileExists(公共函数.图片目录 & dtUUU.Rows(jj)(字符串表.取字符串(41558)).ToString().Trim()) Then
                                    Try
                                        文件图片II = Image.FromFile(公共函数.图片目录 & dtUUU.Rows(jj)(字符串表.取字符串(41558)).ToString())
                                        aaaaaaII = 文件图片II
                                    Catch ex As Exception

                                        aaaaaaII = 图片资源.默认图片()
                                    End Try

                                End If
                            End If
                        End If
                        Dim sss1 As String = dr(字符串表.取字符串(32372)).ToString()

                        Dim PPPPP1 As String = dr(字符串表.取字符串(41604)).ToString()
                        Dim PPPPP2 As String = dr(字符串表.取字符串(32672)).ToString()
                        Dim AASDFGHJ As String = dr(字符串表.取字符串(32516)).ToString()

                        Try
                            ' The image is scaled to 100×100, keeping the unscaled image if
                            ' scaling throws.
                            aaaaaaII = New Bitmap(aaaaaaII, 100, 100)
                        Catch ex As Exception

                        End Try
                        ' As on the single-row path, the file image is released only when the
                        ' scaled copy replaced it.
                        If 文件图片II IsNot Nothing AndAlso aaaaaaII IsNot 文件图片II Then 文件图片II.Dispose()
                        Dim dtCCCAA1 As String = ""
                        Dim dtCCCAA2 As String = ""
                        Dim dtCCCAA3 As String = ""
                        Dim dtCCCAA4 As String = ""
                        Dim dtCCCAA5 As String = ""
                        Dim dtCCCAA6 As String = ""

                        ' The six extra columns are read in a single Try. If one read fails, the
                        ' columns read before it keep their text and the rest stay empty.
                        Try
                            dtCCCAA1 = dr(字符串表.取字符串(24448)).ToString()
                            dtCCCAA2 = dr(字符串表.取字符串(41674)).ToString()
                            dtCCCAA3 = dr(字符串表.取字符串(41692)).ToString()
                            dtCCCAA4 = dr(字符串表.取字符串(41710)).ToString()
                            dtCCCAA5 = dr(字符串表.取字符串(41728)).ToString()
                            dtCCCAA6 = dr(字符串表.取字符串(41746)).ToString()

                        Catch ex As Exception

                        End Try
                        ' Rows.Add returns the index of the new row, and every cell below is
                        ' addressed through that index.
                        Dim dgvrowintLJZ As Integer = DataGridView1.Rows.Add() '添加一行
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(74462)).Value = xxxx1
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(122124)).Value = aaaaaaII
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(74488)).Value = xxxx2
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(12178)).Value = PRPR1
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(12246)).Value = PRPR1AAA
                        ' KConet goes through CDbl and 数量格式, and the same text is written to both
                        ' Value and Tag.
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(54590)).Value = CDbl(KConet).ToString(公共函数.数量格式)
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(54590)).Tag = CDbl(KConet).ToString(公共函数.数量格式)

                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(12268)).Value = DJJJJJJ
                        ' The amount multiplies the unit price by the formatted quantity text,
                        ' which is converted back to a number. The amount therefore uses the
                        ' quantity as rounded by 数量格式. The Tag keeps the unit price.
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(74522)).Value = DJJJJJJ * CDbl(KConet).ToString(公共函数.数量格式)
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(74522)).Tag = DJJJJJJ

                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(12336)).Value = dtCCCAA

                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(122162)).Value = dtCCCDDD
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(122212)).Value = dtCCCDDD '数据库的值
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(12200)).Value = ddtCCCBBB
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(122188)).Value = ddtCCCCCCC
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(12132)).Value = sss1
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(52502)).Value = PPPPP1
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(12290)).Value = PPPPP2
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(12314)).Value = AASDFGHJ
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(12358)).Value = dtCCCAA1
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(12384)).Value = dtCCCAA2
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(12410)).Value = dtCCCAA3
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(12436)).Value = dtCCCAA4
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(12462)).Value = dtCCCAA5
                        DataGridView1.Rows(dgvrowintLJZ).Cells(字符串表.取字符串(12488)).Value = dtCCCAA6

                        ' jj is advanced last so that every dtUUU.Rows(jj) lookup above refers to
                        ' dr.
                        jj += 1
                    Next
                End If

            End If


            ' This runs even when the query returned no rows. The grid gets focus before the
            ' current cell is moved.
            DataGridView1.Focus()

            For kk As Integer = 0 To DataGridView1.RowCount - 1

                ' The first row whose cell 54590 is still string 7104 or empty becomes current, so
                ' the user lands on the first line that still needs a value.
                If DataGridView1.Rows(kk).Cells(字符串表.取字符串(54590)).Value = 字符串表.取字符串(7104) Or DataGridView1.Rows(kk).Cells(字符串表.取字符串(54590)).Value = "" Then
                    DataGridView1.CurrentCell = DataGridView1.Rows(kk).Cells(字符串表.取字符串(54590))

                    Exit For
                End If
            Next

            ' BeginEdit(True) selects the cell's existing text. If no row matched, editing starts
            ' on whichever cell was already current.
            DataGridView1.BeginEdit(True)
        Catch ex As Exception
            公共函数.记录错误(ex)
        End Try

    End Sub

End Class
