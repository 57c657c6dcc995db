' 入库单 gives two type-ahead pop-ups. Typing in the supplier text box runs an exact-name query on
' [开关] and shows the hits in a grid on a panel under the box; double-clicking a hit copies its
' name back into the box. Typing in a 产品名称 cell of DataGridView1 runs a LIKE search on 产品管理 and
' fills a second grid, placed beside the cell, with numbered rows and optional 100x100 pictures.
' DataGridView1_CurrentCellDirtyStateChanged commits each edit so that CellValueChanged, which
' drives the product search, fires while the user is still typing. The Boolean fields, together
' with 查看详细, switch these lookups off.
Imports System.DateTime
Imports System.Windows.Forms.DataGridView
Imports System.Web
Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, the supplier box's change handler returns at once, so code can set that text
    ''' without running a lookup.
    ''' </summary>
    Dim 不运行事件 As Boolean
    ''' <summary>
    ''' A value of 2, like Me.状态 = 2, makes the name lookup query [开关] rows with 编号 1 instead of 0.
    ''' </summary>
    Dim 采购单ID As Integer
    ''' <summary>
    ''' If any of 是退货单, 是采购单 or 不显示提示框 is True, edits to 产品名称 cells run no product search.
    ''' </summary>
    Dim 是退货单 As Boolean
    Dim 是采购单 As Boolean
    Dim 不显示提示框 As Boolean

    Private Sub TextBox1_TextChanged_1(sender As System.Object, e As System.EventArgs) Handles TextBox1供应商.TextChanged
        '客户名称
        Try
            If 不运行事件 Or 查看详细 Then
                Exit Sub
            End If

            Dim 客户名称 As String = TextBox1供应商.Text.Trim

            If 客户名称.Trim <> "" Then

                Try
                    DataGridView1自动筛选客户.DataSource = Nothing
                Catch ex As Exception

                End Try

                ' This is an exact match, not a LIKE. Quotes are doubled so that O'Neil becomes
                ' 'O''Neil' inside the SQL literal.
                Dim s1 As String = "仓库名称 = '" & 客户名称.Replace("'", "''") & "' "
                Dim s2 As String = "SELECT * FROM 供应商管理 "
                Dim 状态 As Integer
                状态 = 0
                ' Me. is required because the local 状态 shadows the field of the same name. The
                ' local holds the 编号 filter, 0 or 1.
                If Me.状态 = 2 Or 采购单ID = 2 Then
                    s2 = "SELECT * FROM 客户管理 "
                    状态 = 1
                End If

                ' For example, with Me.状态 = 2 and the text "abc", this runs SELECT * FROM [开关]
                ' Where 编号 = 1 and 仓库名称 = 'abc'.
                Dim a1 As DataTable = GetDataTable("SELECT * FROM [开关] Where 编号 = " & 状态 & " and " & s1)
                If a1.Rows.Count > 0 Then
                    ' The columns are mapped before binding so that the grid shows 名称 and 编号 from
                    ' the query result.
                    Column1自动选择_客户名称.DataPropertyName = "名称"
                    Column1自动选择_ID.DataPropertyName = "编号"

                    DataGridView1自动筛选客户.DataSource = a1

                    Panel1客户自动选择.Visible = True
                    ' The panel sits 10 pixels below the box. A box at (80,20) with height 21 puts
                    ' the panel at (80,51).
                    Panel1客户自动选择.Location = New Point(TextBox1供应商.Location.X, TextBox1供应商.Location.Y + TextBox1供应商.Height + 10)

                    Panel1客户自动选择.BringToFront()

                Else
                    Panel1客户自动选择.Visible = False

                End If
                ' The table is rebound even when it has no rows, so a hidden panel holds an empty
                ' grid rather than stale hits.
                DataGridView1自动筛选客户.DataSource = a1

            Else
                Panel1客户自动选择.Visible = False
            End If
        Catch ex As Exception
            发生错误(ex)

        End Try
    End Sub

    ''' <summary>
    ''' The panel is hidden only after the text is set. Setting Text fires the TextChanged handler
    ''' at once, and an exact match would show the panel again.
    ''' </summary>
    Private Sub DataGridView1自动筛选客户_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1自动筛选客户.CellContentDoubleClick
        Try
            If DataGridView1自动筛选客户.CurrentRow.Cells("客户名称").Value IsNot Nothing Then

                Dim s1 As String = DataGridView1自动筛选客户.CurrentRow.Cells("客户名称").Value.ToString()

                TextBox1供应商.Text = s1

                Panel1客户自动选择.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every row is renumbered, 1-based, whenever any row paints, so the third row always reads 3.
    ''' Errors are ignored.
    ''' </summary>
    Private Sub DataGridView1自动筛选客户_RowPostPaint(sender As System.Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1自动筛选客户.RowPostPaint
        Try
            For Each row As DataGridViewRow In DataGridView1自动筛选客户.Rows
                row.Cells(0).Value = (row.Index + 1) '设置行号  

            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridView1自动查询产品_RowPostPaint(sender As System.Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1自动查询产品.RowPostPaint
        Try
            For Each row As DataGridViewRow In DataGridView1自动查询产品.Rows
                row.Cells(0).Value = (row.Index + 1) '设置行号  

            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ' A click on the row header gives ColumnIndex -1. Columns(-1) then throws, the
            ' exception is swallowed, and the panel stays as it was.
            If DataGridView1.Columns(e.ColumnIndex).Name = "产品名称" Then
                Exit Sub
            End If
            Panel1自动查询产品.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridView1_CurrentCellDirtyStateChanged(sender As System.Object, e As System.EventArgs) Handles DataGridView1.CurrentCellDirtyStateChanged
        Try
            If DataGridView1.IsCurrentCellDirty Then '检查当前单元格是否被改变
                ' Committing on each change makes CellValueChanged fire while the cell is still
                ' being edited, which gives search-as-you-type.
                DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit) '提交改变
            End If
        Catch ex As Exception
            发生错误(ex)
        End Try
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        Try
            If DataGridView1.Columns(e.ColumnIndex).Name.ToString() = "产品名称" AndAlso Not 查看详细 AndAlso Not 是采购单 And Not 不显示提示框 And Not 是退货单 Then

                ' CurrentRow is read here, which is the row whose edit was just committed.
                Dim 文本 As String = DataGridView1.CurrentRow.Cells("产品名称").Value.ToString

                If 文本.Trim <> "" Then
                    Try
                        ' The DataSource is cleared first because Rows.Clear throws on a bound
                        ' grid. Each call has its own Try, so one failure doesn't stop the other.
                        DataGridView1自动查询产品.DataSource = Nothing
                    Catch ex As Exception
                    End Try
                    Try
                        DataGridView1自动查询产品.Rows.Clear()
                    Catch ex As Exception
                    End Try

                    Dim cur As Rectangle = DataGridView1.GetCellDisplayRectangle(DataGridView1.CurrentCell.ColumnIndex, DataGridView1.CurrentCell.RowIndex, False)  '获取当前单元格
                    Dim ADD As Integer = 25
                    If CheckBox1显示产品图片.Checked Then
                        ADD = 100
                    End If

                    ' The cell rectangle is relative to the grid. With the grid at (10,50) and the
                    ' cell at (120,40), the panel goes to (130,115), or to (130,190) when pictures
                    ' are shown.
                    Panel1自动查询产品.Location = New Point(DataGridView1.Location.X + cur.X, DataGridView1.Location.Y + cur.Y + ADD)
                    Panel1自动查询产品.Visible = True
                    Panel1自动查询产品.BringToFront()

                    ' Substring search: typing "笔" matches any product whose 名称 contains it.
                    Dim t1 As DataTable = GetDataTable("Select * From 产品管理 WHERE (名称 like '%" & 文本.Replace("'", "''") & "%' )")

                    If t1.Rows.Count > 0 Then
                        Dim 流水号 As Integer = 0

                        For Each r As DataRow In t1.Rows
                            流水号 += 1

                            Dim 编号 As Integer = 0
                            Dim 产品条码 As String = ""
                            Dim 拼音代码 As String = ""
                            Dim 五笔代码 As String = ""

                            ' The 无数据库 store and the database use different column names for the
                            ' barcode and the two codes.
                            If 数据库类型 = "无数据库" Then
                                编号 = r("编号").ToString
                                产品条码 = r("产品条码").ToString
                                拼音代码 = r("拼音代码").ToString
                                五笔代码 = r("五笔代码").ToString
                            Else
                                编号 = r("编号").ToString
                                产品条码 = r("barcode").ToString
                                拼音代码 = r("Pym").ToString
                                五笔代码 = r("Wbm").ToString
                            End If

                            Dim 名称 As String = r("名称").ToString

                            ' The default image stays whenever pictures are off, no file applies,
                            ' or any step below throws (see the Catch).
                            Dim 图片 As Image = GetDefault.Image

                            Try
                                If CheckBox1显示产品图片.Checked Then
                                    If 数据库类型 = "无数据库" Then

                                        If r("产品图片").ToString <> "" Then
                                            ' The column holds the picture's bytes, so the file under Image is named by
                                            ' the product's 编号.
                                            Dim 图片路径 As String = 配置.ApplicationDirectory & "\Image\" & CStr(编号) & ".JPG"

                                            If r("产品图片").ToString.Trim <> "" Then
                                                ' On first use, the bytes are decoded, stretched to
                                                ' 100x100 without keeping the aspect ratio, and also
                                                ' saved as 编号.JPG. Later searches load that file
                                                ' instead.
                                                If Not My.Computer.FileSystem.FileExists(图片路径) Then

                                                    图片 = 将byte数组转换为image(r("产品图片"))
                                                    图片 = New Bitmap(图片, 100, 100)

                                                    Dim b() As Byte = r("产品图片")
                                                    Dim ms As System.IO.Stream
                                                    ms = New System.IO.MemoryStream(b)

                                                    Dim m As Image
                                                    m = Image.FromStream(ms)

                                                    m.Save(图片路径)

                                                    ms.Close()
                                                Else

                                                    ' The file is copied into a new Bitmap and the
                                                    ' loaded image is disposed, so the file is not left
                                                    ' locked by Image.FromFile.
                                                    Dim bitmapIcon As Image = Image.FromFile(图片路径)
                                                    Dim bmp As New Bitmap(bitmapIcon)
                                                    bitmapIcon.Dispose()
                                                    图片 = bmp
                                                    图片 = New Bitmap(图片, 100, 100)
                                                End If
                                            Else

                                                '将byte数组转换为文件，并保存到指定地址
                                                Dim 图片文件 As String = 配置.ApplicationDirectory & "\Image\" & CStr(编号) & "_" & Now.ToString("yyyyMMddHHmmss") & ".JPG"
                                                图片 = 将byte数组转换为image(r("产品图片"))

                                                ' The file name carries a timestamp, so each pass
                                                ' through this branch writes a new file and shows a
                                                ' 提示框.
                                                Dim b() As Byte = r("产品图片")
                                                Dim ms As System.IO.Stream
                                                ms = New System.IO.MemoryStream(b)

                                                Dim m As Image
                                                m = Image.FromStream(ms)

                                                m.Save(图片文件)

                                                ms.Close()
                                                提示框("图片不存在" & 图片文件 & "，重新生成" & 编号)
                                            End If
                                        Else

                                            ' Here the column holds a file name relative to the
                                            ' Image folder. Nothing is loaded when that file is
                                            ' absent.
                                            Dim 图片路径 As String = 配置.ApplicationDirectory & "\Image\" & r("产品图片").ToString
                                            If r("产品图片").ToString.Trim <> "" AndAlso My.Computer.FileSystem.FileExists(图片路径) Then
                                                Dim bitmapIcon As Image = Image.FromFile(图片路径)
                                                Dim bmp As New Bitmap(bitmapIcon)
                                                bitmapIcon.Dispose()
                                                图片 = bmp
                                                图片 = New Bitmap(图片, 100, 100)
                                            End If

                                        End If
                                    Else

                                        ' Other database types always store a file name. The
                                        ' Bitmap is built straight from the path.
                                        Dim 图片路径 As String = 配置.ApplicationDirectory & "\Image\" & r("产品图片").ToString
                                        If r("产品图片").ToString.Trim <> "" AndAlso My.Computer.FileSystem.FileExists(图片路径) Then
                                            图片 = New Bitmap(图片路径)
                                            图片 = New Bitmap(图片, 100, 100)
                                        End If

                                    End If
                                End If
                            Catch ex As Exception
                                图片 = GetDefault.Image
                            End Try
                            ' The value order must match the product grid's column order. 流水号
                            ' restarts at 1 for each search.
                            DataGridView1自动查询产品.Rows.Add(流水号, 图片,
                                                          名称, 产品条码, 五笔代码, 编号)

                        Next
                    End If
                Else
                    ' Blanking the cell hides the product pop-up.
                    Panel1自动查询产品.Visible = False
                End If
            End If
        Catch ex As Exception
            发生错误(ex)
        End Try

    End Sub

End Class
