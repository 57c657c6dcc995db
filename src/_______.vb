' Provides handlers for a product-picking form: searching and listing product categories, quickly
' adding specs, units and categories, exporting the grid to a report, renaming columns and
' printing labels. The export builds the report layout from the grid's columns in 清空报表 first, then
' fills one report record per grid row in 填充导出内容, so both must walk the columns in the same order.
' The add handlers check the lookup table for the name, insert only if it is absent, then reload
' the matching combo box and select the name. The label printers pass a template path and a SQL
' query to a modal print form.
Imports System.Data.SqlClient
Partial Public Class 产品选择
    Inherits Form

    ''' <summary>
    ''' Gates the search triggered from ComboBox1搜索字段; when False, changing the field selection does
    ''' nothing.
    ''' </summary>
    Private 允许搜索 As Boolean
    ''' <summary>
    ''' Report object shared by the export methods; 清空报表 rebuilds its layout and 填充导出内容 then appends
    ''' records to it.
    ''' </summary>
    Private Printer1 As New grproLib.GridppReport

#Region "搜索"
    Private Sub Button1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Button搜索类别.Click
        Try
            With Me.ComboBox1类别
                If Not Me.TextBox搜索类别.Text.Trim = "" Then
                    .Items.Clear()
                    Dim 计数 As Integer = 0
                    ' Single quotes in the search text are doubled so the text stays inside the
                    ' LIKE literal; matches on any part of the category name.
                    Dim DT As Data.DataTable = clsworkTable.OpenTable_SQL("select * from 产品类别表 where 类别名称 like '%" & Me.TextBox搜索类别.Text.Trim.Replace("'", "''") & "%'")
                    ' With more than one match, each item shows its ancestor path to tell
                    ' same-named categories apart; exactly one match shows the bare name.
                    If DT.Rows.Count > 1 Then
                        Dim 类别value As String = ""
                        For Each row As DataRow In DT.Rows
                            类别value = ""
                            ' Walks up the parent chain one query per level until a row with 父ID
                            ' "0" or a missing ID. Example: 螺丝 under 五金 (a top-level category)
                            ' gives "螺丝->->五金"; a top-level match gives "螺丝->".
                            If row("父ID") <> "0" Then
                                Dim 父ID As String = row("父ID")
                                While 1 = 1
                                    Dim dt2 As Data.DataTable = clsworkTable.OpenTable_SQL("select * from 产品类别表 where ID=" & 父ID)
                                    If dt2.Rows.Count > 0 Then
                                        类别value = 类别value & "->" & dt2.Rows(0)("类别名称")
                                        If dt2.Rows(0)("父ID") <> "0" Then
                                            父ID = dt2.Rows(0)("父ID")
                                        Else
                                            Exit While
                                        End If
                                    Else
                                        Exit While
                                    End If
                                End While
                            End If
                            类别value = row("类别名称") & "->" & 类别value
                            ' Item text is the path; item value is the category ID.
                            .Items.Add(New comBoxItem(类别value.ToString, row("ID").ToString))
                        Next
                    ElseIf DT.Rows.Count > 0 Then
                        .Items.Add(New comBoxItem(DT.Rows(0)("类别名称").ToString, DT.Rows(0)("ID").ToString))
                    End If
                    ' Opens the list even when nothing matched, so an empty result is visible
                    ' straight away.
                    .DroppedDown = True '打开
                Else
                    .Items.Clear()
                    ' Empty search text resets the combo to its default category list.
                    DallaRia_Class_事件类.初始化Combox(Me.ComboBox1类别, 0, "按分类显示")
                End If
            End With
        Catch ex As Exception
            DallaRia_Class_事件类.ErrMsg(ex)
        End Try
    End Sub
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox搜索类别.KeyPress
        Try
            ' Enter runs the search; the click handler ignores sender and e, so Nothing is passed.
            If e.KeyChar = Chr(13) Then
                Button1_TextChanged(Nothing, Nothing)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub 导出所有产品信息包括图片ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 导出所有产品信息包括图片ToolStripMenuItem.Click
        Try
            ' Returns at once unless IsHbr is True and IsWinForm is False.
            If Not (IsHbr And Not IsWinForm) Then Return
            ' Loads the template first; 清空报表 then clears it and rebuilds the layout in code.
            Printer1.LoadFromFile(模板路径 & "产品信息表.grf")
            清空报表()
            填充导出内容()
            Printer1.PrintPreview(True)
        Catch ex As Exception
        End Try
    End Sub
