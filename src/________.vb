Imports System.IO
Imports System.Data.OleDb
Imports System.Threading
Imports System.Web
Public Class 供应商_批量导入
    ''' <summary>
    ''' 标记 is the 分类 value used both in the duplicate lookup and in every insert, so all rows of one
    ''' import land in the same 分类. Nothing in this form changes it.
    ''' </summary>
    Public 标记 As Integer = 0
    ''' <summary>
    ''' 标记文字 is passed together with 0 to 设置组合属性值 when the form loads, to fill ComboBox1分类.
    ''' </summary>
    Public 标记文字 As String = "其他类"
    Dim 表已选中 As Boolean = False
    ''' <summary>
    ''' Every Reg.Ini_Read and Reg.Ini_Write call in this form uses this settings file, under
    ''' section "批量导入". It is built from Application.StartupPath, so it sits inside the program
    ''' folder.
    ''' </summary>
    Dim 文件存储地址 As String = Application.StartupPath & "\数据存储\设置\.bin"
    ''' <summary>
    ''' The stop button sets 暂停 to True. The import loop checks it after each row and leaves early,
    ''' and at the end it decides whether the summary message and Close happen.
    ''' </summary>
    Dim 暂停 As Boolean = False
    Dim DT1 As System.Data.DataSet = Nothing
    ''' <summary>
    ''' 正在循环 becomes True only when Form1_Load finishes without an exception. While it is False,
    ''' Button1重新读取_Click returns at once, which also blocks the re-read that the header checkbox
    ''' triggers.
    ''' </summary>
    Dim 正在循环 As Boolean = False
    ''' <summary>
    ''' 导入标记
    ''' </summary>
    ''' <remarks></remarks>
    Dim 导入标记 As Boolean = False
    Public Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。

    End Sub

    ''' <summary>
    ''' Load fills the 分类 list, then restores the header option and the last imported file path from
    ''' the settings file. A failure in any step is swallowed and skips everything after it,
    ''' including setting 正在循环.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The entry added here comes before anything 设置组合属性值 adds, so index 0 below selects
            ' it.
            ComboBox1分类.Items.Add(New CValueDesc("", 0))
            设置组合属性值(Me.ComboBox1分类, 0, 标记文字)

            If ComboBox1分类.Items.Count > 0 Then ComboBox1分类.SelectedIndex = 0

            ' Each key is read twice, once to test for empty and once to use. The stored text
            ' (written from a Boolean) is converted to Boolean implicitly; any other text throws
            ' into the empty Catch.
            If Reg.Ini_Read("批量导入", "使用第一行为标题", "", 文件存储地址).ToString.Trim <> "" Then
                CheckBox1第一行为标题.Checked = Reg.Ini_Read("批量导入", "使用第一行为标题", "", 文件存储地址).ToString.Trim
            End If
            ' This path is written only when an import actually starts, so it names the last file
            ' imported, not the last one opened.
            If Reg.Ini_Read("批量导入", "EXCEL文件地址", "", 文件存储地址).ToString.Trim <> "" Then
                TextBox1EXCEL文件地址.Text = Reg.Ini_Read("批量导入", "EXCEL文件地址", "", 文件存储地址).ToString.Trim
            End If
            正在循环 = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Picks a file, clears the grid and progress bar, and lists its sheets synchronously. It then
    ''' starts a background thread running 导入数据1, which loads the data and refills the column
    ''' mapping lists.
    ''' </summary>
    Private Sub Button1选择EXCEL文件_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1选择EXCEL文件.Click
        Try
            Me.表已选中 = False
            Dim dlgOpenPic As New OpenFileDialog
            dlgOpenPic.Title = "选择图片"
            dlgOpenPic.FileName = ""
            dlgOpenPic.RestoreDirectory = True

            ' .htm and .html files pass this filter. GetExcelTableNames and EcxelToDataGridView
            ' special-case only ".xlsx" and ".csv", so these files go through the Jet Excel 8.0
            ' connection string.
            dlgOpenPic.Filter = "EXCEL文件(*.xls,*.xlsx;*.csv;*.htm;*.html)|*.xls;*.xlsx;*.csv;*.htm;*.html"
            dlgOpenPic.ValidateNames = True
            dlgOpenPic.CheckFileExists = True
            dlgOpenPic.CheckPathExists = True

            Dim strFileName As String = String.Empty
            If dlgOpenPic.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.TextBox1EXCEL文件地址.Text = dlgOpenPic.FileName
                strFileName = dlgOpenPic.FileName
            End If

            ' Cancelling the dialog leaves strFileName empty. The user is told to pick a file, and
            ' the text box keeps its previous path.
            If strFileName = "" Then
                MessageBox.Show("请选择要导入的Excel文件")
                Exit Sub
            End If

            Try
                Me.DataGridView2批量导入.DataSource = Nothing
            Catch : End Try

            Try
                Me.ProgressBar1.Value = 0
            Catch : End Try

            ' The animation stays visible until 导入数据1 hides it after reading.
            Me.PictureBox1雷达效果.Visible = True
            Try
                Me.GetExcelTableNames(strFileName)
            Catch ex As Exception
                wDebug.Say(ex)
            End Try

            Me.表已选中 = True

            Dim 线程读取1 As New System.Threading.Thread(AddressOf 导入数据1)
            线程读取1.IsBackground = True
            线程读取1.Start()
        Catch ex As Exception
            wDebug.Say(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 取得Excel文件中的表名
    ''' </summary>
    ''' <param name="excelFileName">Excel文件全路径</param>
    ''' <remarks></remarks>
    Sub GetExcelTableNames(ByVal excelFileName As String)
        Dim tmpTxt As String
        Dim StrCon As String
        Dim connToExcel As OleDbConnection
        Try
            If System.IO.File.Exists(excelFileName) Then
                ' The current sheet name is kept before the lists are cleared, so reloading the
                ' same file keeps the chosen sheet when that name still exists.
                Dim selText As String = Me.ComboBox1表名.Text.Trim

                ' The ten column mapping lists are also emptied here. EcxelToDataGridView refills
                ' them from the loaded columns.
                Me.ComboBox1表名.Items.Clear()
                Me.ComboBox1公司名称.Items.Clear()
                Me.ComboBox1姓名.Items.Clear()
                Me.ComboBox1手机.Items.Clear()
                Me.ComboBox1电话.Items.Clear()
                Me.ComboBox1传真.Items.Clear()
                Me.ComboBox1QQ.Items.Clear()
                Me.ComboBox1邮箱.Items.Clear()
                Me.ComboBox1网址.Items.Clear()
                Me.ComboBox1工厂地址.Items.Clear()
                Me.ComboBox1门市地址.Items.Clear()

                ' HDR=TRUE makes the provider take the first row as column names; HDR=FALSE treats
                ' it as data.
                tmpTxt = "TRUE"
                If Me.CheckBox1第一行为标题.Checked = False Then
                    tmpTxt = "FALSE"
                End If

                StrCon = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & excelFileName & ";Extended Properties='Excel 8.0;HDR=" & tmpTxt & "'"
                ' Any path containing ".xlsx" anywhere uses ACE 12.0. Everything else, including
                ' ".xls", uses Jet 4.0 with Excel 8.0.
                If excelFileName.ToLower.Contains(".xlsx") Then
                    StrCon = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & excelFileName & ";Extended Properties='Excel 12.0;HDR=" & tmpTxt & "'"
                End If

                ' A CSV is not opened here. It gets a single placeholder entry, because
                ' EcxelToDataGridView queries a CSV by its file name and ignores the sheet name.
                If excelFileName.ToLower.Contains(".csv") Then
                    Me.ComboBox1表名.Items.Add("sheet1")
                Else
                    connToExcel = New OleDbConnection(StrCon)
                    Try
                        Dim tmpDataTable As DataTable
                        Dim i As Integer
                        connToExcel.Open()
                        ' In the OleDb Tables schema table, column index 2 is TABLE_NAME. Each
                        ' returned row (sheet or named range) becomes one list entry.
                        tmpDataTable = connToExcel.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)
                        For i = 0 To tmpDataTable.Rows.Count - 1
                            Me.ComboBox1表名.Items.Add(tmpDataTable.Rows(i)(2).ToString.Trim)
                        Next
                    Finally
                        ' The Finally disposes the connection even when Open or the schema read
                        ' fails. That exception then reaches the outer Catch.
                        If Not (connToExcel Is Nothing) Then
                            connToExcel.Dispose()
                        End If
                    End Try
                End If

                ' With no entries this throws ArgumentOutOfRangeException. The outer Catch logs
                ' it.
                Me.ComboBox1表名.SelectedIndex = 0

                If selText <> "" Then
                    Me.ComboBox1表名.Text = selText
                End If
            End If
        Catch ex As Exception
            wDebug.Say(ex)
            ' Only this provider message gets a dialog, with a hint that the workbook may be open
            ' in Excel. All other errors are only logged.
            If ex.Message.ToString.Contains("外部表不是预期的格式") Then
                MsgBox(ex.Message.ToString & "." & vbCrLf & "可能的原因是EXCEL文件已经打开，需要关闭EXCEL文件才能运行。" & vbCrLf & vbCrLf, MsgBoxStyle.OkOnly, Nothing)
            End If

        End Try
    End Sub

    ''' <summary>
    ''' 邦定DataGridView
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <remarks></remarks>
    Private Delegate Sub 邦定数据委托(ByVal dt As DataTable)
    ''' <summary>
    ''' Setting DataSource to Nothing first makes the grid drop the old table's columns before it
    ''' generates columns for the new one.
    ''' </summary>
    Public Sub 邦定数据(ByVal dt As DataTable)
        Try
            Me.DataGridView2批量导入.DataSource = Nothing
            Me.DataGridView2批量导入.DataSource = dt
        Catch ex As Exception
            wDebug.Say(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the column mappings saved by 开始导出数据. It must run after EcxelToDataGridView, because
    ''' that method clears and refills these lists and resets each selection to the blank entry.
    ''' </summary>
    Public Sub 读取列记录()

        Try
            If Reg.Ini_Read("批量导入", "公司名称第几列", "", 文件存储地址).ToString.Trim <> "" Then
                ComboBox1公司名称.Text = Reg.Ini_Read("批量导入", "公司名称第几列", "", 文件存储地址).ToString.Trim
            End If

            If Reg.Ini_Read("批量导入", "姓名第几列", "", 文件存储地址).ToString.Trim <> "" Then
                ComboBox1姓名.Text = Reg.Ini_Read("批量导入", "姓名第几列", "", 文件存储地址).ToString.Trim
            End If

            If Reg.Ini_Read("批量导入", "手机第几列", "", 文件存储地址).ToString.Trim <> "" Then
                ComboBox1手机.Text = Reg.Ini_Read("批量导入", "手机第几列", "", 文件存储地址).ToString.Trim
            End If

            If Reg.Ini_Read("批量导入", "电话第几列", "", 文件存储地址).ToString.Trim <> "" Then
                ComboBox1电话.Text = Reg.Ini_Read("批量导入", "电话第几列", "", 文件存储地址).ToString.Trim
            End If

            If Reg.Ini_Read("批量导入", "传真第几列", "", 文件存储地址).ToString.Trim <> "" Then
                ComboBox1传真.Text = Reg.Ini_Read("批量导入", "传真第几列", "", 文件存储地址).ToString.Trim
            End If

            If Reg.Ini_Read("批量导入", "QQ第几列", "", 文件存储地址).ToString.Trim <> "" Then
                ComboBox1QQ.Text = Reg.Ini_Read("批量导入", "QQ第几列", "", 文件存储地址).ToString.Trim
            End If

            If Reg.Ini_Read("批量导入", "邮箱第几列", "", 文件存储地址).ToString.Trim <> "" Then
                ComboBox1邮箱.Text = Reg.Ini_Read("批量导入", "邮箱第几列", "", 文件存储地址).ToString.Trim
            End If

            If Reg.Ini_Read("批量导入", "网址第几列", "", 文件存储地址).ToString.Trim <> "" Then
                ComboBox1网址.Text = Reg.Ini_Read("批量导入", "网址第几列", "", 文件存储地址).ToString.Trim
            End If

            If Reg.Ini_Read("批量导入", "工厂地址第几列", "", 文件存储地址).ToString.Trim <> "" Then
                ComboBox1工厂地址.Text = Reg.Ini_Read("批量导入", "工厂地址第几列", "", 文件存储地址).ToString.Trim
            End If

            If Reg.Ini_Read("批量导入", "门市地址第几列", "", 文件存储地址).ToString.Trim <> "" Then
                ComboBox1门市地址.Text = Reg.Ini_Read("批量导入", "门市地址第几列", "", 文件存储地址).ToString.Trim
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 导入EXCEL文件中的数据到DataGridView控件中
    ''' </summary>
    ''' <param name="filePath">文件路径</param>
    ''' <param name="dgv">DataGridView控件</param>
    ''' <remarks></remarks>
    Sub EcxelToDataGridView(ByVal filePath As String, ByVal dgv As DataGridView)
        ' Builds a connection string matching the file type, fills a DataSet with the chosen
        ' sheet, binds its first table to the grid, and then lists the grid's column names in
        ' every mapping combo. Any failure is logged, and the lists stay as they were at that
        ' point.
        Try
            Dim rtnDT As System.Data.DataSet
            Dim tmpTxt As String
            Dim tmpConn As OleDbDataAdapter
            Dim strCon As String
            Dim StrSQL As String
            Dim tableName As String
            tmpTxt = "TRUE"
            If Me.CheckBox1第一行为标题.Checked = False Then
                tmpTxt = "FALSE"
            End If

            ' IMEX=1 makes the provider read mixed-type columns as text, so numbers such as phone
            ' values come back as strings.
            strCon = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & filePath & ";Extended Properties='Excel 8.0;HDR=" & tmpTxt & ";IMEX=1'"
            If filePath.Contains(".xlsx") Then
                strCon = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & filePath & ";Extended Properties='Excel 12.0;HDR=" & tmpTxt & ";IMEX=1'"
            End If
            If filePath.ToLower.Contains(".csv") Then
                ' For CSV, the folder is the data source and each file in it is a table. For
                ' example, "x\list.csv" gives Data Source "x" and table [list.csv].
                strCon = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & System.IO.Path.GetDirectoryName(filePath) & ";Extended Properties='text;HDR=" & tmpTxt & ";FMT=Delimited;IMEX=1'"
            End If

            ' When this runs through 导入数据1, it runs on the UI thread, so this one-second wait
            ' blocks the window.
            System.Threading.Thread.Sleep(1000)

            tableName = Me.ComboBox1表名.Text.Trim
            rtnDT = New System.Data.DataSet
            ' For example, a list text of "Sheet1" gives "SELECT * FROM [Sheet1$]". The "$" is
            ' always appended to the trimmed list text.
            StrSQL = "SELECT * FROM [" & tableName & "$]"
            If filePath.ToLower.Contains(".csv") Then
                StrSQL = "select * from [" & System.IO.Path.GetFileName(filePath) & "]"
            End If
            tmpConn = New OleDbDataAdapter(StrSQL, strCon)
            ' Fill creates Tables(0) even when the sheet has no rows. The grid then binds with
            ' RowCount 0, and 导入数据1 skips restoring mappings.
            tmpConn.Fill(rtnDT)
            System.Threading.Thread.Sleep(100)

            ' Invoke runs 邦定数据 synchronously on the UI thread and returns only after binding, so
            ' the column loop below sees the new columns.
            Me.Invoke(New 邦定数据委托(AddressOf 邦定数据), rtnDT.Tables(0))

            Dim selText As String = ""


            Me.ComboBox1公司名称.Items.Clear()
            Me.ComboBox1姓名.Items.Clear()
            Me.ComboBox1手机.Items.Clear()
            Me.ComboBox1电话.Items.Clear()
            Me.ComboBox1传真.Items.Clear()
            Me.ComboBox1QQ.Items.Clear()
            Me.ComboBox1邮箱.Items.Clear()
            Me.ComboBox1网址.Items.Clear()
            Me.ComboBox1工厂地址.Items.Clear()
            Me.ComboBox1门市地址.Items.Clear()

            ' The empty first entry in each list means "not mapped". 开始导出数据 skips any field whose
            ' list text is empty.
            Me.ComboBox1公司名称.Items.Add(selText)
            Me.ComboBox1姓名.Items.Add(selText)
            Me.ComboBox1手机.Items.Add(selText)
            Me.ComboBox1电话.Items.Add(selText)
            Me.ComboBox1传真.Items.Add(selText)
            Me.ComboBox1QQ.Items.Add(selText)
            Me.ComboBox1邮箱.Items.Add(selText)
            Me.ComboBox1网址.Items.Add(selText)
            Me.ComboBox1工厂地址.Items.Add(selText)
            Me.ComboBox1门市地址.Items.Add(selText)

            Try
                ' Column names come from the DataTable. With HDR=TRUE they are the header cells;
                ' with HDR=FALSE the provider names them F1, F2 and so on. Names are trimmed here,
                ' which is why the import trims the grid's column names before looking cells up.
                For i As Integer = 0 To Me.DataGridView2批量导入.Columns.Count - 1
                    Dim tmpStr As String = Me.DataGridView2批量导入.Columns.Item(i).Name.ToString.Trim
                    If tmpStr.Trim <> "" Then
                        Me.ComboBox1公司名称.Items.Add(tmpStr)
                        Me.ComboBox1姓名.Items.Add(tmpStr)
                        Me.ComboBox1手机.Items.Add(tmpStr)
                        Me.ComboBox1电话.Items.Add(tmpStr)
                        Me.ComboBox1传真.Items.Add(tmpStr)
                        Me.ComboBox1QQ.Items.Add(tmpStr)
                        Me.ComboBox1邮箱.Items.Add(tmpStr)
                        Me.ComboBox1网址.Items.Add(tmpStr)
                        Me.ComboBox1工厂地址.Items.Add(tmpStr)
                        Me.ComboBox1门市地址.Items.Add(tmpStr)
                    End If
                Next
            Catch ex As Exception
                wDebug.Say(ex)
            End Try


            ' Every mapping list starts on the blank entry. 读取列记录 may then overwrite it with a
            ' saved name.
            Me.ComboBox1公司名称.SelectedIndex = 0
            Me.ComboBox1姓名.SelectedIndex = 0
            Me.ComboBox1手机.SelectedIndex = 0
            Me.ComboBox1电话.SelectedIndex = 0
            Me.ComboBox1传真.SelectedIndex = 0
            Me.ComboBox1QQ.SelectedIndex = 0
            Me.ComboBox1邮箱.SelectedIndex = 0
            Me.ComboBox1网址.SelectedIndex = 0
            Me.ComboBox1工厂地址.SelectedIndex = 0
            Me.ComboBox1门市地址.SelectedIndex = 0

            ' This re-enables the sheet list that Button1重新读取_Click disables.
            Me.ComboBox1表名.Enabled = True

        Catch ex As Exception
            wDebug.Say(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Re-reads the path in the text box: it lists the sheets again on the UI thread, then starts
    ''' the loading thread.
    ''' </summary>
    Private Sub Button1重新读取_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1重新读取.Click
        Try
            If Me.正在循环 = False Then Return
            Try
                If Me.TextBox1EXCEL文件地址.Text.Trim = "" Then
                    MsgBox("请选择一个EXCEL文件地址后才能刷新.", MsgBoxStyle.OkOnly, Nothing)
                    Exit Sub
                End If
            Catch ex As Exception
                wDebug.Say(ex)
            End Try

            Me.表已选中 = False
            Me.ComboBox1表名.Enabled = False
            Me.PictureBox1雷达效果.Visible = True

            Try
                Me.DataGridView2批量导入.DataSource = Nothing
            Catch : End Try

            Try
                Me.GetExcelTableNames(Me.TextBox1EXCEL文件地址.Text.Trim)
            Catch ex As Exception
                wDebug.Say(ex)
            End Try

            Me.表已选中 = True
            ' Called from the UI thread, Invoke runs 线程读取2 directly. That method starts 导入数据1 on a
            ' new thread which, unlike the others here, is not marked IsBackground.
            Me.Invoke(New 线程委托2(AddressOf 线程读取2))
        Catch ex As Exception
            wDebug.Say(ex)
        End Try
    End Sub

    Private Delegate Sub 线程委托2()
    Public Sub 线程读取2()
        Try
            Dim 读取线程 As New Threading.Thread(AddressOf 导入数据1)
            读取线程.Start()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This thread only marshals. Reading, binding and restoring the mappings all run inside
    ''' Invoke, so the thread ends when they finish.
    ''' </summary>
    Public Sub 导入数据1()
        Try
            ' The grid and the column lists belong to the UI thread, so the reading runs there.
            Me.Invoke(Sub()
                          Me.EcxelToDataGridView(Me.TextBox1EXCEL文件地址.Text, Me.DataGridView2批量导入)
                          Me.PictureBox1雷达效果.Visible = False
                          ' Saved mappings are restored only when the sheet has rows. An empty
                          ' sheet leaves every list on its blank entry.
                          If Me.DataGridView2批量导入.RowCount > 0 Then
                              读取列记录()
                          End If
                      End Sub)
        Catch ex As Exception
            wDebug.Say(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Toggling HDR changes both the column names and whether the first row is data, so the new
    ''' value is saved and the file is read again.
    ''' </summary>
    Private Sub CheckBox1第一行为标题_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1第一行为标题.Click
        Try
            Reg.Ini_Write("批量导入", "使用第一行为标题", CheckBox1第一行为标题.Checked, 文件存储地址)

            Button1重新读取_Click(Me.Button1重新读取, Nothing)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One button starts and stops the import, switching on its own Text. "停止导入" means an import
    ''' thread is running.
    ''' </summary>
    Private Sub Button1确定开始导入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定开始导入.Click
        Try
            If Me.Button1确定开始导入.Text.Trim = "确定开始导入" Then
                ' The trailing "." is the only difference when a path is set; the message is the
                ' same either way.
                If Me.DataGridView2批量导入.RowCount < 1 Then
                    Dim tmpStr As String = ""
                    If Me.TextBox1EXCEL文件地址.Text.Trim <> "" Then
                        tmpStr = "."
                    End If
                    MsgBox("请选择一个EXCEL文件或等待EXCEL文件读取完成后才能导入资料。" & tmpStr, MsgBoxStyle.OkOnly, Nothing)
                    Exit Sub
                End If

                ' Cells are later looked up by the trimmed names shown in the mapping lists. A
                ' column named " 姓名" would not match "姓名" unless it is renamed here.
                For i As Integer = 0 To Me.DataGridView2批量导入.Columns.Count - 1

                    Me.DataGridView2批量导入.Columns().Item(i).HeaderText = Me.DataGridView2批量导入.Columns().Item(i).HeaderText.Trim
                    Me.DataGridView2批量导入.Columns().Item(i).Name = Me.DataGridView2批量导入.Columns().Item(i).Name.Trim
                Next

                Me.PictureBox1雷达效果.Visible = True
                ' Maximum equals the last row index, which is the last value the loop assigns.
                Me.ProgressBar1.Maximum = Me.DataGridView2批量导入.RowCount - 1

                Reg.Ini_Write("批量导入", "EXCEL文件地址", Me.TextBox1EXCEL文件地址.Text.Trim, 文件存储地址)

                ' The import runs on a background thread, which talks to the UI through Invoke.
                ' Being IsBackground, it will not keep the process alive after the form closes.
                Dim 开始导出数据1 As New Threading.Thread(AddressOf 开始导出数据)
                开始导出数据1.IsBackground = True
                开始导出数据1.Start()
                Me.Button1确定开始导入.Text = "停止导入"
                暂停 = False
            Else
                ' Stopping only sets 暂停. The loop notices it after finishing the current row, and
                ' its final step then skips the summary and Close.
                Me.Button1确定开始导入.Text = "确定开始导入"
                暂停 = True
            End If
        Catch ex As Exception
            wDebug.Say(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the mappings, then walks every grid row. It reads mapped cells by column name, strips
    ''' certain characters, looks for an existing contact with the same 分类 and identity fields, and
    ''' inserts the row if none is found. Progress goes to this form and to a separate 状态窗口.
    ''' </summary>
    Public Sub 开始导出数据()
        Dim 状态窗口1 As New 状态窗口
        Try
            ' The mappings are saved before any row is processed, so 读取列记录 restores them on the
            ' next load, even if this import fails.
            Reg.Ini_Write("批量导入", "公司名称第几列", Me.ComboBox1公司名称.Text, 文件存储地址)
            Reg.Ini_Write("批量导入", "姓名第几列", Me.ComboBox1姓名.Text, 文件存储地址)
            Reg.Ini_Write("批量导入", "手机第几列", Me.ComboBox1手机.Text, 文件存储地址)
            Reg.Ini_Write("批量导入", "电话第几列", Me.ComboBox1电话.Text, 文件存储地址)
            Reg.Ini_Write("批量导入", "传真第几列", Me.ComboBox1传真.Text, 文件存储地址)
            Reg.Ini_Write("批量导入", "QQ第几列", Me.ComboBox1QQ.Text, 文件存储地址)
            Reg.Ini_Write("批量导入", "邮箱第几列", Me.ComboBox1邮箱.Text, 文件存储地址)
            Reg.Ini_Write("批量导入", "网址第几列", Me.ComboBox1网址.Text, 文件存储地址)
            Reg.Ini_Write("批量导入", "工厂地址第几列", Me.ComboBox1工厂地址.Text, 文件存储地址)
            Reg.Ini_Write("批量导入", "门市地址第几列", Me.ComboBox1门市地址.Text, 文件存储地址)

            Dim 已导入的数量 As Integer = 0
            ' For example, RowCount 5 gives 总行数 4. The loop then runs i = 0..4, and the status
            ' text reads "n条/共5".
            Dim 总行数 As Integer = Me.DataGridView2批量导入.RowCount - 1
            状态窗口1.Label1状态.Text = ""
            状态窗口1.Label122222.Text = ""
            ' The status window and this form's controls belong to the UI thread, so they are shown and
            ' changed through Invoke.
            Me.Invoke(Sub() 状态窗口1.Show())
            状态窗口1.ProgressBar1.Maximum = 总行数
            For i As Integer = 0 To 总行数
                Try
                    Dim 行号 As Integer = i
                    Me.Invoke(Sub() Me.ProgressBar1.Value = 行号)
                Catch ex As Exception

                End Try

                Dim 公司名称 As String = ""
                Dim 姓名 As String = ""
                Dim 手机 As String = ""
                Dim 电话 As String = ""
                Dim 传真 As String = ""
                Dim QQ As String = ""
                Dim 邮箱 As String = ""
                Dim 网址 As String = ""
                Dim 工厂地址 As String = ""
                Dim 门市地址 As String = ""

                Dim 分类的值 As Integer = 0

                ' A mapped name missing from the grid makes Cells throw. That ends the whole loop
                ' in the outer Catch. For a DBNull cell, ToString gives "". The Replace calls drop
                ' ', <, > and ): "A'B (C)" becomes "AB (C".
                If Me.ComboBox1公司名称.Text <> "" Then
                    公司名称 = Me.DataGridView2批量导入.Rows(i).Cells(Me.ComboBox1公司名称.Text).Value.ToString.Trim.Replace("'", "").Replace("<", "").Replace(">", "").Replace(")", "")
                End If

                If Me.ComboBox1姓名.Text.ToString.Trim <> "" Then
                    姓名 = Me.DataGridView2批量导入.Rows(i).Cells(Me.ComboBox1姓名.Text.ToString.Trim).Value.ToString.Trim.Replace("'", "").Replace("<", "").Replace(">", "").Replace(")", "")
                End If

                If Me.ComboBox1手机.Text.ToString.Trim <> "" Then
                    手机 = Me.DataGridView2批量导入.Rows(i).Cells(Me.ComboBox1手机.Text.ToString.Trim).Value.ToString.Trim.Replace("'", "").Replace("<", "").Replace(">", "").Replace(")", "")
                End If

                If Me.ComboBox1电话.Text.ToString.Trim <> "" Then
                    电话 = Me.DataGridView2批量导入.Rows(i).Cells(Me.ComboBox1电话.Text.ToString.Trim).Value.ToString.Trim.Replace("'", "").Replace("<", "").Replace(">", "").Replace(")", "")
                End If

                If Me.ComboBox1传真.Text.ToString.Trim <> "" Then
                    传真 = Me.DataGridView2批量导入.Rows(i).Cells(Me.ComboBox1传真.Text.ToString.Trim).Value.ToString.Trim.Replace("'", "").Replace("<", "").Replace(">", "").Replace(")", "")
                End If

                If Me.ComboBox1QQ.Text.ToString.Trim <> "" Then
                    QQ = Me.DataGridView2批量导入.Rows(i).Cells(Me.ComboBox1QQ.Text.ToString.Trim).Value.ToString.Trim.Replace("'", "").Replace("<", "").Replace(">", "").Replace(")", "")
                End If

                If Me.ComboBox1邮箱.Text.ToString.Trim <> "" Then
                    邮箱 = Me.DataGridView2批量导入.Rows(i).Cells(Me.ComboBox1邮箱.Text.ToString.Trim).Value.ToString.Trim.Replace("'", "").Replace("<", "").Replace(">", "").Replace(")", "")
                End If

                If Me.ComboBox1网址.Text.ToString.Trim <> "" Then
                    网址 = Me.DataGridView2批量导入.Rows(i).Cells(Me.ComboBox1网址.Text.ToString.Trim).Value.ToString.Trim.Replace("'", "").Replace("<", "").Replace(">", "").Replace(")", "")
                End If

                If Me.ComboBox1工厂地址.Text.ToString.Trim <> "" Then
                    工厂地址 = Me.DataGridView2批量导入.Rows(i).Cells(Me.ComboBox1工厂地址.Text.ToString.Trim).Value.ToString.Trim.Replace("'", "").Replace("<", "").Replace(">", "").Replace(")", "")
                End If

                If Me.ComboBox1门市地址.Text.ToString.Trim <> "" Then
                    门市地址 = Me.DataGridView2批量导入.Rows(i).Cells(Me.ComboBox1门市地址.Text.ToString.Trim).Value.ToString.Trim.Replace("'", "").Replace("<", "").Replace(">", "").Replace(")", "")
                End If

                ' The selected entry's Value text is converted with CInt and stored in 物品分类. A
                ' non-numeric Value throws and ends the import.
                If Me.ComboBox1分类.SelectedItem IsNot Nothing AndAlso Me.ComboBox1分类.Items.Count > 0 Then
                    分类的值 = CInt(CType(Me.ComboBox1分类.SelectedItem, CValueDesc).Value.ToString.Trim)
                End If

                Dim sFiled As String = ""
                ' Rows with an empty 姓名 are skipped: no lookup, no insert and no status-window
                ' update. Only the main progress bar advances for them.
                If 姓名.Trim <> "" Then
                    If 姓名.Trim <> "" Then
                        sFiled = sFiled & " and 姓名='" & 姓名 & "'"
                    End If
                    If 手机.Trim <> "" Then
                        sFiled = sFiled & " and 手机='" & 手机 & "'"
                    End If
                    If 电话.Trim <> "" Then
                        sFiled = sFiled & " and 电话='" & 电话 & "'"
                    End If
                    If 传真.Trim <> "" Then
                        sFiled = sFiled & " and 传真='" & 传真 & "'"
                    End If
                    ' Only non-empty fields join the filter. With 标记 0, 姓名 "A" and 手机 "1": "select
                    ' * from 供应商_联系人 where 分类=0 and 姓名='A' and 手机='1'". 公司名称, QQ, 邮箱, 网址 and the
                    ' addresses are not compared.
                    Dim dtSearch As DataTable = Search("select * from 供应商_联系人 where 分类=" & Me.标记 & sFiled)
                    If dtSearch.Rows.Count > 0 Then
                        Me.Invoke(Sub()
                                      状态窗口1.Label1状态.Text = "以下联系人已经存在：" & 姓名.Trim
                                      Me.Label25导入状态.Text = "以下联系人已经存在：" & 姓名.Trim
                                  End Sub)
                    Else
                        '进行导入：
                        If ExecuteSQL("insert into 供应商_联系人(传真,电话,邮箱,物品分类,工厂地址,网址,姓名,门市地址,公司名称,QQ,手机,分类) values('" & 传真 & "','" & 电话 & "','" & 邮箱 & "'," & 分类的值 & ",'" & 工厂地址 & "','" & 网址 & "','" & 姓名 & "','" & 门市地址 & "','" & 公司名称 & "','" & QQ & "','" & 手机 & "'," & Me.标记 & ")") Then
                            ' ExecuteSQL returns a Boolean here. On False, the count is unchanged
                            ' and no status message is shown.
                            Me.Invoke(Sub()
                                          状态窗口1.Label1状态.Text = "联系人已导入：" & 姓名.Trim
                                          Me.Label25导入状态.Text = "联系人已导入：" & 姓名.Trim
                                      End Sub)
                            已导入的数量 += 1
                            Me.导入标记 = True
                        End If

                    End If

                    Try
                        ' The row index and count are copied into locals so the lambda shows this
                        ' iteration's values.
                        Dim 行号 As Integer = i, 已导入 As Integer = 已导入的数量
                        Me.Invoke(Sub()
                                      状态窗口1.ProgressBar1.Value = 行号
                                      状态窗口1.Label122222.Text = 已导入 & "条/共" & (总行数 + 1)
                                      状态窗口1.Refresh()
                                  End Sub)
                    Catch ex As Exception

                    End Try
                End If

                ' The stop flag is checked after a row is fully processed, so the current row is
                ' never left half-done.
                If Me.暂停 = True Then Exit For
                ' Each row takes at least 200 ms, so 100 rows take 20 seconds or more.
                System.Threading.Thread.Sleep(200)
            Next
            ' The summary and Close run only when the loop was not stopped. A stopped import
            ' leaves the form open with the partial results in the table.
            Me.Invoke(Sub()
                          If Me.暂停 = False Then
                              Me.Button1确定开始导入.Text = "确定开始导入"
                              ' Close raises FormClosing, which returns DialogResult.OK when at
                              ' least one row was inserted.
                              MsgBox("成功导入了" & 已导入的数量 & "个供应商资料.", MsgBoxStyle.OkOnly) : Me.Close()
                          End If
                          Me.PictureBox1雷达效果.Visible = False
                      End Sub)
        Catch ex As Exception
            wDebug.Say(ex)
        End Try
        ' If Show never ran, the window has no handle and is not closed through Invoke. Otherwise
        ' it is closed on its own thread.
        If 状态窗口1.IsHandleCreated Then 状态窗口1.Invoke(Sub() 状态窗口1.Close())
    End Sub
    ''' <summary>
    ''' Reloads the path restored at load time, the file of the last started import, using the same
    ''' steps as choosing a file.
    ''' </summary>
    Private Sub Button1重新导入上次文件_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1重新导入上次文件.Click
        Try
            If Me.TextBox1EXCEL文件地址.Text.Trim = "" Then
                Return
            End If

            Try
                Me.DataGridView2批量导入.DataSource = Nothing
            Catch ex As Exception

            End Try

            Try
                Me.ProgressBar1.Value = 0
            Catch ex As Exception

            End Try

            Me.PictureBox1雷达效果.Visible = True
            Try
                Me.GetExcelTableNames(Me.TextBox1EXCEL文件地址.Text)
            Catch ex As Exception
                wDebug.Say(ex)
            End Try

            Me.表已选中 = True

            Dim 线程读取1 As New System.Threading.Thread(AddressOf 导入数据1)
            线程读取1.IsBackground = True
            线程读取1.Start()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A caller opening this form as a dialog gets OK only when 导入标记 is True, meaning at least one
    ''' contact was inserted.
    ''' </summary>
    Private Sub 供应商_批量导入_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Me.导入标记 = True Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
