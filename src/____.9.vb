' Holds a product picker form's search and Excel import logic. A search click turns the typed
' text, the chosen field and an optional stock limit into a SELECT on the product table, keeps it
' in SearchOrder with dSearch set to 1, and passes it to 读取数据 while a progress picture shows.
' Pressing Enter in the search box runs the same handler. Import asks for an .xls file, reads its
' sheet names, sets isImport, then starts a background thread that hands 导入数据1 back to the UI
' thread to fill the grid and start Timer1.
Imports System.Threading

Partial Public Class 产品选择
    Inherits System.Windows.Forms.Form


#Region "    --- 变量定义 ---     "

    Dim dSearch As Integer ''每次搜索字段 ,用于定义是否开始搜索
    Dim SearchOrder As String ''保存上次查询的搜索语句
    ''' <summary>
    ''' Set to False before the file dialog opens and to True only just before the import thread
    ''' starts.
    ''' </summary>
    Dim isImport As Boolean ''定义读取EXCEL文件线程是否在进行
    ''' <summary>
    ''' Moves from 0 to 1 to 2, one step per finished import, and then stays at 2.
    ''' </summary>
    Dim ReadColumnCount As Integer ''标记读取数据库列计数
#End Region

#Region "     --- 搜索按钮 ---      "

    ''搜索
    Private Sub Button1确定搜索_Click(sender As System.Object, e As System.EventArgs) Handles Button1确定搜索.Click
        Try
            Dim name2 As String
            Dim Order1 As String
            Dim Count62 As Integer

            name2 = TextBox1搜索商品名称.Text.Trim()
            Count62 = 0
            ''在搜索条件中加入数量条件
            Try
                ' With no selection or a failing cast, the empty Catch leaves Count62 at 0, which
                ' means no stock filter.
                If CType(ComboBox1搜索分类.SelectedItem, ComboBoxItem).Value.ToString = "" Then

                Else
                    Count62 = CType(ComboBox1搜索分类.SelectedItem, ComboBoxItem).Value
                End If

            Catch ex As Exception

            End Try


            ' Blank text with no stock limit stops here, so no query is ever sent with both
            ' conditions missing.
            If name2 = "" And Count62 = 0 Then
                wWarningBox("请先输入搜索的字符串", TextBox1搜索商品名称)


                TextBox1搜索商品名称.Focus()
                Exit Sub
            Else

            End If

            Order1 = ""

            ' 全部内容 leaves Order1 empty, so only the stock filter applies, or an empty string
            ' reaches 读取数据 when there is no limit.
            If name2 = "全部内容" Then
                name2 = "" ''读取所有内容
            Else
                '否则根据搜索条件加入搜索SQL语句
                name2 = name2.Replace("'", "''")

                ' Single quotes were doubled above so the text stays inside the SQL literal. Field
                ' text matching no case leaves Order1 empty.
                Select Case ComboBox1搜索字段.Text
                    Case "全部"


                        Order1 = "select * from product Where ((名称 like '%" + name2 + "%') OR (备注 like '%" + name2 + "%') OR " + _
                        "(厂商 like '%" + name2 + "%') OR (编码 like '%" + name2 + "%'))"
                    Case "编码"

                        Order1 = "select * from product Where (编码 like '%" + name2 + "%')"
                    Case "名称"

                        Order1 = "select * from product Where (名称 like '%" + name2 + "%')"
                    Case "厂商"

                        Order1 = "select * from product Where (厂商 like '%" + name2 + "%')"
                    Case "备注"
                        Order1 = "select * from product Where (备注 like '%" + name2 + "%')"
                    Case "规格"
                        Order1 = "select * from product Where (规格 like '%" + name2 + "%')"
                End Select
            End If

            ' Example: field 编码, text ab, limit 5 gives "select * from product Where (编码 like
            ' '%ab%') And 库存 <= 5".
            If Count62 > 0 Then
                If Order1 = "" Then
                    Order1 = "select * from product Where 库存 <= " & Count62
                Else
                    Order1 = Order1 + " And 库存 <= " & Count62
                End If
            End If
            ''重新读取产品数据
           
            dSearch = 1
            SearchOrder = Order1
            PictureBox1进度条.Visible = True
            读取数据(Order1)
            PictureBox1进度条.Visible = False
           
        Catch ex As Exception

            异常处理(ex)

        End Try
    End Sub

    Private Sub TextBox1搜索商品名称_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1搜索商品名称.KeyPress
        Try
            If e.KeyChar = Chr(13) Then

                ' The handler ignores its arguments, so passing Nothing is fine.
                Button1确定搜索_Click(Nothing, Nothing)


                '执行搜索
            End If
        Catch ex As Exception

            异常处理(ex)

        End Try
    End Sub

    Private Sub TextBox1库存_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1库存.KeyPress
        Try
            ' FF10 to FF19 are the full-width digits 0 to 9, and 半角数字's result replaces the typed
            ' key.
            If e.KeyChar >= ChrW(&HFF10) And e.KeyChar <= ChrW(&HFF19) Then
                e.KeyChar = 半角数字(e.KeyChar)
            Else

            End If
        Catch ex As Exception

            异常处理(ex)

        End Try
    End Sub

#End Region

#Region "      --- 导入数据 ---       "

    Private Sub Button1_选择EXCEL文件_Click(sender As System.Object, e As System.EventArgs) Handles Button1选择EXCEL文件.Click


        Try
            isImport = False
            Dim fileDialog As New OpenFileDialog()
            fileDialog.Title = "选择EXCEL文件"
            fileDialog.FileName = ""
            fileDialog.RestoreDirectory = True	'恢复对话框目录	
            fileDialog.Filter = "Excle文件(*.xls)|*.xls"
            fileDialog.ValidateNames = True '文件有效性验证ValidateNames
            fileDialog.CheckFileExists = True  '验证文件有效性	
            fileDialog.CheckPathExists = True     '验证路径有效性
            Dim xlFilePath As String
            xlFilePath = String.Empty
            If fileDialog.ShowDialog() = DialogResult.OK Then

                TextBox1EXCEL文件地址.Text = fileDialog.FileName
                xlFilePath = fileDialog.FileName
            End If

            ' A cancelled dialog leaves the path empty and ends the import before the grid is
            ' touched.
            If xlFilePath = "" Then
                MessageBox.Show("没有选择文件")
                Exit Sub
            End If
            ' Each reset has its own Try so a failure here does not stop the import.
            Try
                DataGridView2批量导入.DataSource = Nothing
            Catch ex As Exception

            End Try
            Try
                ProgressBar1.Value = 0

            Catch ex As Exception

            End Try
            PictureBox1雷达效果.Visible = True

            ' A failure reading the sheet names is reported, but the import thread still starts.
            Try
                '获取EXCEL 的表
                GetExcelTableNames(xlFilePath)
            Catch ex As Exception

                异常处理(ex)

            End Try
            isImport = True
            Dim t5 As Thread
            ' The thread only calls Invoke, so the Excel read runs on the UI thread while this
            ' thread blocks until it ends.
            t5 = New Thread(AddressOf 导入数据1)
            t5.IsBackground = True
            t5.Start()
        Catch ex As Exception

            异常处理(ex)

        End Try
    End Sub


    Public Sub 导入数据1()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf 导入数据1))
            Exit Sub
        End If
        Try

            EcxelToDataGridView(TextBox1EXCEL文件地址.Text, DataGridView2批量导入)
            PictureBox1雷达效果.Visible = False

            If DataGridView2批量导入.RowCount > 0 Then
                读取列记录()
            End If

            ' Timer1 is started with an 800 ms interval after every import.
            Timer1.Interval = 800
            Timer1.Enabled = True
            ' Checking 1 before 0 makes each call advance only one step; in the other order 0
            ' would reach 2 in a single call.
            If ReadColumnCount = 1 Then
                ReadColumnCount = 2
            End If
            If ReadColumnCount = 0 Then
                ReadColumnCount = 1
            End If
        Catch ex As Exception
            异常处理(ex)

        End Try
    End Sub

#End Region

End Class