#Region "导出"
    ''' <summary>
    ''' Appends one report record per grid row, copying each cell into the field created for that
    ''' column by 清空报表.
    ''' </summary>
    Private Sub 填充导出内容()
        Try

            ' Stops one row before the last, so the final grid row (the new-row placeholder when
            ' user row adding is on) is not exported.
            For row As Integer = 0 To DataGridView1.RowCount - 2
                Printer1.DetailGrid.Recordset.Append()
                For col As Integer = 0 To DataGridView1.ColumnCount - 1
                    Dim cellValue As Image
                    ' Only non-empty cells of the 图片 column are sent as image bytes; every other
                    ' cell, including an empty picture, is written as text.
                    If DataGridView1.Columns(col).Name.ToString.Trim = "图片" AndAlso Not DataGridView1.Rows(row).Cells(col).Value Is Nothing Then
                        cellValue = DataGridView1.Rows(row).Cells(col).Value

                        Dim mystream As New System.IO.MemoryStream
                        ' Serialises the image as BMP into memory so its bytes can be handed to
                        ' the binary field.
                        cellValue.Save(mystream, Imaging.ImageFormat.Bmp)
                        Dim bw As System.IO.BinaryReader
                        bw = New System.IO.BinaryReader(mystream)

                        Dim data(mystream.Length) As Byte
                        ' Save leaves the stream at its end; rewinding is needed or the read
                        ' returns no bytes.
                        mystream.Position = 0
                        bw.Read(data, 0, mystream.Length)

                        '图片区域为第一列的索引位置1
                        Printer1.DetailGrid.Recordset.Fields(col + 1).LoadFromMemory(data(0), Convert.ToUInt32(data.Length))
                    Else
                        ' Convert.ToString turns a Nothing cell into an empty string, so empty
                        ' cells still produce a field value.
                        Printer1.DetailGrid.Recordset.Fields(col + 1).AsString = Convert.ToString(DataGridView1.Rows(row).Cells(col).Value)
                    End If
                Next

                ' Commits the appended record; without Post the row does not join the report data.
                Printer1.DetailGrid.Recordset.Post()
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets the report to a landscape page with a title header and a detail grid whose fields and
    ''' columns mirror DataGridView1's columns in index order.
    ''' </summary>
    Private Sub 清空报表()
        ' Fixed at 1, so the title is always 库存查询.
        Dim balg As Integer = 1
        Printer1.Clear()
        Printer1.Printer.PaperOrientation = grproLib.GRPaperOrientation.grpoLandscape
        Dim Header As grproLib.IGRReportHeader = Printer1.InsertReportHeader

        Header.Height = 1.38
        Dim Caption As grproLib.IGRStaticBox = Header.Controls.Add(grproLib.GRControlType.grctStaticBox).AsStaticBox
        '静态文本
        If balg = 0 Then
            Caption.Text = "产品信息表"
        Else
            Caption.Text = "库存查询"
        End If
        '内容
        Caption.Center = grproLib.GRCenterStyle.grcsHorizontal
        '是否水平居中
        Caption.Font.Point = 15
        '文字大小
        Caption.Font.Bold = True
        Caption.Top = 0.4
        '文本框顶部距离报表区域顶部的距离
        Caption.Width = 5.64
        Caption.Height = 0.58 '设置文本框高

        Printer1.InsertDetailGrid()

        Printer1.DetailGrid.ColumnTitle.Height = 0.58 '标题高度
        Printer1.DetailGrid.ColumnContent.Height = 3.58 '内容高度
        '为DeatilGrid添加字段、列
        Dim RecordSet As grproLib.IGRRecordset
        '添加字段与列
        RecordSet = Printer1.DetailGrid.Recordset
        For index As Integer = 0 To DataGridView1.ColumnCount - 1
            Dim strColName As String = DataGridView1.Columns(index).Name
            If strColName.ToString = "图片" Then
                ' The picture column gets a binary field so 填充导出内容 can load image bytes into it;
                ' all other columns are string fields.
                RecordSet.AddField(strColName, grproLib.GRFieldType.grftBinary)
            Else
                RecordSet.AddField(strColName, grproLib.GRFieldType.grftString)
            End If
            ' Converts the grid's pixel width to report units at 50 pixels per unit, e.g. a
            ' 100-pixel column becomes 2.
            Dim colwidth As Double = DataGridView1.Columns(index).Width / 50 '单位：厘米（cm）
            ' The report column is bound to the field of the same name and titled with the grid's
            ' header text.
            Printer1.DetailGrid.AddColumn(strColName, DataGridView1.Columns(index).HeaderText, strColName, colwidth)
        Next
    End Sub
#End Region

