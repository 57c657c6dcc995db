Imports grproLib
Imports System.Drawing.Printing
Imports System.Management
Imports System.IO

Partial Public Class 产品选择
    Inherits Form

    ''' <summary>
    ''' Imports every row of DataGridView2批量导入 into the 产品 table, with each ComboBox naming the grid
    ''' column that feeds one field. For each row it resets the per-row values, reads and cleans the
    ''' mapped cells, and resolves the spec and unit text to ids, creating those rows when they are
    ''' missing. It then either inserts the product or, when 按库存导入 is set, adds the row's stock to
    ''' the matching products. It pauses 200 ms between rows and stops early once bStopCollectData
    ''' is True.
    ''' </summary>
    Public Sub 开始导出数据()

        ' The status window is created outside the Try so that the Close after the Catch can still
        ' reach it when the import fails part way.
        Dim 状态窗口1 As 状态窗口 = New 状态窗口()

        Try
            ' Logs the current column mapping before anything is written. The four checkbox lines
            ' pass Boolean values, and each is logged as a separate entry.
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox商品名称.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox编码.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox单价.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox1出库价.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox单位.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox1类别.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox库存.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox规格.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox报警数.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", TextBox1批量导入报警数.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox助记码.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox条码.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox备注.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox1产品图片地址.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox1商品ID.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", TextBox1产品图片前缀.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", TextBox1产品图片后缀.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox1_导入_自定义1.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox1_导入_自定义2.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox1_导入_自定义3.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox1_导入_自定义4.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox1_导入_自定义5.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", ComboBox1_导入_自定义6.Text, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", CheckBox1批量导入判断_商品名称.Checked, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", CheckBox1批量导入判断_编码.Checked, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", CheckBox1批量导入判断_条码.Checked, 当前登录用户帐号)
            WriteLogOfSql("产品选择", "批量操作中批量导入开始", CheckBox1批量导入判断_助记码.Checked, 当前登录用户帐号)



            ' i8 counts the rows that were inserted or stock-updated. maxIndex8 is the last row
            ' index, so with 10 grid rows it is 9, the progress maximum is 9, and the counter
            ' label reads like "3/10". With an empty grid it is -1, and ProgressBar.Maximum
            ' rejects a negative value, so the outer Catch reports that error.
            Dim i8 As Integer = 0
            Dim maxIndex8 As Integer = DataGridView2批量导入.RowCount - 1


            状态窗口1.Label1状态.Text = ""
            状态窗口1.Label122222.Text = ""
            状态窗口1.Show()

            状态窗口1.ProgressBar1.Maximum = maxIndex8

            ' These are per-row holders, and despite the suffix most of them are strings. The loop
            ' resets them at the top of each pass so no value from one row leaks into the next.
            ' Spec, unit, category and stock default to "无".
            Dim 商品名称Int As String
            Dim 编码Int As String
            Dim 助记码Int As String
            Dim 条码Int As String
            Dim 备注Int As String
            Dim 单位Int As String
            Dim 单价Int As Double
            Dim 出库价Int As Double
            Dim 类别Int As String
            Dim 规格Int As String
            Dim 规格列表Int As String
            Dim 报警数Int As Integer
            Dim 产品图片地址Int As String
            Dim 库存Int As String
            Dim 商品IDInt As Integer = 0
            Dim 自定义1Int As String
            Dim 自定义2Int As String
            Dim 自定义3Int As String
            Dim 自定义4Int As String
            Dim 自定义5Int As String
            Dim 自定义6Int As String

            Dim i9 As Integer
            For i9 = 0 To maxIndex8
                Try
                    ' Moves the form's own progress bar. The empty Catch ignores a value outside
                    ' that bar's range.
                    ProgressBar1.Value = i9
                Catch ex As Exception
                End Try
                商品名称Int = ""
                编码Int = ""
                单价Int = 0
                出库价Int = 0
                规格Int = "无"
                单位Int = "无"
                类别Int = "无"
                库存Int = "无"
                报警数Int = 0
                助记码Int = ""
                条码Int = ""
                备注Int = ""
                产品图片地址Int = ""
                商品IDInt = 0
                规格列表Int = ""
                自定义1Int = ""
                自定义2Int = ""
                自定义3Int = ""
                自定义4Int = ""
                自定义5Int = ""
                自定义6Int = ""
                ' The pattern repeats for every field: empty combo text means the field is not
                ' mapped, and otherwise the text is a grid column name. The cell is trimmed and
                ' stripped of ', {, } and ". A cell whose Value is Nothing throws on ToString,
                ' which ends the whole import in the outer Catch.
                If ComboBox商品名称.Text <> "" Then
                    商品名称Int = DataGridView2批量导入.Rows(i9).Cells(ComboBox商品名称.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                End If
                ' A blank or non-integer ID becomes 0, and a 0 ID is later left out of the
                ' duplicate check.
                Try
                    If ComboBox1商品ID.Text <> "" Then
                        Dim 取值2 As String = DataGridView2批量导入.Rows(i9).Cells(ComboBox1商品ID.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                        If 取值2.Trim() = "" Then
                            商品IDInt = 0
                        Else
                            商品IDInt = CType(取值2.Trim(), Integer)
                        End If
                    End If
                Catch ex As Exception
                    商品IDInt = 0
                End Try
                ' With no code column mapped, each row gets the prefix text followed by whatever
                ' 生成编码() returns.
                If ComboBox编码.Text <> "" Then
                    编码Int = DataGridView2批量导入.Rows(i9).Cells(ComboBox编码.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                Else
                    编码Int = TextBox1批量导入编码前缀.Text + 生成编码()
                End If
                If ComboBox单价.Text <> "" Then
                    Dim 取值2 As String = DataGridView2批量导入.Rows(i9).Cells(ComboBox单价.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                    If 取值2.Trim() = "" Then
                        单价Int = 0
                    Else
                        Try
                            单价Int = Convert.ToDouble(取值2)
                        Catch ex As Exception
                            单价Int = 0
                        End Try
                    End If
                End If

                ' Parses the outbound price by the same rules as the unit price.
                If ComboBox1出库价.Text <> "" Then
                    Dim 取值2 As String = DataGridView2批量导入.Rows(i9).Cells(ComboBox1出库价.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                    If 取值2.Trim() = "" Then
                        出库价Int = 0
                    Else
                        Try
                            出库价Int = Convert.ToDouble(取值2)
                        Catch ex As Exception
                            出库价Int = 0
                        End Try
                    End If
                End If

                ' An empty or "无" selection keeps the default "无". Combo text carrying the marker
                ' "excel中包含表头的列->" means the rest of the text is a grid column whose value must be
                ' turned into a spec id. Any other selection applies the selected SqlItem's id to
                ' every row.
                If ComboBox规格.Text.Trim() <> "" And ComboBox规格.Text.Trim() <> "无" Then
                    If ComboBox规格.Text.Trim().Contains("excel中包含表头的列->") Then
                        Dim 取值1 As String = DataGridView2批量导入.Rows(i9).Cells(ComboBox规格.Text.Replace("excel中包含表头的列->", "")).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                        If 取值1.Trim() <> "" Then
                            Dim i16 As Integer
                            ' The loop does not exit on a match. When several items share the same
                            ' display text, 规格Int ends as the last match's id, and 规格列表Int
                            ' collects every match, e.g. "##3%%##8". 规格列表Int is only used below to
                            ' tell whether anything matched.
                            For i16 = 0 To ListBox1批量导入规格.Items.Count - 1
                                Dim myRowView3 As DataRowView = CType(ListBox1批量导入规格.Items(i16), DataRowView)
                                If myRowView3(ListBox1批量导入规格.DisplayMember).ToString() = 取值1 Then
                                    规格Int = myRowView3(ListBox1批量导入规格.ValueMember).ToString()
                                    If 规格列表Int.Trim() = "" Then
                                        规格列表Int = "##" & myRowView3(ListBox1批量导入规格.ValueMember)
                                    Else
                                        规格列表Int = 规格列表Int & ("%%##" & myRowView3(ListBox1批量导入规格.ValueMember))
                                    End If
                                End If
                            Next

                            ' When no list item matched, a new 规格 row is inserted and its returned
                            ' id becomes this row's spec.
                            If 规格列表Int.Trim() = "" Then
                                Dim iok As Integer = insertReturnId("insert into 规格(名称) values('" + 取值1 + "')")
                                规格Int = CType(iok, String)
                            End If

                        End If
                    Else
                        规格Int = CType(ComboBox规格.SelectedItem, SqlItem).Value.ToString().Trim()
                    End If
                End If


                ' ListBox1单位 holds pairs: an item "##name" followed by an item "%%id". With items
                ' "##箱" and "%%7", the cell text 箱 finds the first item, and the next item minus
                ' "%%" gives 单位Int "7".
                If ComboBox单位.Text.Trim() <> "" And ComboBox单位.Text.Trim() <> "无" Then
                    If ComboBox单位.Text.Trim().Contains("excel中包含表头的列->") Then
                        Dim 取值1 As String = DataGridView2批量导入.Rows(i9).Cells(ComboBox单位.Text.Replace("excel中包含表头的列->", "")).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                        If 取值1.Trim() <> "" Then
                            If Me.ListBox1单位.Items.Contains("##" + 取值1) Then
                                Dim i16 As Integer
                                For i16 = 0 To ListBox1单位.Items.Count - 1
                                    If Me.ListBox1单位.Items(i16).ToString() = "##" + 取值1 Then
                                        单位Int = Me.ListBox1单位.Items(i16 + 1).ToString().Replace("%%", "")
                                        Exit For

                                    End If
                                Next
                            Else
                                ' A new unit is inserted, and its pair is appended to the list box
                                ' so later rows with the same text reuse the id without another
                                ' insert.
                                Dim iok As Integer = insertReturnId("insert into 单位(名称) values('" + 取值1 + "')")
                                Me.ListBox1单位.Items.Add("##" + 取值1)
                                Me.ListBox1单位.Items.Add("%%" + CType(iok, String))

                                单位Int = CType(iok, String)
                            End If


                        End If
                    Else
                        单位Int = CType(ComboBox单位.SelectedItem, SqlItem).Value.ToString().Trim()
                    End If
                End If


                ' The category is never read from the grid. The selected SqlItem's id is applied
                ' to every row.
                If ComboBox类别.Text <> "" Then
                    类别Int = CType(ComboBox类别.SelectedItem, SqlItem).Value.ToString().Trim()
                End If
                ' CType from String to Integer goes through Double and rounds, so "3.6" becomes 4.
                ' Text that is not numeric becomes 0.
                If ComboBox报警数.Text.Trim() <> "" Then
                    Dim 取值2 As String = DataGridView2批量导入.Rows(i9).Cells(ComboBox报警数.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                    If 取值2.Trim() = "" Then
                        报警数Int = 0
                    Else
                        Try
                            报警数Int = CType(取值2, Integer)
                        Catch ex As Exception
                            报警数Int = 0
                        End Try
                    End If


                Else
                    ' With no column mapped, the textbox value applies to every row. This
                    ' conversion has no local Try, so non-numeric text ends the import in the
                    ' outer Catch.
                    If TextBox1批量导入报警数.Text.Trim() <> "" Then
                        报警数Int = CType(TextBox1批量导入报警数.Text, Integer)
                    Else
                        报警数Int = 0
                    End If
                End If
                ' Mnemonic, barcode, remark and the six custom fields are copied as cleaned text
                ' without conversion.
                If ComboBox助记码.Text <> "" Then
                    助记码Int = DataGridView2批量导入.Rows(i9).Cells(ComboBox助记码.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                End If
                If ComboBox条码.Text <> "" Then
                    条码Int = DataGridView2批量导入.Rows(i9).Cells(ComboBox条码.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                End If
                If ComboBox备注.Text <> "" Then
                    备注Int = DataGridView2批量导入.Rows(i9).Cells(ComboBox备注.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                End If
                If ComboBox1_导入_自定义1.Text <> "" Then
                    自定义1Int = DataGridView2批量导入.Rows(i9).Cells(ComboBox1_导入_自定义1.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                End If
                If ComboBox1_导入_自定义2.Text <> "" Then
                    自定义2Int = DataGridView2批量导入.Rows(i9).Cells(ComboBox1_导入_自定义2.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                End If
                If ComboBox1_导入_自定义3.Text <> "" Then
                    自定义3Int = DataGridView2批量导入.Rows(i9).Cells(ComboBox1_导入_自定义3.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                End If
                If ComboBox1_导入_自定义4.Text <> "" Then
                    自定义4Int = DataGridView2批量导入.Rows(i9).Cells(ComboBox1_导入_自定义4.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                End If
                If ComboBox1_导入_自定义5.Text <> "" Then
                    自定义5Int = DataGridView2批量导入.Rows(i9).Cells(ComboBox1_导入_自定义5.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                End If
                If ComboBox1_导入_自定义6.Text <> "" Then
                    自定义6Int = DataGridView2批量导入.Rows(i9).Cells(ComboBox1_导入_自定义6.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")
                End If

                ' The picture path is prefix + cell + suffix, so "img\" + "A01" + ".jpg" gives
                ' "img\A01.jpg". Below, this path is appended to filepath to look for a local
                ' file, and it is also stored in the product row.
                If ComboBox1产品图片地址.Text <> "" Then
                    产品图片地址Int = TextBox1产品图片前缀.Text.Trim() + DataGridView2批量导入.Rows(i9).Cells(ComboBox1产品图片地址.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "") + TextBox1产品图片后缀.Text.Trim()

                End If
                ' Reads the stock text from the mapped column, if there is one.
                If ComboBox库存.Text <> "" Then
                    库存Int = DataGridView2批量导入.Rows(i9).Cells(ComboBox库存.Text).Value.ToString().Trim().Replace("'", "").Replace("{", "").Replace("}", "").Replace("""", "")

                End If
                ' Normalises the stock text to a number. With 进行小数判断 set, "5.0" becomes "5";
                ' otherwise "2.5" rounds to "2". An unmapped column leaves "无", which fails
                ' conversion and becomes "0".
                Try
                    If 进行小数判断 Then
                        库存Int = CType(CType(库存Int, Double), String)

                    Else
                        库存Int = CType(CType(库存Int, Integer), String)
                    End If
                Catch ex As Exception
                    库存Int = CType(0, String)
                End Try


                ' Builds a WHERE fragment that ORs every ticked key that has a value. With name
                ' and barcode ticked it becomes " 商品名称='A'  or 条码='123' ". A row with a blank name
                ' skips all of the writing below and is not counted.
                Dim 检查已存在Int As String = ""
                If 商品名称Int.Trim() <> "" Then
                    If Me.CheckBox1批量导入判断_商品名称.Checked = True Or Me.CheckBox1批量导入判断_编码.Checked = True Or Me.CheckBox1批量导入判断_条码.Checked = True Or Me.CheckBox1批量导入判断_助记码.Checked = True Or Me.CheckBox1批量导入判断_商品ID.Checked = True Then
                        If Me.CheckBox1批量导入判断_商品名称.Checked = True AndAlso 商品名称Int.Trim() <> "" Then
                            检查已存在Int = " 商品名称='" + 商品名称Int + "' "

                        End If
                        If Me.CheckBox1批量导入判断_编码.Checked = True AndAlso 编码Int.Trim() <> "" Then
                            检查已存在Int = 检查已存在Int + If(检查已存在Int = "", " ", " or ") + "编码='" + 编码Int + "' "

                        End If
                        If Me.CheckBox1批量导入判断_条码.Checked = True AndAlso 条码Int.Trim() <> "" Then
                            检查已存在Int = 检查已存在Int + If(检查已存在Int = "", " ", " or ") + "条码='" + 条码Int + "' "

                        End If
                        If Me.CheckBox1批量导入判断_助记码.Checked = True AndAlso 助记码Int.Trim() <> "" Then
                            检查已存在Int = 检查已存在Int + If(检查已存在Int = "", " ", " or ") + "助记码='" + 助记码Int + "' "

                        End If
                        If Me.CheckBox1批量导入判断_商品ID.Checked = True AndAlso 商品IDInt > 0 Then
                            检查已存在Int = 检查已存在Int + If(检查已存在Int = "", " ", " or ") + "商品ID=" + CType(商品IDInt, String)

                        End If
                        ' The duplicate check only runs in normal import mode. A match jumps to
                        ' dddd, so the row is not inserted and i8 does not grow, but the progress
                        ' display still updates.
                        If 检查已存在Int.Trim() <> "" AndAlso Not 按库存导入 Then
                            Dim mydata2Int As DataTable = query("select id from 产品 where " + 检查已存在Int)
                            If mydata2Int.Rows.Count > 0 Then
                                状态窗口1.Label1状态.Text = "数据库已经存在 " & 商品名称Int.Trim()
                                GoTo dddd
                            End If
                        End If
                    End If
                    ' In local storage mode, when the picture file exists, the row is inserted on
                    ' its own SqlConnection. The file bytes are bound as the @file Image
                    ' parameter, and the path goes to 图片前缀. The Using blocks dispose the command
                    ' and connection even if the insert throws.
                    If 产品保存的位置 = "本地" AndAlso Not 按库存导入 AndAlso My.Computer.FileSystem.FileExists(filepath + 产品图片地址Int) Then

                        Using WebClientSub As New System.Data.SqlClient.SqlConnection(sqlConnectionString)

                        WebClientSub.Open()
                        Dim bytes() As Byte = File.ReadAllBytes(filepath + 产品图片地址Int)
                        Dim 导入文件Int As String = "insert into 产品(类型,报警数,备注,编码,单位,规格,类别,商品名称,条码,助记码,单价,库存,出库价,图片前缀,图片,自定义1,自定义2,自定义3,自定义4,自定义5,自定义6) values('普通商品','" + CType(报警数Int, String) + "','" + 备注Int + "','" + 编码Int + "','" + 单位Int + "','" + 规格Int + "','" + 类别Int + "','" + 商品名称Int + "','" + 条码Int + "','" + 助记码Int + "','" + CType(单价Int, String) + "','" + 库存Int + "','" + CType(出库价Int, String) + "','" + 产品图片地址Int.Replace("'", "''") + "',@file,'" + 自定义1Int + "','" + 自定义2Int + "','" + 自定义3Int + "','" + 自定义4Int + "','" + 自定义5Int + "','" + 自定义6Int + "')"
                        Using Write4 As New System.Data.SqlClient.SqlCommand(导入文件Int, WebClientSub)

                        Write4.Parameters.Add("@file", System.Data.SqlDbType.Image).Value = bytes '利用对象 bytes向数据源（二进制字节组）写入
                        Write4.ExecuteNonQuery()
                        End Using
                        WebClientSub.Close()
                        End Using
                    Else
                        ' Otherwise the row is inserted without bytes and the path is stored in
                        ' 图片. In stock mode, the row's stock is added to every product matching
                        ' the key fragment. With no keys, nothing is written, but the row is still
                        ' counted below.
                        If Not 按库存导入 Then
                            executeSql("insert into 产品(类型,报警数,备注,编码,单位,规格,类别,商品名称,条码,助记码,单价,库存,出库价,图片,自定义1,自定义2,自定义3,自定义4,自定义5,自定义6) values('普通商品','" + CType(报警数Int, String) + "','" + 备注Int + "','" + 编码Int + "','" + 单位Int + "','" + 规格Int + "','" + 类别Int + "','" + 商品名称Int + "','" + 条码Int + "','" + 助记码Int + "','" + CType(单价Int, String) + "','" + 库存Int + "','" + CType(出库价Int, String) + "','" + 产品图片地址Int.Replace("'", "''") + "','" + 自定义1Int + "','" + 自定义2Int + "','" + 自定义3Int + "','" + 自定义4Int + "','" + 自定义5Int + "','" + 自定义6Int + "')")
                        ElseIf 检查已存在Int.Trim() <> "" Then
                            executeSql("update 产品 set 库存=库存+" + 库存Int + " where " + 检查已存在Int)
                        End If
                    End If
                    ' i8 grows for both a normal insert and a stock update, so the final message
                    ' counts both kinds of row.
                    Try
                        If Not 按库存导入 Then


                            状态窗口1.Label1状态.Text = "导入成功 " & 商品名称Int.Trim()
                        Else
                            状态窗口1.Label1状态.Text = "停止导入 " & 商品名称Int.Trim() & " 数量" & 库存Int
                        End If


                        i8 = i8 + 1


                    Catch
                    End Try
' Reached after a successful write and also by the jump from the duplicate check. The progress
' update is wrapped in a Try, so a display error cannot stop the loop.
dddd:
                    Try
                        状态窗口1.ProgressBar1.Value = i9
                        状态窗口1.Label122222.Text = CType(i8, String) + "/" + CType(maxIndex8 + 1, String)
                        状态窗口1.Refresh()
                    Catch
                    End Try
                    ' The form's own label shows the latest processed name.
                    Label25导入状态.Text = "导入成功 " + 商品名称Int.Trim()
                End If


                ' The stop flag is checked once per row, after that row has been handled. Stopping
                ' jumps past the completion message and the button reset, but the lists are still
                ' reloaded. Otherwise the 200 ms pause means 500 rows take at least 100 seconds.
                If bStopCollectData = True Then
                    GoTo 导入结束
                Else
                    Threading.Thread.Sleep(200)
                End If

            Next
            ' Runs only when the loop finishes without a stop request.
            Button1确定开始批量导入.Text = "确定开始导入"
            MsgBox("批量导入数据完毕，共计导入:" & i8 & "个产品")
导入结束:
            ' Shared ending for completion and stop: hides the animation, reloads categories and
            ' product data, and runs the product-center button handler with a Nothing event
            ' argument.
            PictureBox1雷达效果.Visible = False
            读取分类()
            读取数据("")
            Button1产品中心_Click(Button1产品中心, Nothing)
        Catch ex As Exception
            错误提示(ex)

        End Try
        状态窗口1.Close()

    End Sub
End Class
