' Handles barcode scans on a stock document form. Each scan looks up one product by its tm or zjbm
' code. If the product is already in DataGridView1, its row's quantity goes up by one; otherwise a
' new row is added. The quantity and amount totals are then recomputed. When 状态 = 1, the price
' comes from ysjia and 列数量1 is added to; for any other value, 列数量1 is subtracted from and a scan
' that would take it below zero is refused. Other handlers toggle product images and row heights,
' put a default image into added rows, rename headers from a text file and save column order.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Web.Security.AntiXss
Imports System.Management
Imports System.Drawing.Printing
Imports norrivan.货位管理 '引用
Imports norrivan.ClsTool
Partial Public Class 入库单
    Inherits Form

    ''' <summary>
    ''' Path argument given to 保存设置 when column display order is saved.
    ''' </summary>
    Private LUpZRRaaOR As String
    ''' <summary>
    ''' Column order is saved only while this is True.
    ''' </summary>
    Private FoaZiejilP As Boolean
    ''' <summary>
    ''' Set True when a scan matches a product. It is reset to False only when the scan handler
    ''' reaches its end, so the early Return paths leave it True.
    ''' </summary>
    Private 找到扫描商品 As Boolean

    ''' <summary>
    ''' Runs on every text change, including the clearing at the end of a successful scan. That
    ''' clearing re-enters this handler with empty text, which does nothing. Any exception, such as
    ''' a non-numeric cpbh passed to CInt, goes to 报错.
    ''' </summary>
    Private Sub TextBox1扫描枪条码_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1扫描枪条码.TextChanged
        Dim dt1 As DataTable
        Dim 扫描条码 As String
        Dim 物资编码 As Integer
        Dim 原图 As Image
        Dim 售价 As Double
        Dim u8出库价 As Double
        Dim 图片文件 As String
        Dim 单价 As Double
        Dim 规格 As String
        Dim dt4 As DataTable
        Dim 产品编号 As String
        Dim 供应商 As String
        Dim 产品名称 As String
        Dim 标记 As String
        Dim 库存量 As String
        Dim 原数量 As String
        Dim 入库量 As String
        Dim 已存在 As Boolean
        Dim 库位 As String
        Dim 金额合计 As Double
        Dim 数量合计 As Integer
        Dim 编号 As String
        Dim dt3 As DataTable
        Dim i As Integer
        Dim 已添加数 As Integer
        Dim 小计 As Double
        Dim 新小计 As Double
        Dim n As Integer
        Dim m As Integer
        Dim j As Integer
        Try

            If TextBox1扫描枪条码.Text.Trim <> "" Then
                扫描条码 = TextBox1扫描枪条码.Text.Trim
                '验证是否已存在
                dt1 =
                    ClsDatabase.连接并返回数据("select cpbh,cplbid, jslv,chckjle,scbh, cpmch,gg,ysjia,xh,tm,yzmjbh from shangpsj where tm='" & 扫描条码.Replace("'", "''") & _
                        "' or zjbm='" & 扫描条码.Replace("'", "''") & "' collate Chinese_PRC_CI_AS")
                ' Only the first matching row is used when both tm and zjbm match different
                ' products. With no match, nothing changes and the text stays in the box.
                If dt1.Rows.Count > 0 Then
                    找到扫描商品 = True
                    物资编码 = CInt(dt1.Rows(0).Item("cpbh").ToString())
                    图片文件 = dt1.Rows(0).Item("cplbid").ToString()
                    库位 = dt1.Rows(0).Item("jslv").ToString()
                    产品名称 = dt1.Rows(0).Item("cpmch").ToString
                    供应商 = dt1.Rows(0).Item("chckjle").ToString()
                    编号 = ""
                    规格 = ""
                    ' 编号 and 规格 stay empty unless cuscompany has a row whose id equals scbh or gg.
                    dt3 = ClsDatabase.连接并返回数据("select xh from cuscompany where id=" &
                                               dt1.Rows(0).Item("scbh").ToString)
                    If dt3.Rows.Count > 0 Then
                        编号 = dt3.Rows(0).Item("xh").ToString
                    End If
                    dt4 = ClsDatabase.连接并返回数据("select xh from cuscompany where id=" &
                                                     dt1.Rows(0).Item("gg").ToString)
                    If dt4.Rows.Count > 0 Then
                        规格 = dt4.Rows(0).Item("xh").ToString
                    End If
                    入库量 = 1
                    单价 = CDbl(dt1.Rows(0).Item("chckjle").ToString())
                    ' Every other 状态 keeps chckjle as the unit price.
                    If 状态 = 1 Then
                        单价 = CDbl(dt1.Rows(0).Item("ysjia").ToString())
                    End If

                    u8出库价 = 0
                    售价 = 0
                    u8出库价 = CDbl(dt1.Rows(0).Item("chckjle").ToString())
                    售价 = CDbl(dt1.Rows(0).Item("ysjia").ToString())

                    标记 = dt1.Rows(0).Item("xh").ToString()
                    库存量 = dt1.Rows(0).Item("tm").ToString()
                    原数量 = dt1.Rows(0).Item("tm").ToString()
                    产品编号 = dt1.Rows(0).Item("cpbh").ToString()
                    单价 = Convert.ToDouble(单价)
                    原图 = 添加图片()
                    ' The stored name is trimmed for the existence check but not in the path that
                    ' is opened.
                    If dt1.Rows(0).Item("yzmjbh").ToString.Trim <> "" AndAlso My.Computer.FileSystem.FileExists(图片路径 & "\" & dt1.Rows(0).Item("yzmjbh").ToString.Trim) Then
                        ' Scaling into a new 100x100 Bitmap copies the pixels, so disposing the
                        ' source at End Using releases the file. The image size matches the
                        ' 100-pixel row height set by the image checkbox.
                        Using 源图 As Image = Image.FromFile(图片路径 & "\" & dt1.Rows(0).Item("yzmjbh").ToString)
                            原图 = New Bitmap(源图, 100, 100)
                        End Using
                    End If

                    已存在 = False
                    ' Stops one short of the last grid row. The totals loop below uses the same
                    ' bound, so the last row is never matched or summed.
                    For i = 0 To DataGridView1.RowCount - 2
                        If DataGridView1.Rows(i).Cells(列_产品编号).Value.ToString.Trim = 产品编号 Then
                            已添加数 = CInt(DataGridView1.Rows(i).Cells("列扫描次数").Value.ToString)
                            ' The new quantity is read back at once by the 状态 branches below, so
                            ' this increment must come first.
                            DataGridView1.Rows(i).Cells("列数量").Value = CInt(DataGridView1.Rows(i).Cells("列数量").Value) + 1
                            If 状态 = 1 Then
                                ' For example, 列扫描次数 10 and 列数量 going from 2 to 3 give 列数量1 = 13.
                                DataGridView1.Rows(i).Cells("列数量1").Value = 已添加数 + CInt(DataGridView1.Rows(i).Cells("列数量").Value)
                            Else
                                ' This compares 列扫描次数 with the new 列数量.
                                ' Example: 5 and 3 pass and give 列数量1 = 2.
                                If 已添加数 - CInt(DataGridView1.Rows(i).Cells("列数量").Value) >= 0 Then
                                    DataGridView1.Rows(i).Cells("列数量1").Value = 已添加数 - CInt(DataGridView1.Rows(i).Cells("列数量").Value)
                                Else
                                    ' Undoes the increment so the row keeps its previous quantity.
                                    ' Returning here skips the total recalculation.
                                    DataGridView1.Rows(i).Cells("列数量").Value = CInt(DataGridView1.Rows(i).Cells("列数量").Value) - 1
                                    TextBox1扫描枪条码.SelectAll()
                                    MsgBox("库存不足且未在设置里启用允许强制出库，请入库后再出库")
                                    Return
                                End If
                            End If
                            小计 = CInt(DataGridView1.Rows(i).Cells("列数量").Value) * 单价
                            ' The subtotal is recomputed from the whole quantity at the current
                            ' scan's 单价 and stored as an unformatted Double. New rows hold a
                            ' string formatted with 金额格式.
                            DataGridView1.Rows(i).Cells("列小计").Value = 小计
                            已存在 = True
                            Exit For
                        End If
                    Next
                    ' The first scan of a product always starts with quantity 1, so the new
                    ' subtotal equals 单价.
                    If 已存在 = False Then
                        新小计 = CDbl(入库量) * 单价
                        If 状态 = 1 Then
                            ' Rows.Add raises RowsAdded, which writes a default image into column
                            ' 1 of the last row before the cells below are filled.
                            n = DataGridView1.Rows.Add
                            DataGridView1.Rows(n).Cells("列图片").Value = 产品名称
                            DataGridView1.Rows(n).Cells("列产品图片").Value = 原图
                            DataGridView1.Rows(n).Cells("列添加时间").Value = 供应商
                            DataGridView1.Rows(n).Cells("列生产批号").Value = 编号
                            DataGridView1.Rows(n).Cells("列规格_2").Value = 规格
                            DataGridView1.Rows(n).Cells("列数量").Value =
                                CDbl(入库量).ToString(数量格式)
                            DataGridView1.Rows(n).Cells("列单价").Value =
                                单价.ToString(金额格式)
                            DataGridView1.Rows(n).Cells("列小计").Value =
                                新小计.ToString(金额格式)
                            DataGridView1.Rows(n).Cells("标记").Value = 标记
                            DataGridView1.Rows(n).Cells(列_产品编号).Value = 产品编号
                            DataGridView1.Rows(n).Cells("列物资编码").Value = 物资编码
                            DataGridView1.Rows(n).Cells("列扫描次数").Value = 库存量
                            ' On this path 列数量1 starts at the tm value plus one.
                            DataGridView1.Rows(n).Cells("列数量1").Value = CDbl(原数量) + 1
                            DataGridView1.Rows(n).Cells("列图片文件").Value = 图片文件
                            DataGridView1.Rows(n).Cells("列库存数量").Value =
                                售价.ToString(金额格式)
                            DataGridView1.Rows(n).Cells("列零售价").Value =
                                u8出库价.ToString(金额格式)
                            DataGridView1.Rows(n).Cells("列库位").Value = 库位
                        Else
                            ' With 入库量 = 1, a stock value of 0 or less is refused, and nothing is
                            ' added.
                            If CDbl(库存量) - CDbl(入库量) >= 0 Then
                                m = DataGridView1.Rows.Add
                                DataGridView1.Rows(m).Cells("列图片").Value = 产品名称
                                DataGridView1.Rows(m).Cells("列产品图片").Value = 原图
                                DataGridView1.Rows(m).Cells("列添加时间").Value = 供应商
                                DataGridView1.Rows(m).Cells("列生产批号").Value = 编号
                                DataGridView1.Rows(m).Cells("列规格_2").Value = 规格
                                DataGridView1.Rows(m).Cells("列数量").Value =
                                    CDbl(入库量).ToString(数量格式)
                                DataGridView1.Rows(m).Cells("列单价").Value =
                                    单价.ToString(金额格式)
                                DataGridView1.Rows(m).Cells("列小计").Value =
                                    新小计.ToString(金额格式)
                                DataGridView1.Rows(m).Cells("标记").Value = 标记
                                DataGridView1.Rows(m).Cells(列_产品编号).Value = 产品编号
                                DataGridView1.Rows(m).Cells("列物资编码").Value = 物资编码
                                DataGridView1.Rows(m).Cells("列扫描次数").Value = 库存量
                                ' On the outgoing path, 列数量1 starts at stock minus one unit.
                                DataGridView1.Rows(m).Cells("列数量1").Value = CDbl(库存量) - CDbl(入库量)
                                DataGridView1.Rows(m).Cells("列图片文件").Value = 图片文件
                                DataGridView1.Rows(m).Cells("列库存数量").Value =
                                    售价.ToString(金额格式)
                                DataGridView1.Rows(m).Cells("列零售价").Value =
                                    u8出库价.ToString(金额格式)
                                DataGridView1.Rows(m).Cells("列库位").Value = 库位
                            Else
                                TextBox1扫描枪条码.SelectAll()
                                MsgBox("库存必须大于出库数量，当前库存是：" & 供应商 & "，" & 规格 & "请入库后再出库")
                                Return
                            End If
                        End If
                    End If
                    数量合计 = 0
                    金额合计 = 0
                    ' Totals are rebuilt from every row rather than adjusted, so edited or refused
                    ' rows stay consistent. CInt rounds after each addition, so fractional
                    ' quantities are rounded step by step.
                    For j = 0 To DataGridView1.RowCount - 2
                        If DataGridView1.Rows(j).Cells("列数量").Value.ToString.Trim <> "" Then
                            数量合计 = CInt(数量合计 +
                                     CDbl(DataGridView1.Rows(j).Cells("列数量").Value.ToString))
                            金额合计 = 金额合计 + Convert.ToDouble(DataGridView1.Rows(j).Cells("列小计").Value.ToString)
                        End If
                    Next
                    TextBox1数量.Text = CStr(数量合计)
                    TextBox1总额.Text = 格式化金额(金额合计)
                    ' Clearing the box readies it for the next scan.
                    TextBox1扫描枪条码.Text = ""
                End If
            End If

        Catch ex As Exception
            报错(ex)
        End Try
        找到扫描商品 = False
    End Sub


    ''' <summary>
    ''' The choice is saved first, so it persists even if the grid updates below fail.
    ''' </summary>
    Private Sub CheckBox1显示产品图片_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _
        CheckBox1显示产品图片.CheckedChanged
        Try

            保存设置(DG1, "yzmjbh", CheckBox1显示产品图片.Checked, 配置文件)
            Dim i, j As Integer
            If CheckBox1显示产品图片.Checked = True Then
                DataGridView1.Columns("列产品图片").Visible = True
                ' RowTemplate.Height affects only rows added later; existing rows are resized in
                ' the loops below.
                DataGridView1.RowTemplate.Height = 100
                DataGridView1自动查询产品.Columns(列_成品图片).Visible = True
                DataGridView1自动查询产品.RowTemplate.Height = 60
            Else
                DataGridView1.Columns("列产品图片").Visible = False
                DataGridView1.RowTemplate.Height = 23
                DataGridView1自动查询产品.Columns(列_成品图片).Visible = False
                DataGridView1自动查询产品.RowTemplate.Height = 23
            End If
            ' Errors while resizing rows are ignored, so the visibility and template changes still
            ' stand.
            Try
                If CheckBox1显示产品图片.Checked = True Then
                    For i = 0 To DataGridView1.RowCount - 1
                        DataGridView1.Rows(i).Height = 100
                    Next
                Else
                    For j = 0 To DataGridView1.RowCount - 1
                        DataGridView1.Rows(j).Height = 23
                    Next
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills column index 1 of the grid's last row with 添加图片(), whatever row index the event
    ''' reports. Errors are ignored.
    ''' </summary>
    Private Sub DataGridView1_RowsAdded(sender As Object,
                                        e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles _
        DataGridView1.RowsAdded
        Try
            Dim 图片 As Image = 添加图片()
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(1).Value = 图片
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves headers unchanged when the file is missing, a name is not found, the value is blank
    ''' or any error occurs.
    ''' </summary>
    Public Sub 重命名列()
        Try
            Dim jsonStr As String
            If IO.File.Exists(列名配置路径) Then
                jsonStr = IO.File.ReadAllText(列名配置路径)
                For i As Integer = 0 To Me.DataGridView1.ColumnCount - 1
                    ' Every "列" is removed. For example, "列单价" looks up the line "单价名称=新名".
                    Dim colName As String = DataGridView1.Columns(i).Name.Replace("列", "")
                    ' A substring test: 数量 also matches text that mentions only 数量1, and then the
                    ' lookup below decides.
                    If jsonStr.Contains(colName) Then
                        ' Keeps only the text before the first carriage return, so the value must
                        ' sit on one line.
                        Dim colTitleName As String = JsonGet(colName & "名称=", "", jsonStr).Split(vbCr)(0)
                        If colTitleName.Trim <> "" Then
                            Me.DataGridView1.Columns(i).HeaderText = colTitleName.Trim
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moving one column shifts the DisplayIndex of others, so every column's index is saved, each
    ''' under its own column name.
    ''' </summary>
    Private Sub DataGridView1_ColumnDisplayIndexChanged(sender As Object,
                                                        e As System.Windows.Forms.DataGridViewColumnEventArgs) _
        Handles DataGridView1.ColumnDisplayIndexChanged
        Try
            If FoaZiejilP Then
                For i As Integer = 0 To DataGridView1.ColumnCount - 1
                    保存设置(DG1, DataGridView1.Columns(i).Name, DataGridView1.Columns(i).DisplayIndex, LUpZRRaaOR)
                Next
            End If
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub

End Class