#Region "规格 数量单位 类"
    Private Sub Button1添加规格_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1添加规格.Click
        Try
            Dim 规格名称 As String = TextBox1_快速添加_规格名称.Text.Trim
            ' Looks up the spec by exact name before inserting, so a repeated name just selects
            ' the existing entry.
            Dim dt As Data.DataTable = clsworkTable.OpenTable_SQL("select * from 产品规格表 where 规格名称='" & 规格名称.ToString.Replace("'", "''") & "'")
            If dt.Rows.Count > 0 Then '规格已存在 不用添加
                Me.ComboBox1规格.Text = 规格名称
            Else
                ' The insert returns a Boolean; only on success is the combo reloaded so the new
                ' spec exists as an item before its text is set.
                If clsworkTable.ExecuteCommand_Access("insert into 产品规格表(规格名称) values('" & 规格名称.ToString.Replace("'", "''") & "')") Then '添加
                    With Me.ComboBox1规格
                        .Items.Clear()
                        DallaRia_Class_事件类.初始化Combox(Me.ComboBox1规格, 0, "重新加载")
                        Me.ComboBox1规格.Text = 规格名称
                    End With
                End If
            End If
            ' The input box is cleared whether the spec existed or was added.
            Me.TextBox1_快速添加_规格名称.Text = ""
        Catch ex As Exception
            DallaRia_Class_事件类.ErrMsg(ex)
        End Try
    End Sub
    Private Sub TextBox1_快速添加_规格名称_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1_快速添加_规格名称.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                ' Enter in the spec box acts like clicking the add button.
                Me.Button1添加规格_Click(Me.Button1添加规格, Nothing)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1添加单位_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1添加单位.Click
        Try
            Dim 数量单位名称 As String = TextBox1_快速添加_单位名称.Text.Trim
            ' Same check-then-insert flow as specs, applied to quantity units.
            Dim dt As Data.DataTable = clsworkTable.OpenTable_SQL("select * from 产品数量单位表 where 数量单位名称='" & 数量单位名称.ToString.Replace("'", "''") & "'")
            If dt.Rows.Count > 0 Then '已存在
                Me.ComboBox1单位.Text = 数量单位名称
            Else
                If clsworkTable.ExecuteCommand_Access("insert into 产品数量单位表(数量单位名称) values('" & 数量单位名称.ToString.Replace("'", "''") & "')") Then
                    With Me.ComboBox1单位
                        .Items.Clear()
                        DallaRia_Class_事件类.初始化Combox(Me.ComboBox1单位, 0, "重新加载")
                        Me.ComboBox1单位.Text = 数量单位名称
                    End With

                End If
            End If
            Me.TextBox1_快速添加_单位名称.Text = ""
        Catch ex As Exception
            DallaRia_Class_事件类.ErrMsg(ex)
        End Try
    End Sub
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1_快速添加_单位名称.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                ' Enter in the unit box adds the unit.
                Me.Button1添加单位_Click(Button1添加单位, Nothing)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1添加类别_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1添加类别.Click
        Try

            ' 0 marks a top-level category and is used when no parent is selected or the selected
            ' item has an empty value.
            Dim 父ID As Integer = 0
            Try
                If CType(ComboBox1快速类别.SelectedItem, comBoxItem) Is Nothing OrElse CType(ComboBox1快速类别.SelectedItem, comBoxItem).Value.ToString.Trim = "" Then
                Else
                    父ID = CType(ComboBox1快速类别.SelectedItem, comBoxItem).Value.ToString.Trim '路径
                End If
                Dim 产品类别 As String = TextBox1_快速添加_类别名称.Text.Trim
                Try
                    ' The duplicate check covers the same parent only, so one name can exist under
                    ' different parents.
                    Dim dt As Data.DataTable = clsworkTable.OpenTable_SQL("select * from 产品类别表 where 父ID='" & 父ID & "' and 类别名称='" & 产品类别.Replace("'", "''") & "'")
                    If dt.Rows.Count > 0 Then '类别已存在 不用添加
                        Me.ComboBox1类别.Text = 产品类别
                    Else
                        If clsworkTable.ExecuteCommand_Access("insert into 产品类别表(父ID,类别名称) values('" & 父ID & "','" & 产品类别.Replace("'", "''") & "')") Then '添加
                            With Me.ComboBox1类别
                                .Items.Clear()
                                ' Both category combos are reloaded so each lists the new
                                ' category.
                                Me.ComboBox1快速类别.Items.Clear()
                                DallaRia_Class_事件类.初始化Combox(Me.ComboBox1类别, 0, "按分类显示")
                                DallaRia_Class_事件类.初始化Combox(Me.ComboBox1快速类别, 0, "按分类显示")
                                Me.ComboBox1类别.Text = 产品类别
                            End With
                        End If
                    End If
                Catch ex As Exception
                End Try
                ' Runs even when the inner lookup or insert failed, since that block catches its
                ' own errors.
                Me.TextBox1_快速添加_类别名称.Text = ""
            Catch ex As Exception
                DallaRia_Class_事件类.ErrMsg(ex)
            End Try
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1_快速添加_类别名称.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                ' Enter in the category box adds the category.
                Me.Button1添加类别_Click(Me.Button1添加类别, Nothing)
            End If
        Catch ex As Exception
        End Try

    End Sub
