Imports norrivan.模块
Partial Public Class 产品选择
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read only by the name search box's TextChanged handler; only while True does typing start a
    ''' search.
    ''' </summary>
    Dim KeyError As Boolean
    ''' <summary>
    ''' Passed as the settings target when saving 第一行为标题, where the other checkboxes pass
    ''' 数据库_数据库IsSql.
    ''' </summary>
    Private 数据库配置文件地址 As String

    Private Sub Button1Excel文件示例_Click(sender As System.Object, e As System.EventArgs) Handles Button1Excel文件示例.Click
        Try
            Dim a As New Form2_Excel文件示例
            a.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1批量导入管理分类_Click(sender As System.Object, e As System.EventArgs) Handles Button1批量导入管理分类.Click
        Try
            '权限剔除 
            If norrivan.模块.程序模块.权限检查(首页.可用品牌.视图产品, norrivan.模块.程序模块.当前用户) = False Then
                Return
            End If
            Dim a As New 产品分类

            ' ShowDialog blocks, so the reloads below run only after the dialog closes and pick up
            ' any category edits.
            a.ShowDialog()
            Dim dt As DataTable
            ' Each Clear has its own Try so that a failure here does not stop the remaining lists
            ' from reloading.
            Try
                Me.ComboBox类别.Items.Clear()
            Catch ex As Exception
            End Try
            norrivan.模块.程序模块.加载分类列表(Me.ComboBox类别, 0, "")

            Try
                Me.ListBox1批量导入分类.Items.Clear()
            Catch ex As Exception
            End Try
            dt = norrivan.模块.数据库.User_gongju_dtGet("查询所有分类")
            ' ValueMember and DisplayMember are set before DataSource so the list binds straight
            ' to the 编号 and 分类 columns.
            Me.ListBox1批量导入分类.ValueMember = "编号"
            Me.ListBox1批量导入分类.DisplayMember = "分类"
            Me.ListBox1批量导入分类.DataSource = dt

            Me.ComboBox1搜索分类.Items.Clear()
            ' The blank-valued 查询全部 entry is added first so it stays at index 0, ahead of the
            ' categories that 加载分类列表 appends.
            Me.ComboBox1搜索分类.Items.Add(New norrivan.模块.程序模块.ComboBoxOption("", "查询全部"))
            norrivan.模块.程序模块.加载分类列表(Me.ComboBox1搜索分类, 0, "")


        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckBox1包含子分类_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox1包含子分类.Click
        Try
            ' Stores the new checked state under the key 包含子分类 in the appSettings section.
            norrivan.模块.程序模块.updateAppsetting("appSettings", "包含子分类", CheckBox1包含子分类.Checked, norrivan.模块.程序模块.数据库_数据库IsSql)
        Catch ex As Exception
            l_msgbox(ex)
        End Try
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Try
            合计宽度()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CheckBox1第一行为标题_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox1第一行为标题.Click
        Try
            norrivan.模块.程序模块.updateAppsetting("appSettings", "第一行为标题", CheckBox1第一行为标题.Checked, 数据库配置文件地址)
            ' Rereads the file right away so the new header option takes effect without another
            ' click.
            Button1重新读取_Click(Button1重新读取, Nothing)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub DataGridView1_RowsAdded(sender As System.Object, e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        Try
            ' Puts the image from 颜色.Button1_Click into the third cell (index 2) of the grid's
            ' last row each time rows are added.
            Dim tb As Image = norrivan.模块.颜色.Button1_Click()
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(2).Value = tb

        Catch ex As Exception
        End Try
    End Sub
    Private Sub Button1将本地产品图片保存到SQL数据库中_Click(sender As System.Object, e As System.EventArgs) Handles Button1将本地产品图片保存到SQL数据库中.Click
        Try

            Dim a As New Form2_导入本地产品图片
            a.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 选中产品归零ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 选中产品归零ToolStripMenuItem.Click
        Try
            ' Only an exact "0" continues; Cancel returns an empty string, so it does nothing.
            If InputBox("您是否要确定将所选产品库存归零，请再次输入数字 0 ，然后点击确定：", "录入产品数字", "") = "0" Then
                Try
                    Dim selectcount As Integer = DataGridView1.SelectedRows.Count
                    If selectcount > 1 Then
                        ' Walks the selection from the end; with 3 selected rows, index runs 3, 2,
                        ' 1 and reads SelectedRows(2), (1), (0).
                        For index As Integer = selectcount To 1 Step -1
                            Dim a As String = DataGridView1.SelectedRows(index - 1).Cells("条码").Value.ToString
                            ' Rows with a blank barcode are skipped and keep their shown stock.
                            If a.ToString <> "" Then
                                Call norrivan.模块.数据库.Form1_按钮_录入出货("确认出货，出货条码：" & a)
                                DataGridView1.SelectedRows(index - 1).Cells("库存").Value = 0
                            End If
                            ' A 50 ms pause separates each database call.
                            Threading.Thread.Sleep(50)
                        Next
                    Else
                        ' With one selected row or none, CurrentRow is used; if there is no
                        ' current row, the exception goes to l_msgbox.
                        Dim b As String = DataGridView1.CurrentRow.Cells("条码").Value.ToString
                        Call norrivan.模块.数据库.Form1_按钮_录入出货("确认出货，出货条码：" & b)
                        DataGridView1.CurrentRow.Cells("库存").Value = 0
                    End If

                    MsgBox("操作成功")
                Catch ex As Exception
                    l_msgbox(ex)
                End Try


            End If
        Catch ex As Exception
            l_msgbox(ex)
        End Try
    End Sub

    Private Sub 所有产品归零ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 所有产品归零ToolStripMenuItem.Click
        Try
            If InputBox("您是否要确定所有产品库存归零，请再次输入数字 0 ，然后点击确定：", "录入产品数字", "") = "0" Then
                ' One database call zeroes all products. The loop below only changes the shown
                ' values.
                Call norrivan.模块.数据库.Form1_按钮_录入出货("所有产品库存归零")
                ' Stops one row short of the end; with 5 rows, i runs 0 to 3.
                For i As Integer = 0 To DataGridView1.Rows.Count - 2 Step 1
                    DataGridView1.Rows(i).Cells("库存").Value = 0
                    Threading.Thread.Sleep(10)
                Next
                MsgBox("操作成功")
            End If
        Catch ex As Exception
            l_msgbox(ex)
        End Try
    End Sub

    Private Sub TextBox1单价_Leave(sender As System.Object, e As System.EventArgs) Handles TextBox1单价.Leave
        Try
            ' A blank entry becomes "0" on leaving the box, so the field is never left empty.
            If TextBox1单价.Text.Trim = "" Then
                TextBox1单价.Text = "0"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox1出库价_Leave(sender As System.Object, e As System.EventArgs) Handles TextBox1出库价.Leave
        Try
            If TextBox1出库价.Text.Trim = "" Then
                TextBox1出库价.Text = "0"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox1搜索商品名称_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1搜索商品名称.TextChanged
        Try
            If KeyError = True Then
                ' Clearing the box starts no search; only nonblank text reruns Button1确定搜索_Click.
                If TextBox1搜索商品名称.Text.Trim = "" Then
                Else
                    Button1确定搜索_Click(Button1确定搜索, Nothing)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckBox_图片上传到SQL数据库_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox_图片上传到SQL数据库.Click
        Try
            ' Stores the checked state under the key 新产品下载图片到数据库.
            norrivan.模块.程序模块.updateAppsetting("appSettings", "新产品下载图片到数据库", CheckBox_图片上传到SQL数据库.Checked, norrivan.模块.程序模块.数据库_数据库IsSql)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckBox隐藏0库存_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox隐藏0库存.Click
        Try
            ' Reruns the current search so the hide-zero-stock option applies at once.
            Button1确定搜索_Click(Button1确定搜索, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Left empty; the spec search runs only from its button or the Enter key.
    ''' </summary>
    Private Sub TextBox搜索规格_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox搜索规格.TextChanged

    End Sub

    Private Sub TextBox搜索单位_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox搜索单位.TextChanged

    End Sub

    Private Sub TextBox搜索类别_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox搜索类别.TextChanged

    End Sub

    Private Sub 导出产品ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 导出产品ToolStripMenuItem.Click
        Try
            ' Exports DataGridView1 together with its totals grid DataGridView1合计.
            norrivan.模块.程序模块.MyDataGridView2Excel(DataGridView1, DataGridView1合计)
        Catch ex As Exception
            l_msgbox(ex)
        End Try
    End Sub

    Private Sub 导出所有产品信息ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 导出所有产品信息ToolStripMenuItem.Click
        Try
            Dim a As String = ""
            ' In mode 产品信息数字0 the unit, category and spec columns bind to name columns; in any
            ' other mode they bind to ID columns, with spec bound to 编号.
            If norrivan.模块.数据库.产品信息模式 = SQL语言.产品信息数字0 Then
                a = SQL语言.获取所有产品信息
                Column1_全部_单位.DataPropertyName = "单位名称"
                Column1_全部_分类.DataPropertyName = "分类名称"
                Column1_全部_规格.DataPropertyName = "规格名称"
            Else
                a = SQL语言.获取所有产品信息数字1
                Column1_全部_单位.DataPropertyName = "单位ID"
                Column1_全部_分类.DataPropertyName = "分类ID"
                Column1_全部_规格.DataPropertyName = "编号"

            End If
            Dim dt As DataTable = norrivan.模块.数据库.User_gongju_dtGet(a)
            ' These columns bind to the same fields in both modes.
            Column1_全部_报警数.DataPropertyName = "报警数"
            Column1_全部_备注.DataPropertyName = "备注"
            Column1_全部_编码.DataPropertyName = "编码"
            Column1_全部_出库价.DataPropertyName = "出库价"
            Column1_全部_单价.DataPropertyName = "单价"
            Column1_全部_库存.DataPropertyName = "库存"
            Column1_全部_名称.DataPropertyName = "名称"
            Column1_全部_条码.DataPropertyName = "条码"
            Column1_全部_助记码.DataPropertyName = "助记码"

            ' The DataPropertyName values are set before DataSource, so the columns map to the
            ' right fields when the table binds.
            DataGridView导出所有产品信息.DataSource = dt

            ' Export runs only when 导出后自动打开 is True and 静默导出 is False; otherwise the data is just
            ' loaded into the grid.
            If 程序模块.导出后自动打开 = True And 程序模块.静默导出 = False Then
                程序模块.MyDataGridView2Excel(DataGridView导出所有产品信息, Nothing)
            End If
        Catch ex As Exception
            程序模块.l_msgbox(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 开始搜索规格！！
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button搜索规格_Click(sender As System.Object, e As System.EventArgs) Handles Button搜索规格.Click
        Try
            ' Nonblank text runs a search; blank text reloads the full list instead.
            If TextBox搜索规格.Text.Trim <> "" Then
                ComboBox1规格.Items.Clear()
                Dim 搜索 As Integer = 0
                ' Single quotes in the search text are doubled before being placed in the query,
                ' so O'Neil becomes O''Neil.
                Dim dt As DataTable = norrivan.模块.数据库.User_gongju_dtGet(SQL语言.产品搜索规格1 & TextBox搜索规格.Text.Trim.Replace("'", "''") & SQL语言.产品搜索规格1后缀)

                Dim dr() As DataRow

                ' The result is filtered again in memory with the 产品查询全部 expression.
                dr = dt.Select(SQL语言.产品查询全部)

                ' Each matched row is added with 编号 as value and 分类 as text, then passed to
                ' 搜索自动定位ComboBoxOption; 分类 and 顺序 must convert with CInt, or the error goes to
                ' l_msgbox, and 搜索 is reset to 0 for every row.
                For i As Integer = 0 To dr.Length - 1 Step 1
                    ComboBox1规格.Items.Add(New 程序模块.ComboBoxOption(dr(i)("编号").ToString, dr(i)("分类").ToString))
                    程序模块.搜索自动定位ComboBoxOption(CInt(dr(i)("分类").ToString), CInt(dr(i)("顺序").ToString), 0, dt, ComboBox1规格, 搜索, SQL语言.产品搜索规格1后缀下单)
                    搜索 = 0
                Next
                ' Opens the dropdown so the matches show without another click.
                ComboBox1规格.DroppedDown = True
            Else
                ComboBox1规格.Items.Clear()
                程序模块.加载分类列表(ComboBox1规格, 0, SQL语言.产品搜索规格1后缀下单)
            End If
        Catch ex As Exception
            程序模块.l_msgbox(ex)
        End Try
    End Sub

    Private Sub TextBox搜索规格_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox搜索规格.KeyPress
        Try
            ' Only Enter starts the search; other keys are typed normally.
            If e.KeyChar = ChrW(Keys.Return) Then
                Button搜索规格_Click(Nothing, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Button搜索单位_Click(sender As System.Object, e As System.EventArgs) Handles Button搜索单位.Click
        Try
            If TextBox搜索单位.Text.Trim <> "" Then
                ComboBox1单位.Items.Clear()
                Dim 搜索 As Integer = 0
                ' Built like the spec search but with the unit prefix; it still uses the 产品搜索规格1后缀
                ' suffix.
                Dim dt As DataTable = norrivan.模块.数据库.User_gongju_dtGet(SQL语言.产品搜索单位1 & TextBox搜索单位.Text.Trim.Replace("'", "''") & SQL语言.产品搜索规格1后缀)
                Dim dr() As DataRow

                dr = dt.Select(SQL语言.产品查询全部)

                For i As Integer = 0 To dr.Length - 1 Step 1
                    ComboBox1单位.Items.Add(New 程序模块.ComboBoxOption(dr(i)("编号").ToString, dr(i)("分类").ToString))
                    程序模块.搜索自动定位ComboBoxOption(CInt(dr(i)("分类").ToString), CInt(dr(i)("顺序").ToString), 0, dt, ComboBox1单位, 搜索, SQL语言.产品搜索单位1后缀下单)
                    搜索 = 0
                Next
                ' Opens the dropdown to show the unit matches.
                ComboBox1单位.DroppedDown = True
            Else
                ' Blank text reloads the full unit list using 产品搜索单位1后缀下单.
                ComboBox1单位.Items.Clear()
                程序模块.加载分类列表(ComboBox1单位, 0, SQL语言.产品搜索单位1后缀下单)
            End If
        Catch ex As Exception
            程序模块.l_msgbox(ex)
        End Try
    End Sub

    Private Sub TextBox搜索单位_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox搜索单位.KeyPress
        Try
            ' Enter starts the unit search; other keys are typed normally.
            If e.KeyChar = ChrW(Keys.Return) Then
                Button搜索单位_Click(Nothing, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
