Imports grproLib
Imports System.Data.SqlClient
Imports System.IO
Imports System.Web
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Public Class 产品选择
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the page query built on the last call to 读取数据, including its TOP limit, paging clause
    ''' and hide-zero-stock clause.
    ''' </summary>
    Dim sqlStr0 As String
    ''' <summary>
    ''' The 1-based page that 读取数据 loads. Values of zero or below are raised to 1 before the paging
    ''' clause is built.
    ''' </summary>
    Dim CurrentPage As Integer
    Dim TotalPages As Integer
    ''' <summary>
    ''' When False, 读取数据 shows only 5 rows per page. It also calls 禁止选择行 if more than 30 rows are
    ''' added.
    ''' </summary>
    Dim SelectableRow As Boolean
    ''' <summary>
    ''' Kept between calls and never cleared in this code. Once the near-expiry query has been
    ''' built, every later call to 读取数据 replaces the caller's condition with it.
    ''' </summary>
    Dim buildStr As String = ""

    ''' <summary>
    ''' Takes a WHERE condition on T产品, or a full select whose ID column lists products. It counts
    ''' the matches, fetches one page and adds each row to the grid through 添加行. It then fills the
    ''' totals row and always ends by invoking 显示行内容 and FillColor.
    ''' </summary>
    Sub 读取数据(ByVal sqlstr As String)
        Try
            If 查询即将过期商品 Then
                ' Selects products whose expiry date is on or before today. The date is written as
                ' yyyy-MM-dd and wrapped in the database's date delimiter.
                buildStr = "SELECT AA_cangkudangqiankuncun as 单品库存,Z记录编号 as 产品ID ,aa_产品名称 as 名称,aa_颜色 as 颜色,aa_大小尺寸 as 大小尺寸,aa_产品编码,aa_计量单位,aa_条码 as 条码,aa_q批发价 as 批发价,aa_L零售价 as 零售价,aa_保质期,aa_保质期单位 from T产品 where (aa_过期日期 <= " & 日期界定符 & DateTime.Now.ToString("yyyy-MM-dd") & 日期界定符 & ")"
                If DBtype = "Access" Then
                    ' Access compares through CDate on the expiry column, so the comparison is
                    ' made as a date.
                    buildStr = "SELECT AA_cangkudangqiankuncun as 单品库存,Z记录编号 as 产品ID ,aa_产品名称 as 名称,aa_颜色 as 颜色,aa_大小尺寸 as 大小尺寸,aa_产品编码,aa_计量单位,aa_条码 as 条码,aa_q批发价 as 批发价,aa_L零售价 as 零售价,aa_保质期,aa_保质期单位 from T产品 where (CDate(aa_过期日期) <= " & 日期界定符 & DateTime.Now.ToString("yyyy-MM-dd") & 日期界定符 & ")"
                End If
            End If
            If buildStr.Trim <> "" Then
                ' Nests the expiry query as a subquery and keeps only its 产品ID values, discarding
                ' the condition passed in.
                sqlstr = "Z记录编号 in (select 产品ID from (" & buildStr.Trim & "))"
            End If
            ' 条件接在 T产品 的 where 后面；一条 select（搜索的 product、分类的 商品表）列出的是要显示的商品。
            If sqlstr.Trim.StartsWith("select", StringComparison.OrdinalIgnoreCase) Then sqlstr = "Z记录编号 in (select ID from (" & sqlstr & "))"
            ' An empty condition becomes 1=1, so the WHERE clause below stays valid and matches
            ' every product.
            If sqlstr.Trim = "" Then sqlstr = "1=1"


            Try
                ' Clearing the grid is best-effort; a failure here is ignored and loading goes on.
                DataGridView1.Rows.Clear()
            Catch ex As Exception

            End Try
            Try

            Catch ex As Exception

            End Try
            Try
                PictureBox1进度条.Visible = True
                ProgressBar进度77.Visible = True
            Catch ex As Exception

            End Try
            Dim 总进价 As Double = 0.0
            Dim 总批发 As Double = 0.0
            Dim 当前库存 As Double = 0.0
            ' The page size comes from the textbox by implicit conversion. Non-numeric text
            ' throws, and the outer handler reports it.
            Dim 每页行数 As Integer = TextBox1每页商品数.Text.Trim
            Dim 总数sql As String = "select * from T产品 where " & sqlstr
            Dim 总数 As DataTable = 从数据库取出记录(总数sql)
            ' Integer division plus one for a remainder. For example, 23 matches at 10 per page
            ' gives 2, then 3. Seven matches gives 0, which is later raised to 1.
            TotalPages = 总数.Rows.Count \ 每页行数
            If 总数.Rows.Count > 每页行数 Then
                Dim yushu As Integer = 0
                yushu = 总数.Rows.Count Mod 每页行数
                If yushu > 0 Then
                    TotalPages += 1
                End If
            End If
            If CurrentPage <= 0 Then
                CurrentPage = 1
            End If
            If TotalPages <= 0 Then
                TotalPages = 1
            End If
            ' Shows the page as current/total and the full match count, not the number of rows on
            ' this page.
            Label1页数统计.Text = CurrentPage & "/" & TotalPages & "   查询到条目: " & 总数.Rows.Count & " 条"
            Dim strpagelines As String = ""
            If CurrentPage > 1 Then
                ' For page 3 at 10 per page, this excludes the first 20 IDs of T产品 by TOP. That
                ' list is taken over the whole table without the filter.
                strpagelines = "  ID not in (select top " & 每页行数 * (CurrentPage - 1) & " ID from T产品)  and "
            End If
            Dim s0库存 As String = ""
            If CheckBox隐藏0库存.Checked Then
                ' Prepended to the WHERE clause with a trailing "and", so it must come before the
                ' caller's condition.
                s0库存 = " AA_cangkudangqiankuncun > 0 and "
            End If
            If Not SelectableRow Then
                每页行数 = 5
            End If
            sqlStr0 = "select top " & 每页行数 & " AA_cangkudangqiankuncun as 单品库存,Z记录编号 as 产品ID, aa_产品名称 as 名称,aa_颜色 as 颜色,aa_大小尺寸 as 大小尺寸,aa_产品编码 as 编码,aa_计量单位 as 单位, AA_总库存 as 总库存,aa_条码 as 条码,aa_q批发价 as 批发价,aa_L零售价 as 零售价,aa_Q期初数量 as 期初数量,aa_Q期初单价 as 期初单价,aa_历史最近一次入仓时间 as 入库时间,aa_产地 as 产地,aa_品牌 as 品牌,aa_供应商 as 供应商,aa_首次入仓时间 as 首次入仓时间,AA_产品照片 as 产品图片,aa_保质期 as 保质期,aa_保质期单位 as 保质期单位,aa_过期日期 as 过期日期,aa_过期提醒 as 过期提醒 FROM T产品 where " & s0库存 & strpagelines & sqlstr & " order by ID"
            If 客户中心sql.Trim <> "" Then
                ' With a customer-centre subquery, the TOP limit is dropped and results are
                ' restricted to its product IDs. Every match is then fetched, not one page.
                sqlStr0 = "select AA_cangkudangqiankuncun as 单品库存,Z记录编号 as 产品ID, aa_产品名称 as 名称,aa_颜色 as 颜色,aa_大小尺寸 as 大小尺寸,aa_产品编码 as 编码,aa_计量单位 as 单位, AA_总库存 as 总库存,aa_条码 as 条码,aa_q批发价 as 批发价,aa_L零售价 as 零售价,aa_Q期初数量 as 期初数量,aa_Q期初单价 as 期初单价,aa_历史最近一次入仓时间 as 入库时间,aa_产地 as 产地,aa_品牌 as 品牌,aa_供应商 as 供应商,aa_首次入仓时间 as 首次入仓时间,AA_产品照片 as 产品图片,aa_保质期 as 保质期,aa_保质期单位 as 保质期单位,aa_过期日期 as 过期日期,aa_过期提醒 as 过期提醒 FROM T产品 where " & s0库存 & strpagelines & sqlstr & " and Z记录编号 in (" & 客户中心sql & ")"
            End If
            Dim 总table As DataTable = 从数据库取出记录(sqlStr0)
            Try
                ' Sets the progress bar's range to the fetched row count, so each added row
                ' advances it by one.
                ProgressBar进度77.Maximum = 总table.Rows.Count
            Catch ex As Exception

            End Try
            If 总table.Rows.Count > 0 Then

                Dim shuliang As Integer = 0
                For Each row As DataRow In 总table.Rows
                    ' 产品ID is converted to Integer here. A non-numeric ID throws to the outer
                    ' handler and ends the loop for all remaining rows.
                    Dim 行ID As Integer = 0
                    Dim 单品库存 As String = ""
                    Dim 产品ID As String = ""
                    Dim 名称 As String = ""
                    If DBtype = "Access" Then
                        行ID = row.Item("产品ID").ToString
                        单品库存 = row.Item("单品库存").ToString
                        产品ID = row.Item("产品ID").ToString
                        名称 = row.Item("名称").ToString
                    Else
                        行ID = row.Item("产品ID").ToString
                        单品库存 = row.Item("单品库存").ToString
                        产品ID = row.Item("产品ID").ToString
                        名称 = row.Item("名称").ToString
                    End If
                    Dim 规格 As String = row.Item("大小尺寸").ToString
                    Dim 单位 As String = row.Item("单位").ToString
                    Dim 编码 As String = row.Item("编码").ToString
                    Dim 总库存 As String = row.Item("总库存").ToString
                    Dim 条码 As String = row.Item("条码").ToString
                    Dim 产地 As String = row.Item("产地").ToString
                    Dim 品牌 As String = row.Item("品牌").ToString
                    Dim 供应商 As String = row.Item("供应商").ToString
                    Dim 零售价 As String = row.Item("零售价").ToString
                    Dim 批发价 As Double = 0.0
                    ' A blank wholesale price stays 0 and is later formatted with pricestr.
                    If row.Item("批发价").ToString.Trim <> "" Then
                        批发价 = row.Item("批发价").ToString
                    End If
                    Dim 批发价s As String = 批发价
                    Dim 期初数量 As Double = 0.0
                    Dim 期初单价 As Double = 0.0
                    ' If the opening quantity fails to convert, the opening price is not read
                    ' either, and both stay 0.
                    Try
                        If row.Item("期初数量") Is Nothing OrElse row.Item("期初数量").ToString = "" Then

                        Else
                            期初数量 = CType(row.Item("期初数量"), Double)
                        End If
                        If row.Item("期初单价") Is Nothing OrElse row.Item("期初单价").ToString = "" Then

                        Else
                            期初单价 = CType(row.Item("期初单价"), Double)
                        End If
                    Catch ex As Exception

                    End Try
                    ' Falls back to the current time when the row has no last stock-in time.
                    Dim 更新时间 As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
                    Try
                        If row.Item("入库时间").ToString <> "" Then
                            更新时间 = row.Item("入库时间").ToString
                        End If
                    Catch ex As Exception

                    End Try

                    Dim 保质期 As String = row.Item("保质期").ToString
                    Dim 保质期单位 As String = row.Item("保质期单位").ToString
                    Dim 过期日期 As String = row.Item("过期日期").ToString

                    ' Running sums over the rows shown: opening quantity, opening unit price and
                    ' wholesale price. They feed the totals row after the loop.
                    Try
                        总进价 = 总进价 + 期初数量
                        总批发 = 总批发 + 期初单价
                        当前库存 = 当前库存 + 批发价
                    Catch ex As Exception

                    End Try
                    ' Default marker image, used when pictures are off, when no photo is found, or
                    ' when loading fails.
                    Dim 标记1 As Image = My.Resources.ResourceManager.GetObject("金色0")
                    Try
                        If CheckBox1显示产品图片.Checked Then
                            If DBtype = "Access" Then
                                If row.Item("产品图片").ToString <> "" Then
                                    ' Photos live under pathreport\照片, named by the product code.
                                    Dim 照片路径 As String = pathreport & "照片\" & row.Item("aa_产品编码").ToString
                                    If row.Item("aa_产品编码").ToString.Trim <> "" Then
                                        ' When no file exists yet for this code, the stored
                                        ' picture bytes are decoded for display and also saved as
                                        ' that file. Later loads then read from disk.
                                        If Not My.Computer.FileSystem.FileExists(照片路径) Then
                                            标记1 = Bytes2Image(row.Item("产品图片"))
                                            标记1 = New Bitmap(标记1, 100, 100)
                                            Dim bytes() As Byte = row.Item("产品图片")
                                            Dim ms1 As Stream = New MemoryStream(bytes)
                                            Dim 图片 As System.Drawing.Image = System.Drawing.Image.FromStream(ms1)
                                            图片.Save(照片路径)
                                            ms1.Close()
                                        Else
                                            标记1 = System.Drawing.Image.FromFile(照片路径)
                                            标记1 = New Bitmap(标记1, 100, 100)
                                        End If
                                    Else
                                        ' Without a product code, the photo file is named from the
                                        ' row ID and a timestamp. That path is then written back
                                        ' into AA_产品照片 for this row.
                                        Dim aankuryuanGuid59 As String = pathreport & "照片\" & 行ID & "_" & DateTime.Now.ToString("yyyyMMddHHmmssm") & ".jpg"
                                        标记1 = Bytes2Image(row.Item("产品图片"))
                                        Dim bytes() As Byte = row.Item("产品图片")
                                        Dim ms1 As Stream = New MemoryStream(bytes)
                                        Dim 图片 As System.Drawing.Image = System.Drawing.Image.FromStream(ms1)
                                        图片.Save(aankuryuanGuid59)
                                        ms1.Close()
                                        访问数据库设备类("update T产品 set AA_产品照片='" & aankuryuanGuid59 & "' where id= " & 行ID)
                                    End If
                                Else
                                    Dim 照片路径 As String = pathreport & "照片\" & row.Item("aa_产品编码").ToString
                                    If row.Item("aa_产品编码").ToString.Trim <> "" AndAlso My.Computer.FileSystem.FileExists(照片路径) Then
                                        标记1 = System.Drawing.Image.FromFile(照片路径)
                                        标记1 = New Bitmap(标记1, 100, 100)
                                    End If
                                End If
                            Else
                                Dim 照片路径 As String = pathreport & "照片\" & row.Item("aa_产品编码").ToString
                                ' For non-Access databases, only the code-named file on disk is
                                ' used; the picture column is not decoded.
                                If row.Item("aa_产品编码").ToString.Trim <> "" AndAlso My.Computer.FileSystem.FileExists(照片路径) Then
                                    标记1 = New Bitmap(照片路径)
                                    标记1 = New Bitmap(标记1, 100, 100)
                                End If
                            End If

                        End If
                    Catch ex As Exception
                        标记1 = My.Resources.ResourceManager.GetObject("金色0")
                    End Try

                    ' Invoke runs 添加行 on the form's thread, which lets 读取数据 be called from a
                    ' worker thread. The argument order must match 添加行's parameters.
                    Invoke(New 添加行委托(AddressOf 添加行), New Object() {行ID.ToString, 单位, 标记1, 规格, 编码, 名称, 更新时间, 单品库存, 批发价.ToString(pricestr), 产品ID, 期初数量, 期初单价, 保质期, 保质期单位, 过期日期, 总库存, 条码, 产地, 品牌, 供应商, 零售价})
                    shuliang += 1
                    ' Only the customer-centre query, which has no TOP limit, can pass 30 rows
                    ' while the page size is 5.
                    If Not SelectableRow AndAlso shuliang > 30 Then
                        Invoke(New MethodInvoker(AddressOf 禁止选择行))
                        Exit For
                    End If
                    Try
                        ' Progress updates are best-effort; an out-of-range value is ignored.
                        ProgressBar进度77.Value = shuliang

                    Catch ex As Exception

                    End Try

                Next
                ' Row 0 of the totals grid gets the page sums accumulated above.
                With DataGridView1合计.Rows(0)
                    .Cells("操作").Value = "合计"
                    .Cells("数量").Value = [Convert].ToDouble(总进价).ToString(accountingmoneystr)
                    .Cells("批发价").Value = [Convert].ToDouble(总批发).ToString(accountingmoneystr)
                    .Cells("期初单价").Value = [当前库存]
                    ' The 期初数量 and 批发 cells come from sums over the whole stock-in history table,
                    ' not from the rows on this page.
                    Dim 查询总计 As DataTable = 从数据库取出记录("SELECT sum(期初数量) as 数量合计,sum(期初单价) as 单价合计  FROM T产品_历史入仓纪录 ")
                    If 查询总计.Rows.Count > 0 AndAlso Not IsDBNull(查询总计.Rows(0).Item("数量合计")) AndAlso Not IsDBNull(查询总计.Rows(0).Item("单价合计")) Then
                        ' The sum is formatted with accountingmoneystr, parsed back to Double,
                        ' then shown with two decimals.
                        DataGridView1合计.Rows(0).Cells("期初数量").Value = [Convert].ToDouble([Convert].ToDouble(查询总计.Rows(0).Item("数量合计")).ToString(accountingmoneystr)).ToString("0.00")
                        DataGridView1合计.Rows(0).Cells("批发").Value = [Convert].ToDouble([Convert].ToDouble(查询总计.Rows(0).Item("单价合计")).ToString(accountingmoneystr)).ToString("0.00")
                    Else
                        ' When there is no history or a sum is NULL, both cells show zero in the
                        ' accounting format.
                        .Cells("期初数量").Value = [Convert].ToDouble("0").ToString(accountingmoneystr)
                        .Cells("批发").Value = [Convert].ToDouble("0").ToString(accountingmoneystr)
                    End If
                End With
            End If
        Catch ex As Exception
            显示错误信息(ex)
        End Try
        Try
            ' Runs after the loop even if loading failed. Failures here are ignored.
            Invoke(New MethodInvoker(AddressOf 显示行内容))
            Invoke(New MethodInvoker(AddressOf FillColor))
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Shows the 程序注册 form modally. Any exception is reported through 显示错误信息.
    ''' </summary>
    Sub 提示注册()
        Try
            Dim sa As New 程序注册()
            sa.ShowDialog()


        Catch ex As Exception
            显示错误信息(ex)
        End Try
    End Sub
End Class
