Imports System.IO.File
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Security.Cryptography
Imports System.Management


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses which placeholder hint the Leave handler puts back into TextBox1入库_查询条件: 0, 1 or 2
    ''' each pick a different hint, and any other value leaves the box empty but still grey.
    ''' </summary>
    Private me_TextBox1_Click_Number As Integer
    ''' <summary>
    ''' Holds the full SELECT text from the most recent call to 入库信息商品方式, so it is kept after the
    ''' method returns.
    ''' </summary>
    Private 入库商品方式_查询语句 As String

    ''' <summary>
    ''' Rebuilds the goods-by-item grid from file_入库单. It builds a WHERE clause from the user type,
    ''' the caller's fragment and the search controls, then adds one grid row per record with an
    ''' optional 100x100 picture. Last, it fills row 0 of the totals grid. Any exception is passed
    ''' to 报错.
    ''' </summary>
    Public Sub 入库信息商品方式(ByVal sqlstr As String)
        Try
            ' The DataSource is cleared before Rows.Clear because rows cannot be cleared while the
            ' grid is bound. Each call has its own Try so that if one fails, the other still runs.
            Try
                DataGridView1入库商品列表.DataSource = Nothing
            Catch ex As Exception
            End Try
            Try
                DataGridView1入库商品列表.Rows.Clear()
            Catch ex As Exception
            End Try

            Dim User_num_kx As String = ""
            Dim User_Passwd_kx As String = ""
            ' For usertype "管理员", only All_User_num is appended and the password fragment stays
            ' empty. Both values are joined to the SQL as written, so each must be empty or a
            ' complete clause that starts with its own connector.
            If usertype = "管理员" Then
                User_num_kx = All_User_num
            Else
                User_num_kx = User_num
                User_Passwd_kx = User_Passwd
            End If


            Dim 商品搜索文件名框 As String = "file_地区hh and  file_类型coad like '%" + File_类型coad + "%' "
            If usertype = "是" Then 商品搜索文件名框 = "1=1"
            ' Any non-blank sqlstr other than the literal "\\\" drops the default file filter.
            If sqlstr.Trim <> "" And sqlstr.Trim <> "\\\" Then 商品搜索文件名框 = "1=1" '全部选择搜索时，鼠标移上去图片要显示

            If ComboBox1出入库分类商品方式.Text = "" And (TextBox1入库商品方式搜索条件.Text.Trim = "" Or TextBox1入库商品方式搜索条件.Text.Trim = "请输入查询条件") And DateTimePicker1入库商品方式搜索日期1.Checked = False And DateTimePicker1入库商品方式搜索日期2.Checked = False Then 商品搜索文件名框 = "file_地区hh and  file_类型coad like '%" + File_类型coad + "%' "
            ' Only an exact textual match of this clause is rewritten. Any other spacing or
            ' quoting passes through unchanged.
            If sqlstr.Contains("datead >='2010-02-28'") Then
                sqlstr = sqlstr.Replace("datead >='2010-02-28'", "datead >='2010-01-28'")
            End If
            '加载数据
            入库商品方式_查询语句 = "SELECT file_makeperson,file_indate,datead,file_goodsclass,file_goodstype,file_spgg,file_code,file_jldw,file_amount,file_PurchasePrice,file_PurchaseSum,file_storen,file_storefloor,file_PackingAmount,file_SalePrice,file_SaleSum,file_Productdate,file_Periodvalidity,file_goodsbz,file_SupplierName,file_Kh_Tel,file_Kh_Email,file_khkh_code,file_ActualWeight,file_ActualL,file_ActualW,file_ActualHe,file_ysfs,file_kdipzhm FROM file_入库单 where " + 商品搜索文件名框 + " and file_storen <> '已出租' " + User_Passwd_kx + User_num_kx + " " + sqlstr.Replace("商品分类", "file_goodsclass") + " order by datead DESC,file_indate desc "

            ' sqlstr is appended after the user fragments, so it must start with a connector such
            ' as " and". The word 商品分类 inside it is replaced with file_goodsclass. Rows come
            ' newest first by datead, then by file_indate, so 产品序号 1 is the newest record.
            Dim dt As DataTable = rs(入库商品方式_查询语句)
            ' With zero rows, the goods grid stays empty, but the totals row below is still
            ' recomputed.
            If dt.Rows.Count > 0 Then
                CheckBox1显示产品图片.Visible = False
                If TabControl1入库选项卡.SelectedTab Is TabPage1按商品方式查看 Then
                    ' On the item tab, a non-empty ini value is assigned straight to Checked. This
                    ' relies on VB's implicit conversion from string to Boolean.
                    If getini("power_php", "show_product_picture", "", Config_ini_path).ToString <> "" Then
                        CheckBox1显示产品图片.Checked = getini("power_php", "show_product_picture", "", Config_ini_path).ToString
                    Else
                        CheckBox1显示产品图片.Visible = False
                    End If
                End If
                If getini("power_php", "show_product_picture", "", Config_ini_path).ToString <> "" AndAlso getini("power_php", "show_product_picture", "", Config_ini_path).ToString = "否" Then
                    DataGridView1入库商品列表.Columns("产品图片").Visible = False
                    DataGridView1入库商品列表.RowTemplate.Height = 23
                    DataGridView1入库商品列表_合计.Columns("入库_图片").Visible = False
                    CheckBox1显示产品图片.Checked = False
                Else
                    CheckBox1显示产品图片.Checked = True
                    DataGridView1入库商品列表.Columns("产品图片").Visible = True
                    DataGridView1入库商品列表.RowTemplate.Height = 100
                    DataGridView1入库商品列表_合计.Columns("入库_图片").Visible = True
                End If
                '执行你的循环显示
                Dim i As Integer = 0
                For Each row As DataRow In dt.Rows
                    ' i gives a 1-based sequence number in query order, separate from the grid's
                    ' row index.
                    i += 1
                    Dim 商品品名 As String = row.Item("file_goodstype").ToString

                    ' Every row starts with the missing-picture resource and keeps it unless a
                    ' picture is loaded below.
                    Dim Bitmap_产品图片 As Bitmap = Global.norrivan.My.Resources.图片缺失
                    Try
                        If CheckBox1显示产品图片.Checked = True Then
                            ' For usertype "是", the row's image column is tried first through
                            ' Image_2_imagestr. Otherwise it falls back to the cached file named
                            ' by file_kdipzhm under 本地图片缓存文件夹\客户图片. The inner Try makes any
                            ' failure here keep the placeholder.
                            If usertype = "是" Then
                                Try
                                    If row.Item("image").ToString <> "" Then
                                        Bitmap_产品图片 = Image_2_imagestr(row.Item("image"))
                                        ' Scaling to 100x100 matches the 100-pixel RowTemplate
                                        ' height set when pictures are shown.
                                        Bitmap_产品图片 = New Bitmap(Bitmap_产品图片, 100, 100)
                                    Else '没有的话，在产品表中读取
                                        Dim file_name_1 As String = 本地图片缓存文件夹 + "\" + "客户图片" + "\" & row.Item("file_kdipzhm").ToString
                                        '设置图片参数
                                        If row.Item("file_kdipzhm").ToString.Trim <> "" AndAlso My.Computer.FileSystem.FileExists(file_name_1) Then
                                            Bitmap_产品图片 = New Bitmap(file_name_1)
                                            Bitmap_产品图片 = New Bitmap(Bitmap_产品图片, 100, 100)
                                        End If
                                    End If

                                Catch ex As Exception

                                End Try
                            Else
                                ' All other user types use only the local cache file. A blank
                                ' file_kdipzhm or a file that does not exist leaves the
                                ' placeholder.
                                Dim file_name As String = 本地图片缓存文件夹 + "\" + "客户图片" + "\" & row.Item("file_kdipzhm").ToString
                                '设置图片参数
                                If row.Item("file_kdipzhm").ToString.Trim <> "" AndAlso My.Computer.FileSystem.FileExists(file_name) Then
                                    Bitmap_产品图片 = New Bitmap(file_name)
                                    Bitmap_产品图片 = New Bitmap(Bitmap_产品图片, 100, 100)
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        ' Any load or decode failure resets to the placeholder, so each row still
                        ' gets an image cell.
                        Bitmap_产品图片 = Global.norrivan.My.Resources.图片缺失
                    End Try

                    ' Rows.Add returns the new row's index, and that index is used to address
                    ' every cell below.
                    Dim it As Integer = DataGridView1入库商品列表.Rows.Add()
                    DataGridView1入库商品列表.Rows.Item(it).Cells("产品序号").Value = i
                    DataGridView1入库商品列表.Rows.Item(it).Cells("产品品名").Value = 商品品名
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_goodsclass").Value = row.Item("file_goodsclass")
                    DataGridView1入库商品列表.Rows.Item(it).Cells("产品图片").Value = Bitmap_产品图片
                    DataGridView1入库商品列表.Rows.Item(it).Cells("产品编号").Value = row.Item("file_kdipzhm").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("规格").Value = row.Item("file_spgg").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_goodsbz").Value = row.Item("file_goodsbz").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_ActualWeight").Value = row.Item("file_ActualWeight").ToString
                    ' Only the length is converted with CDbl and formatted with 长度数量ToString.
                    ' Width and height are shown as raw text. A DBNull or non-numeric length
                    ' throws to the outer handler, and rows after it are not added.
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_ActualL").Value = (CDbl(row.Item("file_ActualL"))).ToString(长度数量ToString)
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_ActualW").Value = (row.Item("file_ActualW").ToString)
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_ActualHe").Value = (row.Item("file_ActualHe").ToString)
                    DataGridView1入库商品列表.Rows.Item(it).Cells("计量单位").Value = row.Item("file_jldw").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_amount").Value = row.Item("file_amount").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_PackingAmount").Value = row.Item("file_PackingAmount").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_Productdate").Value = row.Item("file_Productdate").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_Periodvalidity").Value = row.Item("file_Periodvalidity").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_ysfs").Value = row.Item("file_ysfs").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_SalePrice").Value = row.Item("file_SalePrice").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_SaleSum").Value = row.Item("file_SaleSum").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_khkh_code").Value = row.Item("file_khkh_code").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_SupplierName").Value = row.Item("file_SupplierName").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_storefloor").Value = row.Item("file_storefloor").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_storen").Value = row.Item("file_storen").ToString

                    DataGridView1入库商品列表.Rows.Item(it).Cells("日期").Value = row.Item("datead").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("入库制单人").Value = row.Item("file_makeperson").ToString
                    DataGridView1入库商品列表.Rows.Item(it).Cells("file_indate").Value = row.Item("file_indate").ToString
                    Try
                    Catch ex As Exception

                    End Try


                Next '循环结束

            End If

            ' The totals query filters only by the 已出租 exclusion and sqlstr. It does not use the
            ' file filter or the user fragments applied to the list.
            Dim dt_合计 As DataTable = rs("SELECT SUM(file_storen) as file_storen,sum(file_PurchaseSum) as file_PurchaseSum FROM file_入库单  where file_storen <> '已出租' " + sqlstr)
            ' The totals grid must already hold a row 0; this method writes into it and never adds
            ' it.
            Dim row_合计 As DataGridViewRow = DataGridView1入库商品列表_合计.Rows(0)

            row_合计.Cells("file_storen").Value = dt_合计.Rows(0).Item("file_storen")
            ' SUM gives NULL when no rows match, and NULL is shown as "0.00". Otherwise the sum is
            ' formatted with 金额数量ToString. file_storen is written unformatted.
            If dt_合计.Rows(0).Item("file_PurchaseSum") Is Nothing OrElse dt_合计.Rows(0).Item("file_PurchaseSum").ToString = "" Then
                row_合计.Cells("file_PurchaseSum").Value = "0.00"
            Else
                row_合计.Cells("file_PurchaseSum").Value = CDbl(dt_合计.Rows(0).Item("file_PurchaseSum")).ToString(金额数量ToString)
            End If
            ' The style is reapplied on every call, so the totals row always keeps its highlight
            ' after a refresh.
            row_合计.DefaultCellStyle.BackColor = Color.FromArgb(227, 244, 255)
            row_合计.DefaultCellStyle.Font = New Font("微软雅黑", 9, FontStyle.Regular Or FontStyle.Bold)
            row_合计.DefaultCellStyle.ForeColor = Color.DodgerBlue

        Catch ex As Exception
            报错(ex)
        End Try
    End Sub

    Private Sub TextBox1入库_查询条件_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1入库_查询条件.Click
        Try
            ' Any text containing 请输入 is treated as a placeholder hint. It is cleared and switched
            ' to black so the user types on a blank box.
            If TextBox1入库_查询条件.Text.Trim.Contains("请输入") Then
                TextBox1入库_查询条件.Text = ""
                TextBox1入库_查询条件.ForeColor = Color.Black
            End If
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub


    Private Sub TextBox1入库_查询条件_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1入库_查询条件.Leave
        Try
            ' Only a blank box gets a hint back. Gainsboro marks the text as a hint for the Click
            ' handler and the search code.
            If TextBox1入库_查询条件.Text.Trim = "" Then
                If me_TextBox1_Click_Number = 0 Then TextBox1入库_查询条件.Text = "请输入商品品名、规格、备注..."
                If me_TextBox1_Click_Number = 1 Then TextBox1入库_查询条件.Text = "请输入客户名称、客户编号、客户编码..."
                If me_TextBox1_Click_Number = 2 Then TextBox1入库_查询条件.Text = "请输入供应商名称..."

                TextBox1入库_查询条件.ForeColor = Color.Gainsboro
            End If
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub

    Private Sub TextBox1入库_查询条件_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1入库_查询条件.MouseLeave
    End Sub

    Private Sub DataGridView1入库商品列表_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DataGridView1入库商品列表.Scroll
        Try
            ' Copying the horizontal offset keeps the totals row aligned under the scrolled goods
            ' columns.
            DataGridView1入库商品列表_合计.HorizontalScrollingOffset = DataGridView1入库商品列表.HorizontalScrollingOffset
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub

    Private Sub DataGridView1入库商品列表_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1入库商品列表.ColumnWidthChanged
        Try
            ' Widths are matched by column index, so the totals grid must have the same column
            ' count and order as the goods grid.
            DataGridView1入库商品列表_合计.Columns(e.Column.Index).Width = e.Column.Width
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub

End Class
