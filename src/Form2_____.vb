' Shows product combinations in the upper grid and, when one is clicked, fills the lower grid with
' the products it lists, with optional thumbnails. Load restores the sort choice, picture setting,
' column headers, visibility, order and widths from INI-style files read through sys.读INI项, then
' queries the combinations. 读取数据 rebuilds the upper grid from a base query, an optional filter and
' an order clause chosen by ComboBox1排序. The 加载排序 flag stays False until Load ends, so sort
' changes made during setup are neither saved nor reloaded.
Imports System.IO

Public Class Form2_产品组合
    ''' <summary>
    ''' Set True only as the last step of Load; ComboBox1排序_SelectedIndexChanged ignores changes
    ''' until then.
    ''' </summary>
    Dim 加载排序 As Boolean = False
    ''' <summary>
    ''' Read from the config in Load; while False, DataGridView1_CellClick keeps the nopic resource
    ''' for every product instead of loading images.
    ''' </summary>
    Dim 显示图片 As Boolean = False
    ''' <summary>
    ''' Widths and display order are keyed by column Name, while visibility in 列显示文件 is keyed by
    ''' header text.
    ''' </summary>
    Dim 列宽文件 As String = sys.启动目录 & xmyz
    Dim 列显示文件 As String = Application.StartupPath & xlxswbwjs
    Dim 列排序文件 As String = Application.StartupPath & xlpxwbwjs
    ''' <summary>
    ''' The list is reloaded without a filter only when the add dialog returns OK.
    ''' </summary>
    Private Sub Button1添加新组合_Click(sender As Object, e As EventArgs) Handles Button1添加新组合.Click
        Try
            Dim addx As New Form2_产品组合_添加()
            If addx.ShowDialog() = DialogResult.OK Then
                读取数据("")
            End If
        Catch ex As Exception
            sys.记录错误(ex)
        End Try
    End Sub
    Private Sub Form2_产品组合_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            DataGridView1.AutoGenerateColumns = False
            DataGridView2.AutoGenerateColumns = False
            ' Setting SelectedIndex raises SelectedIndexChanged, but 加载排序 is still False here, so
            ' the handler does nothing.
            ComboBox1排序.SelectedIndex = 0
            ' Only the exact text "False" hides the picture column and shrinks rows to 23, since
            ' shown thumbnails are 100 pixels high.
            If sys.读INI项(xtsjkdz, scsdtz, "", sys.配置文件位置).ToString <> "" AndAlso sys.读INI项(xtsjkdz, scsdtz, "", sys.配置文件位置).ToString = "False" Then
                DataGridView2.Columns(Column1图片.Name()).Visible = False
                DataGridView2.RowTemplate.Height = 23
            End If
            ' CBool throws on text that is neither a Boolean nor a number; the outer catch then
            ' logs it and the rest of Load is skipped.
            If sys.读INI项(xtsjkdz, scsdtz, "", sys.配置文件位置).ToString <> "" Then
                显示图片 = CBool(sys.读INI项(xtsjkdz, scsdtz, "", sys.配置文件位置).ToString)
            End If
            ' The saved sort text is applied before the first query so 读取数据 already uses it.
            If sys.读INI项(xtsjkdz, ywdtcxs, "", sys.配置文件位置).ToString <> "" Then
                ComboBox1排序.Text = sys.读INI项(xtsjkdz, ywdtcxs, "", sys.配置文件位置).ToString
            End If

            读取数据("")
            ' A renaming failure is swallowed so the visibility loop still runs; headers renamed
            ' here become the keys for visibility.
            Try
                重命名列()
            Catch ex As Exception

            End Try
            Dim 列标题 As String
            For i As Integer = 0 To DataGridView2.ColumnCount - 1
                列标题 = DataGridView2.Columns.Item(i).HeaderText.ToString().Replace(xgz, "")
                ' Columns whose header contains these markers, or equals btnch, are never toggled
                ' and keep their designer visibility.
                If Not 列标题.Contains(自定义命名) And Not 列标题.Contains(计量) And Not 列标题.Contains("图片") And Not 列标题.Contains(温度单位) And Not 列标题.ToString = btnch Then
                    ' A column with no saved entry defaults to visible.
                    If sys.读INI项(xtsjkdz, 列标题, "", 列显示文件).ToString <> "" Then

                        If CBool(sys.读INI项(xtsjkdz, 列标题, "", 列显示文件).ToString) Then
                            显示隐藏列(列标题, True)
                        Else
                            显示隐藏列(列标题, False)
                        End If
                    Else
                        显示隐藏列(列标题, True)
                    End If

                End If
            Next
            ' DisplayIndex is applied in column index order, and each assignment shifts other
            ' columns, so the final layout depends on this sequence; an out-of-range value throws,
            ' is logged, and the remaining columns keep their order.
            Try
                If My.Computer.FileSystem.FileExists(列排序文件) Then
                    For i As Integer = 0 To DataGridView2.ColumnCount - 1
                        If sys.读INI项(xtsjkdz, DataGridView2.Columns.Item(i).Name, "", 列排序文件).ToString <> "" Then
                            DataGridView2.Columns.Item(i).DisplayIndex = CInt(sys.读INI项(xtsjkdz, DataGridView2.Columns.Item(i).Name, "", 列排序文件).ToString)
                        End If
                    Next

                End If
            Catch ex As Exception
                sys.记录错误(ex)
            End Try
            ' A width that fails to convert stops the loop, leaving later columns at their
            ' designer width.
            If My.Computer.FileSystem.FileExists(列宽文件) Then
                Try

                    For i As Integer = 0 To DataGridView2.ColumnCount - 1
                        Dim N As String = DataGridView2.Columns.Item(i).Name
                        If sys.读INI项(xtsjkdz, N, "", 列宽文件).ToString <> "" Then
                            DataGridView2.Columns.Item(i).Width = CInt(sys.读INI项(xtsjkdz, N, "", 列宽文件).ToString)
                        End If
                    Next
                Catch ex As Exception
                    sys.记录错误(ex)
                End Try

            End If

            加载排序 = True
        Catch ex As Exception
            sys.记录错误(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Matches trimmed header text and stops at the first hit; any column that is not a
    ''' DataGridViewTextBoxColumn fails the CType, is skipped by the inner catch, and cannot be
    ''' toggled here.
    ''' </summary>
    Public Sub 显示隐藏列(列名称 As String, 真假 As Boolean)
        Try
            Dim 标题 As String
            For i As Integer = 0 To DataGridView2.ColumnCount - 1
                Try
                    标题 = CType(DataGridView2.Columns(i), DataGridViewTextBoxColumn).HeaderText.Trim()
                    If 标题 = 列名称.Trim() Then
                        DataGridView2.Columns(i).Visible = 真假
                        Exit For
                    End If
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception
            sys.记录错误(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Toggle handler for a menu item whose text is a header name, ending in "√" while the column
    ''' is shown; for example "备注√" saves False under 备注, hides that column and relabels the item
    ''' "备注", and a second click reverses all three.
    ''' </summary>
    Sub 列事件(sender As Object, e As EventArgs)
        Try
            Dim l列名 As String = sender.ToString()
            If sender.ToString.Contains("√") Then
                l列名 = l列名.Replace("√", "")
                sys.写INI项(xtsjkdz, l列名, False, 列显示文件)
                '如果选中要隐藏列
                显示隐藏列(l列名, False)
                CType(sender, ToolStripMenuItem).Text = l列名
            Else
                sys.写INI项(xtsjkdz, l列名, True, 列显示文件)
                显示隐藏列(l列名, True)
                CType(sender, ToolStripMenuItem).Text = l列名 + "√"
            End If

        Catch ex As Exception
            sys.记录错误(ex)
        End Try


    End Sub
    ''' <summary>
    ''' For each column, the Name without xgz is looked up in the rename file text; the text between
    ''' that name plus xbwhtpkyz and flNTXYZGoK, as extracted by sys.截取中间文本, becomes the header, and
    ''' an empty result leaves the header unchanged.
    ''' </summary>
    Sub 重命名列()
        Try
            If My.Computer.FileSystem.FileExists(sys.列重命名文件) Then
                Dim str As String = My.Computer.FileSystem.ReadAllText(sys.列重命名文件)
                Dim xxname As String
                Dim xxvalue As String
                For i As Integer = 0 To DataGridView2.ColumnCount - 1
                    xxname = DataGridView2.Columns(i).Name.Replace(xgz, "")
                    If str.Contains(xxname) Then
                        xxvalue = sys.截取中间文本(xxname & xbwhtpkyz, flNTXYZGoK, str)
                        If xxvalue.Trim <> "" Then
                            DataGridView2.Columns(i).HeaderText = xxvalue.Trim
                        End If

                    End If
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The sql argument is placed between the base query ttlsq and the order clause, so callers
    ''' pass a filter fragment or "" for all rows.
    ''' </summary>
    Sub 读取数据(sql As String)
        Try
            Try
                DataGridView1.DataSource = Nothing
            Catch ex As Exception

            End Try
            ' xjzmg is the order used when the combo text matches none of the three named options.
            Dim guolv As String
            guolv = xjzmg
            If ComboBox1排序.Text = "更新时间倒序" Then
                guolv = dfxwscsjdx
            ElseIf ComboBox1排序.Text = "组合名称正序" Then
                guolv = rscsjzxu
            ElseIf ComboBox1排序.Text = "已有排序" Then
                guolv = yybxp
            End If
            Dim dtpc As DataTable = 数据库访问.数据库命令.取数据表(ttlsq + sql + guolv)
            ' DataPropertyName is set before binding; with AutoGenerateColumns off, only these
            ' mapped columns show data.
            Column组合备注.DataPropertyName = "备注"
            Column1组合商品.DataPropertyName = dfxwtwd
            Column1组合ID.DataPropertyName = FJKCXDLJTP
            Column1组合时间.DataPropertyName = scsdtz & btnzh
            Column1组合编号.DataPropertyName = "组合编号"
            Column1排序.DataPropertyName = LhJ7fDCO9o0OJMX7Wp
            DataGridView1.DataSource = dtpc
        Catch ex As Exception
            sys.记录错误(ex)
        End Try
    End Sub
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Try
            ' The ID is parsed before the column is checked, so a click on any content cell needs
            ' a numeric ID in the current row, otherwise the error is logged.
            Dim i组合ID As Integer = CInt(DataGridView1.CurrentRow.Cells(Column1组合ID.Name()).Value.ToString)
            ' Columns 6 and 7 are the edit and delete cells by position, so moving them in the
            ' designer changes which click does what.
            If e.ColumnIndex = 6 Then
                Dim editx As New Form2_产品组合_添加()
                editx.修改ID = i组合ID
                editx.修改 = True
                If editx.ShowDialog() = DialogResult.OK Then
                    ' Only the edited combination is fetched again and three cells are patched in
                    ' place, leaving the rest of the grid and its position untouched.
                    Dim L数据组 As DataTable = 数据库访问.数据库命令.取数据表(VQ162YxuVimSBKG2uX & i组合ID)
                    If L数据组.Rows.Count > 0 Then
                        DataGridView1.CurrentRow.Cells(Column1组合编号.Name()).Value = L数据组.Rows(0)("组合编号")
                        DataGridView1.CurrentRow.Cells(Column组合备注.Name()).Value = L数据组.Rows(0)("备注")
                        DataGridView1.CurrentRow.Cells(Column1组合商品.Name()).Value = L数据组.Rows(0)(spmc)
                    End If
                End If
            End If
            If e.ColumnIndex = 7 Then
                If MsgBox(qdyscgzzdzl, MsgBoxStyle.YesNo, cstsq) = MsgBoxResult.Yes Then
                    数据库访问.数据库命令.运行语句(sql_dzdtzzh_del & i组合ID)
                    DataGridView1.Rows.RemoveAt(DataGridView1.SelectedRows(0).Index)
                End If
            End If
        Catch ex As Exception
            sys.记录错误(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clicking a combination rebuilds the product grid from that row's product field.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            Try
                DataGridView2.Rows.Clear()
            Catch ex As Exception

            End Try
            Dim str As String = DataGridView1.CurrentRow.Cells(Column1组合商品.Name()).Value.ToString
            ' Example: "12=2|15=1|" splits into "12=2", "15=1" and "", the empty part is skipped,
            ' and spbm becomes 12','15; parts whose text before "=" is not an integer are dropped.
            Dim strs() As String = str.Split("|")
            Dim strs1() As String
            Dim spbm As String = ""
            For i As Integer = 0 To strs.Length() - 1
                If strs(i).Trim <> "" Then
                    strs1 = strs(i).Trim.Split("=")
                    Dim 商品ID值 As Integer
                    If strs1(0).Trim <> "" AndAlso Integer.TryParse(strs1(0).Trim, 商品ID值) Then
                        If spbm.Trim = "" Then
                            spbm = strs1(0).Trim
                        Else
                            spbm = spbm & "','" & strs1(0).Trim
                        End If
                    End If
                End If
            Next
            ' Orders products by where their ID appears in the joined list "12|15", keeping the
            ' combination's own order; an empty spbm yields in ('') and an empty grid.
            Dim sql As String = " order by locate(ID,'" & spbm.Replace("','", "|") & "')"
            ' locate takes the search text first and SQLite's instr takes it second, so the
            ' arguments are swapped.
            If 数据库访问.数据库命令.数据库种类 = "sqlite" Then
                sql = " order by instr('" & spbm.Replace("','", "|") & "',ID)"
            End If
            Dim dt As DataTable = 数据库访问.数据库命令.取数据表("select ID," & spmc & "," & fzmg & "," & bmm & "," & tmm & "," & spgg & "," & spdw & "," & bjs & "," & rkjg & "," & ckjg & " from spk where ID in ('" & spbm & "')" & sql)
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    Dim SPID As Integer = 0
                    Dim strGG As String = "" '规格
                    Dim strDW As String = "" '单位
                    Dim str分类 As String = "" '分类
                    ' Specification, unit and category are read under different column keys
                    ' depending on the database kind.
                    If 数据库访问.数据库命令.数据库种类 = "sqlite" Then
                        SPID = CInt(dr("ID").ToString)
                        strGG = dr(xurmsl).ToString
                        strDW = dr(kdth55).ToString
                        str分类 = dr(flNTXYZGoK).ToString
                    Else
                        SPID = CInt(dr("ID").ToString)
                        strGG = dr(zUZlmXlbLL).ToString
                        strDW = dr(lhtEWrjRzJ).ToString
                        str分类 = dr(Z1ym3kg7uA).ToString
                    End If
                    Dim strMC As String = dr(Ae9ULQSO1o).ToString
                    Dim strBM As String = dr(WQIQmweUfW).ToString
                    Dim STR助记码 As String = dr(e9LZD1Htnm).ToString
                    Dim num库存 As String = dr("库存").ToString
                    Dim 原库存 As String = num库存
                    ' Without decimal stock, CInt rounds to the nearest even integer on halves, so
                    ' "2.5" shows as 2 and "3.5" as 4; text that fails conversion is shown
                    ' unchanged.
                    Try
                        If Not sys.库存用小数 Then
                            num库存 = CStr(CInt(num库存))
                        End If
                    Catch ex As Exception
                        num库存 = 原库存
                    End Try
                    Dim num入库价 As Double = 0 : Dim num出库价 As Double = 0
                    ' Prices default to 0 when empty; a conversion failure leaves any price not
                    ' yet read at 0.
                    Try
                        If Not dr("rkj") Is Nothing AndAlso dr("rkj").ToString() <> "" Then
                            num入库价 = CDbl(dr("rkj"))
                        End If
                        If Not dr("ckj") Is Nothing AndAlso dr("ckj").ToString() <> "" Then
                            num出库价 = CDbl(dr("ckj"))
                        End If
                    Catch ex As Exception

                    End Try
                    Dim strTM As String = dr(tmm).ToString
                    Dim num报警数 As String = dr(cstmmg).ToString
                    Dim Str备注 As String = dr(LUCzh56yOG).ToString

                    ' nopic is kept when pictures are off, the product has no image, or any step
                    ' below throws.
                    Dim myImg As Image = My.Resources.nopic
                    Try
                        If Me.显示图片 Then

                            ' With SQLite the image bytes are in the row: a named but missing file
                            ' is rewritten from the bytes, an existing file is read instead, and
                            ' an unnamed image is saved under a new ID_timestamp name that is
                            ' written back to spk so later loads use the file.
                            If 数据库访问.数据库命令.数据库种类 = "sqlite" Then

                                If dr(y75rCqCfDb).ToString() <> "" Then
                                    Dim fname As String = sys.启动目录 & MXPIC & dr(scsdtz).ToString
                                    If dr(scsdtz).ToString.Trim <> "" Then
                                        If Not My.Computer.FileSystem.FileExists(fname) Then
                                            myImg = sys.字节成图片(CType(dr(y75rCqCfDb), Byte()))

                                            myImg = New Bitmap(myImg, 100, 100)
                                            Dim bytes As Byte() = CType(dr(y75rCqCfDb), Byte())
                                            Dim m As MemoryStream = New MemoryStream(bytes)
                                            Dim imagex As Image = Image.FromStream(m)
                                            imagex.Save(fname)
                                            m.Close()
                                        Else
                                            ' The source image is disposed after copying into a
                                            ' new Bitmap, so the file is not kept open by the
                                            ' grid.
                                            Using srcImg As Image = Image.FromFile(fname)
                                                myImg = New Bitmap(srcImg, 100, 100)
                                            End Using
                                        End If
                                    Else
                                        Dim 新文件名 As String = sys.启动目录 & MXPIC & SPID & "_" & DateTime.Now.ToString("yyyyMMddHHmmss") & TPKZK
                                        myImg = sys.字节成图片(CType(dr(y75rCqCfDb), Byte()))
                                        Dim bytes As Byte() = CType(dr(y75rCqCfDb), Byte())
                                        Dim m As MemoryStream = New MemoryStream(bytes)
                                        Dim imagex As Image = Image.FromStream(m)
                                        imagex.Save(新文件名)
                                        m.Close()
                                        数据库访问.数据库命令.运行语句("update spk set " & scsdtz & "='" & 新文件名 & "' where ID=" & SPID)
                                    End If
                                Else
                                    ' Without stored bytes, only an existing file supplies the
                                    ' picture.
                                    Dim fname As String = sys.启动目录 & MXPIC & dr(scsdtz).ToString
                                    If dr(scsdtz).ToString.Trim <> "" AndAlso My.Computer.FileSystem.FileExists(fname) Then
                                        Using srcImg As Image = Image.FromFile(fname)
                                            myImg = New Bitmap(srcImg, 100, 100)
                                        End Using
                                    End If
                                End If
                            Else
                                ' Other database kinds read pictures from file only.
                                Dim fname As String = sys.启动目录 & MXPIC & dr(scsdtz).ToString
                                If dr(scsdtz).ToString.Trim <> "" AndAlso My.Computer.FileSystem.FileExists(fname) Then
                                    Using srcImg As Image = New Bitmap(fname)
                                        myImg = New Bitmap(srcImg, 100, 100)
                                    End Using
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        myImg = My.Resources.nopic
                    End Try
                    ' Values must follow DataGridView2's column order; each amount is stock times
                    ' price, formatted with sys.金额格式串 and parsed back to round it, e.g. 3 × 2.456
                    ' = 7.368 becomes 7.37 under a two-decimal format.
                    DataGridView2.Rows.Add(SPID, strBM, myImg, strMC, STR助记码, str分类, strGG, strDW, num库存, num入库价, Convert.ToDouble(Convert.ToDouble(num库存 * num入库价).ToString(sys.金额格式串)), num出库价, Convert.ToDouble(Convert.ToDouble(num库存 * num出库价).ToString(sys.金额格式串)), strTM, num报警数, Str备注)

                Next
            End If
        Catch ex As Exception
            sys.记录错误(ex)
        End Try
    End Sub

    Private Sub Button1开始搜索_Click(sender As Object, e As EventArgs) Handles Button1开始搜索.Click
        Try
            ' Single quotes are doubled before the text is embedded in the filter; blank text does
            ' nothing here.
            If TextBox1搜索编号.Text.Trim <> "" Then
                读取数据(cskulQIZLCC & TextBox1搜索编号.Text.Replace("'", "''") & PIC_OR & LjzoIBc1Fg)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every keystroke runs a query; clearing the box reloads the full list.
    ''' </summary>
    Private Sub TextBox1搜索编号_TextChanged(sender As Object, e As EventArgs) Handles TextBox1搜索编号.TextChanged
        Try
            If TextBox1搜索编号.Text.Trim <> "" Then
                Button1开始搜索_Click(Nothing, Nothing)
            Else
                读取数据("")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComboBox1排序_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1排序.SelectedIndexChanged
        Try
            ' After Load, the chosen sort is saved to the config and the list is reloaded with it.
            If Me.加载排序 Then
                sys.写INI项(xtsjkdz, ywdtcxs, ComboBox1排序.Text, sys.配置文件位置)
                读取数据("")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub DataGridView1_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Try
            ' Draws the 1-based row number right-aligned in the row header, 4 pixels in from its
            ' right edge; row index 0 shows "1".
            Dim rectangle As New Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, DataGridView1.RowHeadersWidth - 4, e.RowBounds.Height)
            TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), DataGridView1.RowHeadersDefaultCellStyle.Font, rectangle, DataGridView1.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
        Catch ex As Exception

        End Try
    End Sub
End Class