#End Region

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1搜索字段.SelectedIndexChanged
        Try

            If 允许搜索 Then
                Dim txt As String = Me.TextBox1搜索商品名称.Text.Trim
                ' The placeholder prompt counts as no search text, so no search runs.
                If txt = "在这里输入搜索内容" Then
                    txt = ""
                Else
                    '搜索函数
                    Button1确定搜索_Click(Button1确定搜索, Nothing)
                End If

            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub 重命名数据字段ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 重命名数据字段ToolStripMenuItem.Click
        Try
            ' On first use, writes the grid column names with the 列表_ prefix removed,
            ' comma-separated, skipping names containing ID and 图片. Example: 列表_商品ID, 列表_名称, 图片,
            ' 列表_规格 gives "名称,规格,".
            If Not My.Computer.FileSystem.FileExists(排序列_设置文件名) Then '第一次打开时写入列名
                Dim 内容 As String = ""
                For 列循环 As Integer = 0 To DataGridView1.ColumnCount - 1
                    Dim 内容2 As String = DataGridView1.Columns(列循环).Name.Replace("列表_", "")
                    If 内容2.Contains("ID") OrElse 内容2 = "图片" Then
                    Else
                        内容 += 内容2 & ","
                    End If
                Next
                My.Computer.FileSystem.WriteAllText(排序列_设置文件名, 内容, False)
            End If


            Dim xin As New Form_重命名列
            ' Columns are renamed only when the dialog returns OK.
            Dim 返回值 As DialogResult = xin.ShowDialog()
            If 返回值 = Windows.Forms.DialogResult.OK Then
                重命名列()
            End If
        Catch ex As Exception
            ErrMsg(ex)
        End Try
    End Sub
    Private Sub Button1商品组合_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1商品组合.Click

        Try
            ' Opens the product combination form modally.
            Dim Form As New Form2_产品组合
            Form.ShowDialog()
        Catch ex As Exception
            ErrMsg(ex)
        End Try
    End Sub

#Region "打印标签"
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印选中产品标签ToolStripMenuItem.Click
        Dim 打印编号 As String
        Try
            打印编号 = ""
            Try
                Dim selectcount As Integer = DataGridView1.SelectedRows.Count
                ' With several selected rows, builds a comma-separated ID list, walking
                ' SelectedRows from last to first and skipping empty IDs; the print query orders
                ' by ID, so this order does not matter.
                If selectcount > 1 Then 'ctrl a
                    Dim 计数 As Integer = 0
                    For j As Integer = selectcount To 1 Step -1
                        '循环获取编号集合
                        Dim 转换 As String = DataGridView1.SelectedRows(j - 1).Cells(Column1商品ID.Index).Value.ToString
                        If Not 转换.ToString = "" Then
                            If 计数 = 0 Then
                                打印编号 = 转换  '第一个编号
                                计数 = 1
                            Else
                                打印编号 += "," & 转换
                            End If
                        End If
                    Next

                Else '一个 双击 或单击活动行

                    ' A single row uses CurrentRow; an empty or non-numeric ID, or no current row,
                    ' throws and is reported by the catch.
                    Dim 编号 As Integer = DataGridView1.CurrentRow.Cells(Column1商品ID.Index).Value.ToString
                    打印编号 = 编号

                End If

                If Not 打印编号.Trim = "" Then
                    Dim xin As New Form2_打印标签
                    xin.模板路径 = 模板路径 & "标签模板.grf"
                    ' The ID list fills the IN clause, so one label prints per selected product,
                    ' ordered by ID.
                    xin.sql语句 = "select * from 产品表_import where ID in (" & 打印编号 & ") order by ID"
                    xin.ShowDialog()
                Else
                    ' Shown when every selected row had an empty ID.
                    MsgBox("请选择行")
                End If

            Catch ex As Exception
                ErrMsg(ex)
            End Try
        Catch ex As Exception
            ErrMsg(ex)
        End Try
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印全部产品标签ToolStripMenuItem.Click
        Dim 打印编号 As String = ""
        Try
            Dim xin As New Form2_打印标签
            xin.模板路径 = 模板路径 & "标签模板.grf"
            ' No filter: labels are printed for every row of 产品表_import.
            xin.sql语句 = "select * from 产品表_import"
            xin.ShowDialog()
        Catch ex As Exception
            ErrMsg(ex)
        End Try
    End Sub
#End Region

End Class
