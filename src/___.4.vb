' Runs when the 入库单 form is first shown, and prepares it either for a new document or for viewing
' a saved one. Most of the setup comes from INI files: the main settings under 配置文件路径, column
' visibility under 表头txtname, and column widths and order under 所有列宽度txtname and 所有列顺序txtname. In
' view mode (查看详细 with a positive 查看详细ID) the header and line items are read through
' SqliteHelper.GetTable into read-only controls and grid rows. In alarm mode (报警入库) the first grid
' row is pre-filled from one record. The last step sets 表格顺序是否初始化, but only if the handler is not
' left early through Exit Sub.
Imports norrivan.SqliteHelper

Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every step sits inside one outer Try. A failure that is not caught by an inner block skips
    ''' all later steps, and the outer handler only logs it.
    ''' </summary>
    Private Sub 入库单_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown


        Try
            ' Called first, with the form's window handle, before any data is loaded.
            MinimizeApp(Me.Handle)

            ' Each empty Catch lets setup continue silently, so a failed lookup load leaves those
            ' lists empty without any message.
            Try
                重命名列()
            Catch ex As Exception

            End Try
            Try

                读取领料人数据()
                读取仓管人数据()
                读取项目名称数据()
            Catch ex As Exception

            End Try

            Try

                ' Selecting row 0 throws when the grid has no rows, and that error is ignored
                ' here.
                DataGridView1.Rows(0).Selected = True
            Catch ex As Exception

            End Try

            读取模板()

            设置大小()

            DateTimePicker1单据日期.Format = DateTimePickerFormat.Custom
            DateTimePicker1单据日期.CustomFormat = "yyyy-MM-dd HH:mm:ss"
            ' The formatted string converts back to a Date when it is assigned, which drops the
            ' sub-second part; 10:15:30.750 becomes 10:15:30.
            DateTimePicker1单据日期.Value = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
            ComboBox付款状态.SelectedIndex = 0

            Try

                读取所有模板()

            Catch ex As Exception
                MsgBoxLogErr(ex)
            End Try

            ' When 状态 is 2, the title, the window caption, three labels and one button get other
            ' string-table texts, and the 不减库存 checkbox is shown.
            If 状态 = 2 Then

                Label1标题.Text = StringTable.GetStr(2772)
                Text = StringTable.GetStr(2772)
                Label3供应商.Text = StringTable.GetStr(123370)
                Label11进出人.Text = StringTable.GetStr(123384)
                Button1添加客户供应商.Text = StringTable.GetStr(123396)

                CheckBox不减库存.Visible = True
            End If

            生成编码()

            ' Only an explicit "0" hides the image column and uses 23-pixel rows. A missing key,
            ' or any other value, takes the Else branch with image rows of 100 and 60 pixels.
            If ReadIni(StringTable.GetStr(18632), StringTable.GetStr(41558), "", 配置文件路径).ToString <> "" AndAlso ReadIni(StringTable.GetStr(18632), StringTable.GetStr(41558), "", 配置文件路径).ToString = "0" Then
                DataGridView1.Columns("快递单打印").Visible = False
                ' RowTemplate only affects rows added later, so it must be set before the detail
                ' rows are loaded below.
                DataGridView1.RowTemplate.Height = 23
                DataGridView1自动查询产品.Columns("快递单打印数量").Visible = False
                DataGridView1自动查询产品.RowTemplate.Height = 23

                CheckBox1显示产品图片.Checked = False
            Else

                CheckBox1显示产品图片.Checked = True
                DataGridView1.Columns("快递单打印").Visible = True
                DataGridView1.RowTemplate.Height = 100

                DataGridView1自动查询产品.Columns("快递单打印数量").Visible = True
                DataGridView1自动查询产品.RowTemplate.Height = 60

            End If

            Try

                ' The button is hidden before the INI is read. If the stored text does not convert
                ' to a Boolean, for example "yes", the Catch leaves it hidden.
                Button1打印标签.Visible = False
                If ReadIni(StringTable.GetStr(18632), "标签打印", "", 配置文件路径).ToString <> "" Then

                    ' VB converts the INI string to a Boolean here, so only texts such as "True"
                    ' and "False" are accepted.
                    Button1打印标签.Visible = ReadIni(StringTable.GetStr(18632), "标签打印", "", 配置文件路径).ToString

                End If
            Catch ex As Exception

            End Try
            If ReadIni(StringTable.GetStr(18632), StringTable.GetStr(123432), "", 配置文件路径).ToString <> "" Then
                TextBox1左偏移.Text = ReadIni(StringTable.GetStr(18632), StringTable.GetStr(123432), "", 配置文件路径).ToString
            End If
            ' The text is first stored in 读取产品图片 and then converted to a Boolean for the
            ' auto-update-price checkbox. A text that does not convert throws into the outer
            ' handler.
            If ReadIni(StringTable.GetStr(18632), StringTable.GetStr(123448), "", 配置文件路径).ToString <> "" Then
                读取产品图片 = ReadIni(StringTable.GetStr(18632), StringTable.GetStr(123448), "", 配置文件路径).ToString
                CheckBox1自动更新商品价格.Checked = 读取产品图片
            End If
            If ReadIni(StringTable.GetStr(18632), StringTable.GetStr(123486), "", 配置文件路径).ToString <> "" Then
                ' The three quick-add panels follow this flag. A stored text that does not convert
                ' to a Boolean is not caught locally, so it ends the whole setup through the outer
                ' Catch.
                CheckBox1开启快速添加商品.Checked = ReadIni(StringTable.GetStr(18632), StringTable.GetStr(123486), "", 配置文件路径).ToString
                If CheckBox1开启快速添加商品.Checked Then
                    Panel3快速添加商品.Visible = True
                    Panel2快速添加商品.Visible = True
                    Panel套数.Visible = True
                Else
                    Panel3快速添加商品.Visible = False
                    Panel2快速添加商品.Visible = False
                    Panel套数.Visible = False
                End If
            Else
                ' When the key is missing, the option defaults to on and the default is written
                ' back so the key exists next time. The panels keep their current visibility on
                ' this first run.
                CheckBox1开启快速添加商品.Checked = True
                WriteIni(StringTable.GetStr(18632), StringTable.GetStr(123486), CheckBox1开启快速添加商品.Checked, 配置文件路径)
            End If


            If ReadIni(StringTable.GetStr(18632), StringTable.GetStr(123512), "", 配置文件路径).ToString <> "" Then
                TextBox1上偏移.Text = ReadIni(StringTable.GetStr(18632), StringTable.GetStr(123512), "", 配置文件路径).ToString
            End If
            If ReadIni(StringTable.GetStr(18632), "扫描枪条码自动新增产品", "", 配置文件路径).ToString <> "" Then
                Dim 扫描枪设置 As String = ReadIni(StringTable.GetStr(18632), "扫描枪条码自动新增产品", "", 配置文件路径).ToString
                ' The setting is trimmed and lower-cased before the comparison, so case and
                ' surrounding spaces in the INI value do not matter.
                If 扫描枪设置.Trim.ToLower = StringTable.GetStr(123554) Then
                    Panel1扫描枪.Visible = True
                    TextBox1扫描枪条码.Focus()
                End If
            End If


            DataGridView1商品组合.AutoGenerateColumns = False
            DataGridView1自动筛选客户.AutoGenerateColumns = False
            ' Reparents the customer pick panel to the form itself, so it is positioned in form
            ' coordinates.
            Panel1客户自动选择.Parent = Me

            DataGridView1自动查询产品.AutoGenerateColumns = False


            ' Empty price cells display 金额格式 as their null value. Filled cells are formatted with
            ' 金额显示格式, and the quantity and amount columns below follow the same pattern.
            Column1单价.DefaultCellStyle.NullValue = 金额格式
            Column1单价.DefaultCellStyle.Format = 金额显示格式

            Column1数量.DefaultCellStyle.NullValue = 数量格式
            Column1数量.DefaultCellStyle.Format = 数量显示格式

            Column1金额.DefaultCellStyle.NullValue = 金额格式
            Column1金额.DefaultCellStyle.Format = 金额显示格式

            Try
                If ReadIni(StringTable.GetStr(18632), StringTable.GetStr(36786), "", 配置文件路径).ToString <> "" Then
                    ' As above, the INI text must convert to a Boolean. Otherwise the error is
                    ' logged and the panel keeps its previous visibility.
                    Panel快递单打印.Visible = ReadIni(StringTable.GetStr(18632), StringTable.GetStr(36786), "", 配置文件路径).ToString
                Else
                    Panel快递单打印.Visible = False

                End If
            Catch ex As Exception
                MsgBoxLogErr(ex)
            End Try


            If ReadIni(StringTable.GetStr(18632), "快递单打印_模板", "", 配置文件路径).ToString <> "" Then

                ComboBox快递单打印_模板.Text = ReadIni(StringTable.GetStr(18632), "快递单打印_模板", "", 配置文件路径).ToString

            End If
            ' View mode. Because this uses And rather than AndAlso, both operands are always
            ' evaluated. Quick-add is hidden, the header fields and five grid columns become
            ' read-only, and the save button text and image change.
            If 查看详细 And 查看详细ID > 0 Then
                Panel2快速添加商品.Visible = False
                Panel3快速添加商品.Visible = False
                CheckBox1开启快速添加商品.Visible = False
                Panel套数.Visible = False
                ' DAN receives the document ID being viewed.
                DAN = 查看详细ID

                是否查看单据 = True
                TextBox1单据编号.ReadOnly = True
                DateTimePicker1单据日期.Enabled = False
                Button1下拉.Enabled = False


                TextBox1合同编号.ReadOnly = True
                TextBox1供应商.ReadOnly = True
                Panel1扫描枪.Visible = False

                ' These five columns are made read-only one by one, so the other columns stay
                ' editable in view mode.
                DataGridView1.Columns(StringTable.GetStr(54590)).ReadOnly = True
                DataGridView1.Columns(StringTable.GetStr(12268)).ReadOnly = True
                DataGridView1.Columns(StringTable.GetStr(74522)).ReadOnly = True
                DataGridView1.Columns(StringTable.GetStr(52502)).ReadOnly = True
                DataGridView1.Columns(StringTable.GetStr(12290)).ReadOnly = True
                删除选中商品ToolStripMenuItem.Visible = False

                Button快递单打印.Enabled = True

                Button1打印.Enabled = True
                Button1打印标签.Enabled = True
                Button1保存新增.Text = StringTable.GetStr(52072)
                Button1保存新增.BackgroundImage = My.Resources.RED

                Dim dt As DataTable
                ' The numeric ID is concatenated between two string-table fragments to form the
                ' header query, so it needs no quoting.
                dt = SqliteHelper.GetTable(StringTable.GetStr(123584) & 查看详细ID & StringTable.GetStr(39252))
                If dt.Rows.Count > 0 Then
                    是否新增 = dt.Rows(0).Item(StringTable.GetStr(31912)).ToString
                    ' 是否新增 holds the column's text, and the comparison with 1 converts it
                    ' implicitly. That choice selects one of two title texts.
                    If 是否新增 = 1 Then

                        Label1标题.Text = StringTable.GetStr(2736)
                    Else
                        Label1标题.Text = StringTable.GetStr(51022)
                    End If

                    TextBox1单据编号.Text = dt.Rows(0).Item(StringTable.GetStr(39326)).ToString
                    Try

                        ' The stored value is assigned directly as a date. If it cannot convert,
                        ' the picker keeps the current time set earlier.
                        DateTimePicker1单据日期.Value = dt.Rows(0).Item(StringTable.GetStr(39292))

                    Catch ex As Exception

                    End Try
                    TextBox1供应商.Text = dt.Rows(0).Item(StringTable.GetStr(39314)).ToString

                    TextBox1仓管员.Text = dt.Rows(0).Item(StringTable.GetStr(37278)).ToString
                    ' With per-user ownership on, any login other than the one string-table user
                    ' may open only documents whose keeper matches 登录用户. Otherwise a message is
                    ' shown and the form closes. Exit Sub then also skips the final 表格顺序是否初始化
                    ' assignment.
                    If 订单归属用户 Then
                        If 登录用户 = StringTable.GetStr(25888) Then

                        Else
                            If TextBox1仓管员.Text = 登录用户 Then

                            Else

                                MsgBox(StringTable.GetStr(123676))

                                Close()
                                Exit Sub
                            End If
                        End If
                    End If

                    TextBox1备注.Text = dt.Rows(0).Item(StringTable.GetStr(39344)).ToString
                    TextBox1备注1.Text = dt.Rows(0).Item(StringTable.GetStr(24448)).ToString
                    TextBox1备注2.Text = dt.Rows(0).Item(StringTable.GetStr(41674)).ToString
                    TextBox1备注3.Text = dt.Rows(0).Item(StringTable.GetStr(41692)).ToString
                    TextBox1备注4.Text = dt.Rows(0).Item(StringTable.GetStr(41710)).ToString
                    TextBox1备注5.Text = dt.Rows(0).Item(StringTable.GetStr(41728)).ToString
                    TextBox1备注6.Text = dt.Rows(0).Item(StringTable.GetStr(41746)).ToString
                    ' Only an exact match selects index 0. Any other stored text, including an
                    ' empty one, selects index 1.
                    If dt.Rows(0).Item("付款状态").ToString = StringTable.GetStr(55148) Then
                        ComboBox付款状态.SelectedIndex = 0
                    Else
                        ComboBox付款状态.SelectedIndex = 1
                    End If
                    TextBox1数量.Text = dt.Rows(0).Item(StringTable.GetStr(24180)).ToString
                    TextBox1总额.Text = dt.Rows(0).Item(StringTable.GetStr(39360)).ToString
                    TextBox1进出人.Text = dt.Rows(0).Item(StringTable.GetStr(34098)).ToString
                    TextBox1合同编号.Text = dt.Rows(0).Item(StringTable.GetStr(39374)).ToString
                    TextBox1项目名称.Text = dt.Rows(0).Item(StringTable.GetStr(39404)).ToString


                    Dim dt2 As DataTable
                    Dim path As String
                    ' Line items for the same ID. Each returned row becomes one DataGridView1 row,
                    ' in the order the query returns them.
                    dt2 = SqliteHelper.GetTable(StringTable.GetStr(123734) & 查看详细ID & StringTable.GetStr(123832))
                    If dt2.Rows.Count > 0 Then
                        Dim Image1 As Image
                        For Each row As DataRow In dt2.Rows
                            ' Every row starts with the bundled placeholder image, so rows without
                            ' a stored picture still show an image.
                            Image1 = My.Resources._1
                            path = ""

                            ' The storage mode decides both the extra query fragment in path and,
                            ' below, whether the picture is read from a blob column or from a file
                            ' under SQPath.
                            If SqliteHelper.图片存储方式 = StringTable.GetStr(322) Then
                                path = StringTable.GetStr(39970)
                            End If
                            If CheckBox1显示产品图片.Checked Then


                                ' Single quotes in the product key are doubled so the key can be
                                ' embedded in the SQL text.
                                Dim dt3 As DataTable = SqliteHelper.GetTable(StringTable.GetStr(123870) & path & StringTable.GetStr(123926) & row(StringTable.GetStr(41662)).ToString.Replace("'", "''"))
                                If dt3.Rows.Count > 0 Then

                                    If SqliteHelper.图片存储方式 = StringTable.GetStr(322) Then
                                        ' A DBNull column gives an empty string here, so only rows
                                        ' that actually hold bytes are decoded with BytesToImage.
                                        If dt3.Rows(0).Item(StringTable.GetStr(36262)).ToString.Trim <> "" Then
                                            Image1 = BytesToImage(CType(dt3.Rows(0).Item(StringTable.GetStr(36262)), Byte()))
                                        End If
                                    Else


                                        If dt3.Rows(0).Item(StringTable.GetStr(41558)).ToString.Trim <> "" AndAlso My.Computer.FileSystem.FileExists(SQPath & dt3.Rows(0).Item(StringTable.GetStr(41558)).ToString) Then
                                            ' Image.FromFile keeps the file locked until the image
                                            ' is disposed. Copying it into a new 100×100 Bitmap
                                            ' and then disposing the original releases the file.
                                            Using 原图 As Image = Image.FromFile(SQPath & dt3.Rows(0).Item(StringTable.GetStr(41558)).ToString)
                                                Image1 = New Bitmap(原图, 100, 100)
                                            End Using
                                        End If

                                    End If

                                End If

                            End If

                            Try

                                ' Every image, the placeholder included, is scaled to 100×100 to
                                ' match the 100-pixel row height. If scaling fails, the image
                                ' keeps its current size.
                                Image1 = New Bitmap(Image1, 100, 100)

                            Catch ex As Exception

                            End Try

                            ' The value is parsed, formatted with 数量格式 and converted back to
                            ' Double, so it carries that format's precision. With "0.00", 1.234
                            ' becomes 1.23. Unparseable values fall back to 0.
                            Dim 入库数量 As Double = 0.0
                            Try

                                入库数量 = CDbl(row(StringTable.GetStr(24180))).ToString(数量格式)

                            Catch ex As Exception

                                入库数量 = 0.0
                            End Try

                            ' Price and pre-tax price go through the same round trip with 金额格式,
                            ' and also fall back to 0.
                            Dim 单价 As Double = 0.0
                            Try

                                单价 = CDbl(row(StringTable.GetStr(41604))).ToString(金额格式)

                            Catch ex As Exception
                                单价 = 0.0

                            End Try
                            Dim 未税单价 As Double = 0.0
                            Try

                                未税单价 = CDbl(row(StringTable.GetStr(41620))).ToString(金额格式)

                            Catch ex As Exception
                                未税单价 = 0.0

                            End Try
                            ' Rows.Add returns the new row's index, and every cell below is
                            ' addressed through that index.
                            Dim subs As Integer = DataGridView1.Rows.Add()
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(74462)).Value = row(StringTable.GetStr(39326)).ToString

                            DataGridView1.Rows(subs).Cells("快递单打印").Value = Image1
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(74488)).Value = row(StringTable.GetStr(41588)).ToString
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(12178)).Value = row(StringTable.GetStr(41648)).ToString
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(12246)).Value = row(StringTable.GetStr(41632)).ToString
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(54590)).Value = 入库数量.ToString(数量格式)
                            ' The Tag keeps a copy of the loaded quantity beside the editable cell
                            ' value.
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(54590)).Tag = 入库数量.ToString(数量格式)
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(12268)).Value = 单价
                            ' The amount is price times the formatted quantity text, which
                            ' converts back to a number; price 2.5 with quantity 4 gives 10. The
                            ' amount cell's Tag keeps the unit price.
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(74522)).Value = 单价 * (入库数量.ToString(数量格式))
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(74522)).Tag = 单价
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(12336)).Value = row(StringTable.GetStr(39344)).ToString
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(122162)).Value = row(StringTable.GetStr(4592)).ToString
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(122212)).Value = row(StringTable.GetStr(41662)).ToString
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(74560)).Value = row(StringTable.GetStr(11952)).ToString
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(12132)).Value = row(StringTable.GetStr(32372)).ToString
                            ' This column receives the raw stored text of the same source field
                            ' that 单价 was parsed from, without the 金额格式 round trip.
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(52502)).Value = row(StringTable.GetStr(41604)).ToString
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(12290)).Value = row(StringTable.GetStr(32672)).ToString
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(12314)).Value = row(StringTable.GetStr(32516)).ToString
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(12358)).Value = row(StringTable.GetStr(24448)).ToString
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(12384)).Value = row(StringTable.GetStr(41674)).ToString
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(12410)).Value = row(StringTable.GetStr(41692)).ToString
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(12436)).Value = row(StringTable.GetStr(41710)).ToString
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(12462)).Value = row(StringTable.GetStr(41728)).ToString
                            DataGridView1.Rows(subs).Cells(StringTable.GetStr(12488)).Value = row(StringTable.GetStr(41746)).ToString


                        Next

                    End If
                End If
            Else
                ' For a new document, the six remark boxes get their Tag values from the INI, and
                ' only for keys that are present.
                Try
                    If ReadIni(StringTable.GetStr(18632), StringTable.GetStr(123980), "", 配置文件路径).ToString <> "" Then
                        TextBox1备注1.Tag = ReadIni(StringTable.GetStr(18632), StringTable.GetStr(123980), "", 配置文件路径).ToString
                    End If
                    If ReadIni(StringTable.GetStr(18632), StringTable.GetStr(124004), "", 配置文件路径).ToString <> "" Then
                        TextBox1备注2.Tag = ReadIni(StringTable.GetStr(18632), StringTable.GetStr(124004), "", 配置文件路径).ToString
                    End If
                    If ReadIni(StringTable.GetStr(18632), StringTable.GetStr(124028), "", 配置文件路径).ToString <> "" Then
                        TextBox1备注3.Tag = ReadIni(StringTable.GetStr(18632), StringTable.GetStr(124028), "", 配置文件路径).ToString
                    End If
                    If ReadIni(StringTable.GetStr(18632), StringTable.GetStr(124052), "", 配置文件路径).ToString <> "" Then
                        TextBox1备注4.Tag = ReadIni(StringTable.GetStr(18632), StringTable.GetStr(124052), "", 配置文件路径).ToString
                    End If
                    If ReadIni(StringTable.GetStr(18632), StringTable.GetStr(124076), "", 配置文件路径).ToString <> "" Then
                        TextBox1备注5.Tag = ReadIni(StringTable.GetStr(18632), StringTable.GetStr(124076), "", 配置文件路径).ToString
                    End If
                    If ReadIni(StringTable.GetStr(18632), StringTable.GetStr(124100), "", 配置文件路径).ToString <> "" Then
                        TextBox1备注6.Tag = ReadIni(StringTable.GetStr(18632), StringTable.GetStr(124100), "", 配置文件路径).ToString
                    End If
                Catch ex As Exception
                    MsgBoxLogErr(ex)
                End Try
            End If
            ' Alarm restock mode fills row 0, which must already exist in the grid, from the
            ' record with 报警入库id. Two extra lookups use the same query prefix with different keys
            ' to fill two more cells.
            If 报警入库 And 报警入库id > 0 Then
                Dim dt As DataTable
                dt = SqliteHelper.GetTable(StringTable.GetStr(109566) & 报警入库id)
                If dt.Rows.Count > 0 Then

                    DataGridView1.Rows(0).Cells(StringTable.GetStr(74462)).Value = dt.Rows(0).Item(StringTable.GetStr(39326)).ToString
                    DataGridView1.Rows(0).Cells(StringTable.GetStr(74488)).Value = dt.Rows(0).Item(StringTable.GetStr(37864)).ToString

                    Dim dt1 As DataTable
                    ' Quotes are doubled before the key is concatenated into the query, as with
                    ' the product key earlier.
                    dt1 = SqliteHelper.GetTable(StringTable.GetStr(124124) & dt.Rows(0).Item(StringTable.GetStr(41648)).ToString.Replace("'", "''"))
                    If dt1.Rows.Count > 0 Then
                        DataGridView1.Rows(0).Cells(StringTable.GetStr(12178)).Value = dt1.Rows(0).Item(StringTable.GetStr(45628)).ToString
                    End If
                    Dim dt2 As DataTable
                    dt2 = SqliteHelper.GetTable(StringTable.GetStr(124124) & dt.Rows(0).Item(StringTable.GetStr(109904)).ToString.Replace("'", "''"))
                    If dt2.Rows.Count > 0 Then
                        DataGridView1.Rows(0).Cells(StringTable.GetStr(12246)).Value = dt2.Rows(0).Item(StringTable.GetStr(45628)).ToString
                    End If
                    Dim 数量 As Double
                    数量 = (dt.Rows(0).Item(StringTable.GetStr(41604)).ToString)


                    ' 数量 received the source text through implicit conversion, so a non-numeric
                    ' value throws into the outer handler at this point.
                    DataGridView1.Rows(0).Cells(StringTable.GetStr(12268)).Value = Convert.ToDouble(数量)
                    DataGridView1.Rows(0).Cells(StringTable.GetStr(12200)).Value = dt.Rows(0).Item(StringTable.GetStr(44748)).ToString
                    DataGridView1.Rows(0).Cells(StringTable.GetStr(122188)).Value = dt.Rows(0).Item(StringTable.GetStr(44748)).ToString
                    DataGridView1.Rows(0).Cells(StringTable.GetStr(12336)).Value = dt.Rows(0).Item(StringTable.GetStr(39344)).ToString
                    DataGridView1.Rows(0).Cells(StringTable.GetStr(122162)).Value = dt.Rows(0).Item(StringTable.GetStr(11952)).ToString
                    DataGridView1.Rows(0).Cells(StringTable.GetStr(12132)).Value = dt.Rows(0).Item(StringTable.GetStr(32372)).ToString
                    DataGridView1.Rows(0).Cells(StringTable.GetStr(52502)).Value = dt.Rows(0).Item(StringTable.GetStr(41604)).ToString
                    DataGridView1.Rows(0).Cells(StringTable.GetStr(12290)).Value = dt.Rows(0).Item(StringTable.GetStr(32672)).ToString
                    DataGridView1.Rows(0).Cells(StringTable.GetStr(12314)).Value = dt.Rows(0).Item(StringTable.GetStr(32516)).ToString
                    ' The quantity cell is preset to a string-table value. The next three lines
                    ' then place the caret in that cell in edit mode, so the user can type the
                    ' quantity straight away.
                    DataGridView1.Rows(0).Cells(StringTable.GetStr(54590)).Value = StringTable.GetStr(7104)
                End If
                DataGridView1.Focus()
                DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells(StringTable.GetStr(54590))
                DataGridView1.BeginEdit(True)
            End If


            ' The reminder timer runs once per second, and only when no saved document is being
            ' viewed.
            If 查看详细ID > 0 Then
            Else
                需要判断是否需要发货提醒.Interval = 1000
                需要判断是否需要发货提醒.Enabled = True
            End If
            ' Moves the caret in the document number box to the end of its text.
            TextBox1单据编号.SelectionStart = TextBox1单据编号.Text.Length

            Try
                If CheckBox1显示产品图片.Checked Then


                    ' Rows that were already added are not affected by RowTemplate, so each
                    ' existing row is resized to 100 pixels here.
                    For i As Integer = 0 To DataGridView1.RowCount - 1
                        DataGridView1.Rows(i).Height = 100

                    Next
                End If
            Catch ex As Exception

            End Try
            ' Restores column visibility from 表头txtname. Headers containing certain string-table
            ' texts are skipped, and view mode skips one more. A missing key defaults to visible
            ' and is written back as True.
            If 查看详细 And 查看详细ID > 0 Then


                For j As Integer = 0 To DataGridView1.ColumnCount - 1
                    Dim aa As String = DataGridView1.Columns(j).HeaderText.ToString.Replace(StringTable.GetStr(6920), "")
                    If Not aa.Contains(StringTable.GetStr(11952)) And Not aa.Contains(StringTable.GetStr(38158)) And Not aa.Contains(StringTable.GetStr(8810)) And Not aa.Contains(StringTable.GetStr(38174)) And Not aa.Contains(StringTable.GetStr(10270)) And Not aa.ToString = StringTable.GetStr(11952) Then
                        If ReadIni(StringTable.GetStr(18632), aa, "", 表头txtname).ToString <> "" Then
                            ' The stored text converts to a Boolean. Visible columns get the menu
                            ' item with the 52682 text as its second argument, and hidden ones get
                            ' an empty string.
                            If ReadIni(StringTable.GetStr(18632), aa, "", 表头txtname).ToString Then
                                添加右键菜单(aa, StringTable.GetStr(52682))
                                显示隐藏列(aa, True)

                            Else
                                添加右键菜单(aa, "")
                                显示隐藏列(aa, False)
                            End If
                        Else
                            添加右键菜单(aa, StringTable.GetStr(52682))
                            WriteIni(StringTable.GetStr(18632), aa, True, 表头txtname)
                            显示隐藏列(aa, True)
                        End If
                    End If

                Next
            Else
                For j As Integer = 0 To DataGridView1.ColumnCount - 1


                    Dim aa As String = DataGridView1.Columns(j).HeaderText.ToString.Replace(StringTable.GetStr(6920), "")
                    If Not aa.Contains(StringTable.GetStr(11952)) And Not aa.Contains(StringTable.GetStr(38158)) And Not aa.Contains(StringTable.GetStr(8810)) And Not aa.Contains(StringTable.GetStr(38174)) And Not aa.ToString = StringTable.GetStr(11952) Then
                        If ReadIni(StringTable.GetStr(18632), aa, "", 表头txtname).ToString <> "" Then
                            If ReadIni(StringTable.GetStr(18632), aa, "", 表头txtname).ToString Then
                                添加右键菜单(aa, StringTable.GetStr(52682))
                                显示隐藏列(aa, True)

                            Else
                                添加右键菜单(aa, "")
                                显示隐藏列(aa, False)
                            End If
                        Else
                            添加右键菜单(aa, StringTable.GetStr(52682))
                            WriteIni(StringTable.GetStr(18632), aa, True, 表头txtname)
                            显示隐藏列(aa, True)
                        End If

                    End If
                Next
            End If

            ' Widths are read by column Name and assigned from the INI text, which converts
            ' implicitly. Any failure logs the error and stops restoring the remaining widths.
            If My.Computer.FileSystem.FileExists(所有列宽度txtname) Then
                Try

                    For j As Integer = 0 To DataGridView1.ColumnCount - 1
                        Dim aa As String = DataGridView1.Columns(j).Name
                        If ReadIni(StringTable.GetStr(18632), aa, "", 所有列宽度txtname).ToString <> "" Then
                            DataGridView1.Columns(j).Width = ReadIni(StringTable.GetStr(18632), aa, "", 所有列宽度txtname).ToString
                        End If

                    Next
                Catch ex As Exception
                    MsgBoxLogErr(ex)
                End Try
            End If
            Try
                ' Setting DisplayIndex shifts the other columns, so the final order depends on
                ' looping through the columns in index order. A key missing for one column leaves
                ' that column where the shifts put it.
                If My.Computer.FileSystem.FileExists(所有列顺序txtname) Then
                    For j As Integer = 0 To DataGridView1.ColumnCount - 1

                        If ReadIni(StringTable.GetStr(18632), DataGridView1.Columns(j).Name, "", 所有列顺序txtname).ToString <> "" Then
                            DataGridView1.Columns(j).DisplayIndex = ReadIni(StringTable.GetStr(18632), DataGridView1.Columns(j).Name, "", 所有列顺序txtname).ToString
                        End If

                    Next
                End If
            Catch ex As Exception
                MsgBoxLogErr(ex)
            End Try

            ' Forces a repaint after all the row, size and column changes.
            Me.Refresh()
        Catch ex As Exception
            ' Catches anything not handled inside, logs it, and leaves the form partly
            ' initialised.
            MsgBoxLogErr(ex)
        End Try

        表格顺序是否初始化 = True
    End Sub
End Class
