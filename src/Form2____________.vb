' A dialog for importing product rows from a spreadsheet or CSV file. The user picks a file, the
' sheet list is filled on the UI thread, and then a worker thread runs 导入数据1, which calls
' EcxelToDataGridView to read the chosen sheet through OLE DB. Results come back to the UI thread
' through Invoke: the grid is bound, and the grid's column names are offered in the two mapping
' combos. The "first row is title" checkbox sets HDR for both the sheet-listing and the data
' connection strings, and its state is saved in the registry. The confirm button only checks that
' both mappings are chosen and then sets DialogResult to OK.
Imports System.IO
Imports System.Data.OleDb
Imports System.Threading

Public Class Form2_批量导入出入库商品信息

    Dim 开始导入 As Boolean = False
    Dim 第几次 As Integer = 0 '0是第一次0则不触发 1是第二次则触发 2是第三次不触发
    Dim 数据源 As System.Data.DataSet = Nothing

    Dim 加载完成 As Boolean = False

    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。

    End Sub

#Region "控件事件-导入出入库单商品"

    Private Sub Button1选择Excel文件_Click(sender As Object, e As EventArgs) Handles Button1选择Excel文件.Click
        Try
            开始导入 = False
            Dim openFileDialog1 As New OpenFileDialog() '创建一个新实例
            openFileDialog1.Title = "文件地址：" '定义文本标题
            openFileDialog1.FileName = "" '显示默认文件名
            openFileDialog1.RestoreDirectory = True '设置是否还原当前目录
            openFileDialog1.Filter = "Excel档案(*.xls;*.xlsx;*.et;*.xlt;*.xlsm;*.ods;*.csv)|*.xls;*.xlsx;*.et;*.xlt;*.xlsm;*.ods;*.csv" '过滤文件类型
            openFileDialog1.ValidateNames = True '设置是否验证用户输入的目录的名字
            openFileDialog1.CheckFileExists = True '设置是否检查指定的文件是否存在
            openFileDialog1.CheckPathExists = True '设置是否检查文件的路径确实存在
            Dim strName As String = String.Empty
            ' If the dialog is cancelled, strName stays empty, so the check below shows a message
            ' and nothing is loaded.
            If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then '检测使用标准OpenFileDialog执行此方法
                TextBox1Excel地址.Text = openFileDialog1.FileName
                strName = openFileDialog1.FileName
            End If
            If strName = "" Then
                MessageBox.Show("未选择任何文件")
                Exit Sub
            End If
            Try
                DataGridView2批量导入.DataSource = Nothing
            Catch ex As Exception

            End Try
            Try
                ProgressBar1.Value = 0
            Catch ex As Exception

            End Try
            ' The radar picture serves as a busy indicator; 导入数据1 hides it again after the worker
            ' has finished.
            PictureBox1雷达效果.Visible = True
            Try
                ' The sheet list must be filled before the worker starts, because
                ' EcxelToDataGridView reads the selected sheet name from ComboBox1表名.
                GetExcelTableNames(strName)
            Catch ex As Exception
                捕获异常(ex)
            End Try
            开始导入 = True

            ' This is a background thread, so the file read does not block the form and does not
            ' keep the application alive after it closes.
            Dim thead As New Thread(AddressOf 导入数据1)
            thead.IsBackground = True
            thead.Start()
        Catch ex As Exception
            捕获异常(ex)
        End Try
    End Sub
    Public Sub GetExcelTableNames(ByVal excelFileName As String)
        Try
            If File.Exists(excelFileName) Then '如果指定的文件存在即返回 True，否则返回 Nothing。

                ' The current sheet name is kept before the list is cleared, so a re-read keeps
                ' the user's sheet choice where possible.
                Dim BiaoMing As String = ComboBox1表名.Text.Trim
                ComboBox1表名.Items.Clear()
                ComboBox1商品ID.Items.Clear()
                ComboBox1数量.Items.Clear()

                Dim biaoti As String = "Yes"

                If CheckBox1第一行为标题.Checked = False Then
                    biaoti = "No"
                End If

                ' The provider is chosen by a substring test on the path: Jet 4.0 is the default,
                ' and ACE 12.0 is used when the path contains ".xlsx" or ".xlsm". For example,
                ' "D:\in\goods.xlsx" gets ACE with "Excel 12.0 Xml" and, when the box is checked,
                ' HDR=Yes.
                Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & excelFileName & ";Extended Properties=""Excel 8.0;HDR=" & biaoti & """" '2003版本的excel  
                '新2007版本的连接字符串  连接字符串中，HDR=NO表示没有标题列，即Excel表的第一行就是要导入的数据；HDR=YES表示有标题行，导入时不包括标题行
                If excelFileName.ToLower.Contains(".xlsx") Then
                    connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & excelFileName & ";Extended Properties=""Excel 12.0 Xml;HDR=" & biaoti & """"
                End If
                If excelFileName.ToLower.Contains(".xlsm") Then connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & excelFileName & ";Extended Properties=""Excel 12.0 Macro;HDR=" & biaoti & """"

                ' The text driver has no sheet list, so a placeholder item is added instead;
                ' SelectedIndex = 0 below then still has an item to select.
                If excelFileName.ToLower.Contains(".csv") Then
                    ComboBox1表名.Items.Add("CSV格式不支持选择表名")
                Else
                    '最后提取工作薄名称 GetOleDbSchemaTable函数为在外部数据源中得到元数据集合信息，比如表名，视图名,index等信息，
                    Using connection As OleDbConnection = New OleDbConnection(connectionString) '创建一个实例

                        connection.Open() '打开数据库连接

                        Dim excelSchema As DataTable = connection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)

                        For i As Integer = 0 To excelSchema.Rows.Count - 1

                            ' Column 2 of the OLE DB Tables schema is TABLE_NAME, which for Excel
                            ' sheets is usually the name with a trailing "$".
                            ComboBox1表名.Items.Add(excelSchema.Rows(i)(2).ToString.Trim)

                        Next

                    End Using
                End If

                ' This throws if no item was added. The exception is caught below and reported
                ' through 捕获异常.
                ComboBox1表名.SelectedIndex = 0

                If BiaoMing <> "" Then
                    ComboBox1表名.Text = BiaoMing
                End If
            End If

        Catch ex As Exception
            捕获异常(ex)
            ' A file that is open in another program gets an extra prompt telling the user to
            ' close it and try again.
            If ex.Message.ToString.Contains("另一个程序正在使用文件") Then
                MsgBox(ex.Message.ToString & "，请关闭程序后再试")
            End If

        End Try

    End Sub
    Public Sub 导入数据1()
        Try
            ' This runs on the worker thread, so the path is read from the text box through
            ' Invoke.
            EcxelToDataGridView(CStr(Invoke(New Func(Of String)(Function() TextBox1Excel地址.Text))), DataGridView2批量导入)

            Invoke(New Action(Sub()
                                  PictureBox1雷达效果.Visible = False
                                  ComboBox1表名.Enabled = True
                              End Sub))
            ' The 1 check comes before the 0 check so that each call advances 第几次 by one step
            ' only. For example, 0 becomes 1 on the first load and 1 becomes 2 on the second. Had
            ' 0 been tested first, a first call would go straight from 0 to 2.
            If 第几次 = 1 Then
                第几次 = 2
            End If
            If 第几次 = 0 Then
                第几次 = 1
            End If
        Catch ex As Exception
            捕获异常(ex)
        End Try
    End Sub
    Public Sub EcxelToDataGridView(ByVal filePath As String, ByVal dgv As DataGridView)
        Try
            Dim biaoti As String = "Yes"

            If CheckBox1第一行为标题.Checked = False Then
                biaoti = "No"
            End If

            Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & filePath & ";Extended Properties=""Excel 8.0;HDR=" & biaoti & """" '2003版本的excel  
            '新2007版本的连接字符串  连接字符串中，HDR=NO表示没有标题列，即Excel表的第一行就是要导入的数据；HDR=YES表示有标题行，导入时不包括标题行
            If filePath.ToLower.Contains(".xlsx") Then
                connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & filePath & ";Extended Properties=""Excel 12.0 Xml;HDR=" & biaoti & """"
            End If
            If filePath.ToLower.Contains(".xlsm") Then connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & filePath & ";Extended Properties=""Excel 12.0 Macro;HDR=" & biaoti & """"


            If filePath.ToLower.Contains(".csv") Then
                ' For CSV, the text driver treats the file's folder as the data source, and the
                ' file name becomes the table name in the query below.
                connectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & System.IO.Path.GetDirectoryName(filePath) & ";Extended Properties=""text;HDR=" & biaoti & ";FMT=Delimited"""
            End If

            System.Threading.Thread.Sleep(1000)
            Dim SheetILBMing As String = ComboBox1表名.Text.Trim
            Dim ds As New DataSet()
            ' The sheet name is bracketed because Excel sheet names such as "Sheet1$" contain
            ' characters that are invalid in a bare identifier.
            Dim sql_F As String = "SELECT * FROM [" & SheetILBMing & "]"

            ' This replaces the CSV placeholder text from the sheet combo with the actual file
            ' name as the table.
            If filePath.ToLower.Contains(".csv") Then
                sql_F = "SELECT * FROM [" & System.IO.Path.GetFileName(filePath) & "]"
            End If
            Dim adapter As New OleDbDataAdapter(sql_F, connectionString) '打开连接并读取表内内容
            ' Fill opens and closes the connection itself; with a single SELECT, the result is
            ' Tables(0).
            adapter.Fill(ds) '填充 DataSet。

            '读取出来的DataSet传值到DataGridView控件中
            System.Threading.Thread.Sleep(100)
            ' The grid belongs to the UI thread, so binding goes through Invoke. 邦定数据 clears the
            ' old DataSource first so the grid rebuilds its columns for the new table.
            Invoke(New 邦定数据委托(AddressOf 邦定数据), ds.Tables(0))

            Invoke(New Action(Sub()
            Dim 空 As String = ""

            ComboBox1商品ID.Items.Clear()
            ComboBox1数量.Items.Clear()

            ' A blank first entry means "nothing chosen" at SelectedIndex 0. Button1确定导入 rejects
            ' this blank text, so the user must pick a real column.
            ComboBox1商品ID.Items.Add(空)
            ComboBox1数量.Items.Add(空)
            Try

                ' Column names follow the bound table. With HDR=No the driver names columns F1,
                ' F2, and so on; columns with blank names are left out of both lists.
                For 标题索引 As Integer = 0 To DataGridView2批量导入.Columns.Count - 1

                    Dim biaoti2 As String = DataGridView2批量导入.Columns(标题索引).Name.ToString.Trim

                    If biaoti2.Trim <> "" Then
                        ComboBox1商品ID.Items.Add(biaoti2)
                        ComboBox1数量.Items.Add(biaoti2)
                    End If
                Next

            Catch ex As Exception
                捕获异常(ex)
            End Try

            ComboBox1商品ID.SelectedIndex = 0
            ComboBox1数量.SelectedIndex = 0

            ' This re-enables the sheet combo, which Button1重新读取_Click disabled while reading.
            ComboBox1表名.Enabled = True
                              End Sub))
        Catch ex As Exception
            捕获异常(ex)
        End Try
    End Sub
    Public Sub 邦定数据(ByVal dt As DataTable)
        Try
            DataGridView2批量导入.DataSource = Nothing
            DataGridView2批量导入.DataSource = dt
        Catch ex As Exception
            捕获异常(ex)
        End Try
    End Sub
    Private Delegate Sub 邦定数据委托(ByVal dt As DataTable)

    Private Sub CheckBox1第一行为标题_Click(sender As Object, e As EventArgs) Handles CheckBox1第一行为标题.Click
        Try
            写入注册表("norrivan", "导入出入库单商品信息窗体", CheckBox1第一行为标题.Checked, 注册表地址)
            Button1重新读取_Click(Button1重新读取, Nothing)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Button1重新读取_Click(sender As Object, e As EventArgs) Handles Button1重新读取.Click
        Try
            ' Re-reading is ignored until the Load handler has finished restoring settings.
            If 加载完成 = False Then
                Exit Sub
            End If

            Try
                If TextBox1Excel地址.Text.Trim = "" Then
                    MsgBox("文件地址为空，请点击右上按钮选择")
                    Exit Sub
                End If
            Catch ex As Exception
                捕获异常(ex)
            End Try

            开始导入 = False
            ComboBox1表名.Enabled = False
            PictureBox1雷达效果.Visible = True

            Try
                DataGridView2批量导入.DataSource = Nothing
            Catch ex As Exception
            End Try

            Try
                GetExcelTableNames(TextBox1Excel地址.Text.Trim)
            Catch ex As Exception
                捕获异常(ex)
            End Try

            开始导入 = True

            ' The Invoke runs 线程读取2 on the UI thread, and that method starts a separate thread for
            ' 导入数据1, so the file read still happens off the UI thread.
            Invoke(New 线程读取(AddressOf 线程读取2))

        Catch ex As Exception
            捕获异常(ex)
        End Try
    End Sub
    Private Delegate Sub 线程读取()
    Public Sub 线程读取2()
        Try
            Dim 线程 As New Thread(AddressOf 导入数据1)
            线程.Start()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Form2_批量导入出入库商品信息_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ComboBox1条件前.SelectedIndex = 0

            If 读取注册表("norrivan", "导入出入库单商品信息窗体", "", 注册表地址).ToString <> "" Then
                ' The stored string, such as "True", is converted implicitly to Boolean; an empty
                ' value leaves the checkbox at its designer default.
                CheckBox1第一行为标题.Checked = 读取注册表("norrivan", "导入出入库单商品信息窗体", "", 注册表地址).ToString
            End If
            加载完成 = True
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "控件事件-从Excel导入入库单商品2"

    Private Sub 删除选中ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 删除选中ToolStripMenuItem.Click
        Try
            ' With several selected rows, removal goes from the last entry of SelectedRows down to
            ' the first, so the remaining lower positions stay valid as the collection shrinks.
            ' For example, with 3 selected rows the order is SelectedRows(2), then (1), then (0).
            ' With no selection, SelectedRows(0) throws and the exception is reported.
            Dim H As Integer = DataGridView2批量导入.SelectedRows.Count
            If H > 1 Then
                For I As Integer = H To 1 Step -1
                    Me.DataGridView2批量导入.Rows.RemoveAt(Me.DataGridView2批量导入.SelectedRows(I - 1).Index)
                Next
            Else
                Me.DataGridView2批量导入.Rows.RemoveAt(Me.DataGridView2批量导入.SelectedRows(0).Index)
            End If
        Catch ex As Exception
            捕获异常(ex)
        End Try
    End Sub

    Private Sub Button1确定导入_Click(sender As Object, e As EventArgs) Handles Button1确定导入.Click
        Try
            If ComboBox1商品ID.Text = "" Then
                MsgBox("请选择第一个参数")
                ComboBox1商品ID.DroppedDown = True
                Exit Sub
            End If
            If ComboBox1数量.Text = "" Then
                MsgBox("请选择第二个参数")
                ComboBox1数量.DroppedDown = True
                Exit Sub
            End If

            ' Setting DialogResult on a form shown modally closes it and returns OK to the code
            ' that opened it.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            捕获异常(ex)
        End Try
    End Sub

#End Region

End Class
