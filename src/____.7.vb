Imports System.Data.SqlClient
Imports System.IO
Imports AppCommon
Imports AppData

Partial Public Class 产品选择
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the product form to table 产品21. In add mode it inserts a new row plus a matching row
    ''' in 库存22. In edit mode it updates the row whose cindex equals 当前索引 and refreshes the grid's
    ''' current row from the database. Which statement form runs depends on Db.ImageStorage and the
    ''' image-upload checkbox. Afterwards the entry fields are cleared and a fresh code comes from
    ''' 生成编码.
    ''' </summary>
    Private Sub Button1确定添加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定添加.Click

        ' All parsing happens before any SQL runs. A non-numeric price therefore throws into the
        ' outer Catch and nothing is written.
        Try

            '验证数据
            If Me.TextBox1商品名称.Text.Trim = "" Then
                ' A name that is empty after trimming stops the save before any database access.
                Tools.ShowTip("请输入商品名称", Me.TextBox1商品名称)
                Me.TextBox1商品名称.Focus()
                Exit Sub
            End If

            ' The decimal value becomes a string because it is spliced into a quoted SQL literal
            ' like every other field.
            Dim 报警数 As String = NumericUpDown1报警数.Value
            ' Text fields are passed through SQL转义 so they can sit inside '...' literals. 名称 stays
            ' unescaped because it is also shown in notices, so it is escaped at each SQL use
            ' instead.
            Dim 备注 As String = SQL转义(Me.TextBox1备注.Text.Trim)
            ' In add mode the stored code is the prefix followed by the code text. The edit branch
            ' replaces it with the code text alone.
            Dim 编码 As String = SQL转义(Me.TextBox1编码前缀.Text + Me.TextBox1编码.Text.Trim)

            ' The id stays "0" when the list is empty. It also stays "0" when nothing is selected:
            ' SelectedItem is then Nothing, reading .Value throws, and the empty Catch keeps the
            ' default.
            Dim 单位id As String = "0"
            If Me.ComboBox1单位.Items.Count > 0 Then
                Try
                    单位id = CType(Me.ComboBox1单位.SelectedItem, Tools.ComboItem).Value.ToString.Trim
                Catch ex As Exception

                End Try
            End If

            ' Same fallback as the unit id, so an unselected spec is stored as "0".
            Dim 规格id As String = "0"
            If Me.ComboBox1规格.Items.Count > 0 Then
                Try
                    规格id = CType(Me.ComboBox1规格.SelectedItem, Tools.ComboItem).Value.ToString.Trim
                Catch ex As Exception

                End Try
            End If

            ' Same fallback for the category; "0" also means no category filter in the duplicate
            ' check below.
            Dim 类别id As String = "0"
            If Me.ComboBox1类别.Items.Count > 0 Then
                Try
                    类别id = CType(Me.ComboBox1类别.SelectedItem, Tools.ComboItem).Value.ToString.Trim
                Catch ex As Exception

                End Try
            End If

            ' Kept raw for the notices; every SQL use wraps it in SQL转义.
            Dim 名称 As String = Me.TextBox1商品名称.Text.Trim
            Dim 条码 As String = SQL转义(Me.TextBox1条码.Text.Trim)
            Dim 助记码 As String = SQL转义(Me.TextBox1助记码.Text.Trim)
            ' Empty text means 0. Text that CType cannot read as a Double throws and is reported
            ' by the outer Catch.
            Dim 单价 As Double = 0
            If Not Me.TextBox1单价.Text.Trim = "" Then
                单价 = CType(Me.TextBox1单价.Text.Trim, Double)
            End If

            ' The path is relative: image files are looked up under Tools.AppDir plus "\图片\".
            Dim 产品图片地址 As String = Me.TextBox1产品图片地址.Text.Trim
            Dim 出库价 As Double = 0
            If Not Me.TextBox1出库价.Text.Trim = "" Then
                出库价 = CType(Me.TextBox1出库价.Text.Trim, Double)
            End If
            ' Stock stays text and is written both to 产品21 and to the 库存22 history row.
            Dim 库存 As String = SQL转义(Me.TextBox1库存.Text.Trim)

            ' The six custom fields are escaped the same way and written unchanged in every
            ' branch.
            Dim 自定义1 As String = SQL转义(Me.TextBox1自定义1.Text.Trim)
            Dim 自定义2 As String = SQL转义(Me.TextBox1自定义2.Text.Trim)
            Dim 自定义3 As String = SQL转义(Me.TextBox1自定义3.Text.Trim)
            Dim 自定义4 As String = SQL转义(Me.TextBox1自定义4.Text.Trim)
            Dim 自定义5 As String = SQL转义(Me.TextBox1自定义5.Text.Trim)
            Dim 自定义6 As String = SQL转义(Me.TextBox1自定义6.Text.Trim)

            ' The date is built as year-month-day without zero padding, so single-digit months and
            ' days appear as one digit. Tools.DateQuote wraps it when it is placed into the 时间
            ' column.
            Dim 时间 As String = Now.Year.ToString() + "-" + Now.Month.ToString() + "-" + Now.Day.ToString()
            ' When the expiry panel is shown, the picker's date replaces today's date in 时间.
            If Panel1过期时间.Visible Then
                '有过期时间
                时间 = DateTimePicker1过期时间.Value.Year.ToString() + "-" + DateTimePicker1过期时间.Value.Month.ToString() + "-" + DateTimePicker1过期时间.Value.Day.ToString()
            End If

            ' 编辑模式 selects between inserting a new product and updating the row at 当前索引.
            If Me.编辑模式 = False Then
                '添加

                Tools.WriteConfig("3123", "11123", Me.TextBox1编码前缀.Text.Trim, Tools.ConfigFlag)

                ' The duplicate check only runs when the checkbox is ticked. It only happens when
                ' adding, never when editing.
                If Me.CheckBox1检测同名.Checked Then
                    '检测同名
                    Dim 条件 As String = ""

                    ' LIKE '%name%' matches substrings. An existing 苹果汁 therefore blocks adding
                    ' 苹果.
                    If Not 名称.Trim = "" Then
                        条件 = 条件 + " and (名称 like '%" + SQL转义(名称) + "%')"
                    End If
                    ' The string id is compared with an Integer, so VB converts it to a number.
                    ' "0" fails the test, so an unselected unit adds no filter.
                    If 单位id > 0 Then
                        条件 = 条件 + " and 单位id = " + 单位id
                    End If
                    If 规格id > 0 Then
                        条件 = 条件 + " and 规格id = " + 规格id
                    End If
                    If 类别id > 0 Then
                        条件 = 条件 + " and 类别id=" + 类别id
                    End If

                    ' The "1=1" lets every condition start with " and". With no conditions at all,
                    ' any row in 产品21 counts as a match.
                    Dim dt As DataTable = Db.GetDataTable("select * from 产品21 where 1=1 " + 条件 + "")
                    ' Any matching row cancels the save and returns focus to the name box.
                    If dt.Rows.Count > 0 Then
                        '存在
                        Tools.ShowTip("商品名称 已存在 或 已重复", Me.TextBox1商品名称)
                        Me.TextBox1商品名称.Focus()
                        Exit Sub
                    End If
                End If

                '判断是否需要上传图片   保存到数据库中
                If Db.ImageStorage = "数据库" AndAlso Not 产品图片地址.Trim = "" AndAlso Not 产品图片地址.Trim = "待修复产品图片" Then

                    '保存到数据库

                    '连接数据库
                    Dim connection As New SqlConnection(Db.ConnectionString)
                    '打开数据库
                    connection.Open()

                    ' Only when ticked are the image file's bytes written into the 图片 column.
                    ' Otherwise that column is left out of the insert.
                    If Me.CheckBox_图片上传到SQL数据库.Checked Then

                        '上传到数据库中
                        Dim buffer1 As Byte() = Nothing
                        ' If the file is not found, buffer1 stays Nothing and is still bound to
                        ' @图片.
                        If My.Computer.FileSystem.FileExists(Tools.AppDir + "\图片\" + 产品图片地址) Then
                            buffer1 = File.ReadAllBytes(Tools.AppDir + "\图片\" + 产品图片地址.Trim)
                        End If

                        ' The text ends with an opening quote. The next piece "',@图片)" closes it,
                        ' so 过期时间 is inserted as an empty string ''.
                        Dim bmstr As String = "insert into 产品21(状态,报警数,备注,编码,单位,规格,类别,名称,条码,助记码,单价,库存,出库价,产品图片地址,自定义1,自定义2,自定义3,自定义4,自定义5,自定义6,时间,过期时间,图片) values('','" +
                            报警数 + "','" + 备注 + "','" + 编码 + "','" + 单位id + "','" + 规格id + "','" + 类别id + "','" +
                            SQL转义(名称) + "','" + 条码 + "','" + 助记码 + "','" & 单价 & "','" + 库存 + "','" & 出库价 & "','" +
                            SQL转义(产品图片地址) + "','" + 自定义1 + "','" + 自定义2 + "','" + 自定义3 + "','" + 自定义4 + "','" +
                            自定义5 + "','" + 自定义6 + "'," + Tools.DateQuote + 时间 + Tools.DateQuote + ",'"

                        ' Appending SELECT SCOPE_IDENTITY() makes ExecuteScalar return the
                        ' identity created by this insert. Convert.ToInt32 turns it into the new
                        ' product id.
                        Dim command1 As New SqlCommand(bmstr + "',@图片) select SCOPE_IDENTITY()", connection)

                        '把图片写入
                        command1.Parameters.Add("图片", SqlDbType.Image).Value = buffer1

                        '执行命令
                        Dim lxid As Integer = Convert.ToInt32(command1.ExecuteScalar())

                        ' The stock history row is keyed by the new id, with the current time
                        ' formatted by the given pattern.
                        Dim sql As String = ""
                        sql = "insert into 库存22(产品id,库存,加入时间) values(" & lxid & ",'" + 库存 + "','" + DateTime.Now.ToString("yyyy-MM-dd hh:mm:ss") + "')"

                        '更新库存22
                        Db.ExecuteSql(sql)

                        ' In this branch the connection closes after the stock insert; in the
                        ' branch below it closes before.
                        connection.Close()
                    Else

                        '不对图片进行操作，之前存的图片照样会保存
                        Dim bmstr As String = "insert into 产品21(状态,报警数,备注,编码,单位,规格,类别,名称,条码,助记码,单价,库存,出库价,产品图片地址,自定义1,自定义2,自定义3,自定义4,自定义5,自定义6,时间,过期时间) values('','" +
                            报警数 + "','" + 备注 + "','" + 编码 + "','" + 单位id + "','" + 规格id + "','" + 类别id + "','" +
                            SQL转义(名称) + "','" + 条码 + "','" + 助记码 + "','" & 单价 & "','" + 库存 + "','" & 出库价 & "','" +
                            SQL转义(产品图片地址) + "','" + 自定义1 + "','" + 自定义2 + "','" + 自定义3 + "','" + 自定义4 + "','" +
                            自定义5 + "','" + 自定义6 + "'," + Tools.DateQuote + 时间 + Tools.DateQuote + ",'"

                        ' The trailing "')" closes the open quote, so 过期时间 is again stored as ''.
                        Dim command1 As New SqlCommand(bmstr + "') select SCOPE_IDENTITY()", connection)
                        ' The new id is read on the same connection that ran the insert, before it
                        ' is closed.
                        Dim lxid As Integer = Convert.ToInt32(command1.ExecuteScalar())
                        connection.Close()

                        Dim sql As String = ""
                        sql = "insert into 库存22(产品id,库存,加入时间) values(" & lxid & ",'" + 库存 + "','" + DateTime.Now.ToString("yyyy-MM-dd hh:mm:ss") + "')"
                        '更新库存22
                        Db.ExecuteSql(sql)
                    End If
                Else

                    ' This path runs when storage is not "数据库", or when the path is empty or
                    ' "待修复产品图片". Db.InsertAndGetId returns the new id, and the literal ,'' fills
                    ' 过期时间.
                    Dim xsid As Integer
                    '保存到数据库
                    xsid = Db.InsertAndGetId("insert into 产品21(状态,报警数,备注,编码,单位,规格,类别,名称,条码,助记码,单价,库存,出库价,产品图片地址,自定义1,自定义2,自定义3,自定义4,自定义5,自定义6,时间,过期时间) values('','" +
                        报警数 + "','" + 备注 + "','" + 编码 + "','" + 单位id + "','" + 规格id + "','" + 类别id + "','" +
                        SQL转义(名称) + "','" + 条码 + "','" + 助记码 + "','" & 单价 & "','" + 库存 + "','" & 出库价 & "','" +
                        SQL转义(产品图片地址) + "','" + 自定义1 + "','" + 自定义2 + "','" + 自定义3 + "','" + 自定义4 + "','" +
                        自定义5 + "','" + 自定义6 + "'," + Tools.DateQuote + 时间 + Tools.DateQuote + ",'')")

                    ' The stock row uses the id returned by InsertAndGetId.
                    Dim sql As String = "insert into 库存22(产品id,库存,加入时间) values(" & xsid & ",'" + 库存 + "','" + DateTime.Now.ToString("yyyy-MM-dd hh:mm:ss") + "')"

                    If Db.ImageStorage = "数据库" Then
                        sql = "insert into 库存22(产品id,库存,加入时间) values(" & xsid & ",'" + 库存 + "','" + DateTime.Now.ToString("yyyy-MM-dd hh:mm:ss") + "')"
                    End If
                    '更新库存22
                    Db.ExecuteSql(sql)
                End If

                ' Marks that product data changed during this form's session.
                Me.数据已更改 = True

                ' The notice shows the unescaped name.
                Tools.ShowNotice(名称 + "-已添加", True, 1, 1)

                ' Unit, spec, category and prefix are kept, so several similar products can be
                ' added in a row. In add mode the image path is not cleared.
                Me.TextBox1商品名称.Text = ""
                Me.TextBox1单价.Text = Tools.PriceFormat
                Me.TextBox1出库价.Text = Tools.PriceFormat
                Me.TextBox1条码.Text = ""
                Me.TextBox1编码.Text = ""
                Me.TextBox1助记码.Text = ""
                Me.TextBox1备注.Text = ""
                ' A fresh code replaces the one that was just cleared.
                Me.TextBox1编码.Text = 生成编码()
            Else
                '编辑
                编码 = SQL转义(Me.TextBox1编码.Text.Trim)

                '判断是否需要上传图片   保存到数据库中
                If Db.ImageStorage = "数据库" AndAlso Not 产品图片地址.Trim = "待修复产品图片" Then

                    '连接数据库
                    Dim connection As New SqlConnection(Db.ConnectionString)
                    '打开数据库
                    connection.Open()

                    ' Unlike the add branch, this database-storage path also runs when the image
                    ' path is empty.
                    If Me.CheckBox_图片上传到SQL数据库.Checked Then

                        '上传到数据库中
                        Dim buffer1 As Byte() = Nothing
                        ' A missing file again leaves buffer1 as Nothing, and that value is bound
                        ' to 图片 in the update.
                        If My.Computer.FileSystem.FileExists(Tools.AppDir + "\图片\" + 产品图片地址) Then
                            buffer1 = File.ReadAllBytes(Tools.AppDir + "\图片\" + 产品图片地址.Trim)
                        End If

                        ' The update sets 图片=@图片 and is limited to the row whose cindex equals
                        ' 当前索引. 状态 and 过期时间 are not changed by any update.
                        Dim sql As String = "update 产品21 set 报警数='" + 报警数 + "', 备注='" + 备注 + "', 编码='" + 编码 +
                            "', 单价='" & 单价 & "', 单位='" + 单位id + "',规格='" + 规格id + "', 类别='" + 类别id +
                            "', 名称='" + SQL转义(名称) + "', 条码='" + 条码 + "', 助记码='" + 助记码 + "', 库存='" + 库存 +
                            "',出库价='" & 出库价 & "', 产品图片地址='" + SQL转义(产品图片地址) + "', 图片=@图片, 自定义1='" + 自定义1 +
                            "', 自定义2='" + 自定义2 + "', 自定义3='" + 自定义3 + "', 自定义4='" + 自定义4 + "', 自定义5='" + 自定义5 +
                            "', 自定义6='" + 自定义6 + "', 时间=" + Tools.DateQuote + 时间 + Tools.DateQuote + " where cindex=" & 当前索引

                        ' The command runs on the connection opened just above, which is closed
                        ' right after it executes.
                        Dim command1 As New SqlCommand(sql, connection)

                        '把图片写入
                        command1.Parameters.Add("图片", SqlDbType.Image).Value = buffer1

                        '执行命令
                        command1.ExecuteNonQuery()
                        connection.Close()
                    Else
                        '不对图片进行操作，之前存的图片照样会保存
                        Dim sql As String = "update 产品21 set 报警数='" + 报警数 + "', 备注='" + 备注 + "', 编码='" + 编码 +
                            "', 单价='" & 单价 & "', 单位='" + 单位id + "',规格='" + 规格id + "', 类别='" + 类别id +
                            "', 名称='" + SQL转义(名称) + "', 条码='" + 条码 + "', 助记码='" + 助记码 + "', 库存='" + 库存 +
                            "',出库价='" & 出库价 & "', 产品图片地址='" + SQL转义(产品图片地址) + "', 自定义1='" + 自定义1 +
                            "', 自定义2='" + 自定义2 + "', 自定义3='" + 自定义3 + "', 自定义4='" + 自定义4 + "', 自定义5='" + 自定义5 +
                            "', 自定义6='" + 自定义6 + "', 时间=" + Tools.DateQuote + 时间 + Tools.DateQuote + " where cindex=" & 当前索引

                        ' Without the 图片 column in the SET list, the image already stored for the
                        ' row is kept.
                        Dim command1 As New SqlCommand(sql, connection)
                        command1.ExecuteNonQuery()
                        connection.Close()
                    End If
                Else
                    ' Runs when images are not kept in the database or the path is "待修复产品图片"; it
                    ' goes through Db.ExecuteSql instead of a local connection.
                    Db.ExecuteSql("update 产品21 set 报警数='" + 报警数 + "', 备注='" + 备注 + "', 编码='" + 编码 +
                        "', 单价='" & 单价 & "', 单位='" + 单位id + "',规格='" + 规格id + "', 类别='" + 类别id +
                        "', 名称='" + SQL转义(名称) + "', 条码='" + 条码 + "', 助记码='" + 助记码 + "', 库存='" + 库存 +
                        "',出库价='" & 出库价 & "', 产品图片地址='" + SQL转义(产品图片地址) + "', 自定义1='" + 自定义1 +
                        "', 自定义2='" + 自定义2 + "', 自定义3='" + 自定义3 + "', 自定义4='" + 自定义4 + "', 自定义5='" + 自定义5 +
                        "', 自定义6='" + 自定义6 + "', 时间=" + Tools.DateQuote + 时间 + Tools.DateQuote + " where cindex=" & 当前索引)
                End If

                ' Edit mode disables the prefix box, so re-enabling it and renaming the tab and
                ' button return the form to add mode.
                Me.TextBox1编码前缀.Enabled = True
                TabPage2.Text = "添加商品"
                Me.Button1确定添加.Text = "完成添加"

                ' Clearing the flag makes the next click insert instead of update.
                Me.编辑模式 = False

                ' Edit mode also clears the image path and resets the picture preview.
                Me.TextBox1商品名称.Text = ""
                Me.TextBox1单价.Text = Tools.PriceFormat
                Me.TextBox1出库价.Text = Tools.PriceFormat
                Me.TextBox1条码.Text = ""
                Me.TextBox1编码.Text = ""
                Me.TextBox1助记码.Text = ""
                Me.TextBox1备注.Text = ""
                Me.TextBox1产品图片地址.Text = ""
                ' The preview goes back to the built-in placeholder image.
                Me.PictureBox1产品图片地址.Image = My.Resources.AccessoryManagerI_001

                '生成新编号
                Me.TextBox1编码.Text = 生成编码()

                ' The saved row is read back to refresh only the grid's current row, without
                ' reloading the grid. CurrentRow must still be the edited product, and the update
                ' has already run before this point.
                Dim dt1 As DataTable = Db.GetDataTable("select * from 产品21 where cindex=" & 当前索引)
                If dt1.Rows.Count > 0 Then
                    ' Both 类别编码 and 编号 take the stored 编码. 分类 and 规格 receive the stored ids.
                    DataGridView1.CurrentRow.Cells("类别编码").Value = dt1.Rows(0)("编码").ToString
                    DataGridView1.CurrentRow.Cells("分类").Value = dt1.Rows(0)("类别").ToString
                    DataGridView1.CurrentRow.Cells("规格").Value = dt1.Rows(0)("规格").ToString
                    ' The visible codes come from each selected item's CodeText with the "编码:"
                    ' label removed.
                    If Not CType(Me.ComboBox1类别.SelectedItem, Tools.ComboItem) Is Nothing Then
                        DataGridView1.CurrentRow.Cells("类别编号").Value = CType(Me.ComboBox1类别.SelectedItem, Tools.ComboItem).CodeText().Replace("编码:", "").Trim
                    End If
                    If Not CType(Me.ComboBox1规格.SelectedItem, Tools.ComboItem) Is Nothing Then
                        DataGridView1.CurrentRow.Cells("规格编号").Value = CType(Me.ComboBox1规格.SelectedItem, Tools.ComboItem).CodeText().Replace("编码:", "").Trim
                    End If
                    If Not CType(Me.ComboBox1单位.SelectedItem, Tools.ComboItem) Is Nothing Then
                        DataGridView1.CurrentRow.Cells("单位编号").Value = CType(Me.ComboBox1单位.SelectedItem, Tools.ComboItem).CodeText().Replace("编码:", "").Trim
                    End If
                    ' Prices are read as Double and formatted with Tools.PriceFormat, the same
                    ' format the price boxes are reset to.
                    DataGridView1.CurrentRow.Cells("入库价").Value = Convert.ToDouble(dt1.Rows(0)("单价")).ToString(Tools.PriceFormat)
                    DataGridView1.CurrentRow.Cells("出库价").Value = Convert.ToDouble(dt1.Rows(0)("出库价")).ToString(Tools.PriceFormat)
                    DataGridView1.CurrentRow.Cells("条码").Value = dt1.Rows(0)("条码").ToString
                    DataGridView1.CurrentRow.Cells("编号").Value = dt1.Rows(0)("编码").ToString
                    DataGridView1.CurrentRow.Cells("名称").Value = dt1.Rows(0)("名称").ToString
                    DataGridView1.CurrentRow.Cells("助记码").Value = dt1.Rows(0)("助记码").ToString
                    ' The empty Catch lets the refresh continue if this column cannot be set.
                    Try
                        DataGridView1.CurrentRow.Cells("自定义1").Value = dt1.Rows(0)("自定义1").ToString
                    Catch ex As Exception

                    End Try

                    ' Any failure while loading the image is swallowed, leaving the cell's
                    ' previous picture.
                    Try
                        If Db.ImageStorage = "数据库" AndAlso Not dt1.Rows(0)("图片") Is Nothing Then

                            ' In database storage the image comes from the stored bytes through
                            ' Tools.BytesToImage.
                            DataGridView1.CurrentRow.Cells("图片").Value = Tools.BytesToImage(CType(dt1.Rows(0)("图片"), Byte()))

                        Else
                            If Not dt1.Rows(0)("产品图片地址").ToString.Trim = "" AndAlso My.Computer.FileSystem.FileExists(Tools.ImageDir + dt1.Rows(0)("产品图片地址").ToString.Trim) Then

                                ' Otherwise the image is loaded from the file under the
                                ' application's 图片 folder.
                                DataGridView1.CurrentRow.Cells("图片").Value = Image.FromFile(Tools.AppDir + "\图片\" + dt1.Rows(0)("产品图片地址").ToString)

                            End If
                        End If
                    Catch ex As Exception

                    End Try

                End If

                ' The search boxes are cleared before returning to the list.
                TextBox搜索类别.Text = ""
                TextBox搜索单位.Text = ""
                TextBox搜索规格.Text = ""
                Tools.ShowNotice(名称 + "-已更新", True, 1, 1)

                ' After an edit the form switches back to the list tab. After an add it stays on
                ' the entry tab.
                Me.TabControl1.SelectedTab = TabPage1
            End If

        Catch ex As Exception
            ' Any exception in the handler is shown to the user here, including failures after the
            ' database has already been written.
            Tools.ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Makes text safe to place inside a single-quoted SQL literal by doubling each quote, so it's
    ''' becomes it''s. Nothing is returned as Nothing.
    ''' </summary>
    Private Shared Function SQL转义(ByVal 值 As String) As String
        If 值 Is Nothing Then Return 值
        Return 值.Replace("'", "''")
    End Function
End Class
