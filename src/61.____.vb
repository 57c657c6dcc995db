' Loads an Excel or WPS sheet through OleDb into a grid, then fills a set of column-mapping
' drop-downs with that grid's column names so each product field can be matched to a sheet column.
' Two buttons switch the shared flag 库存导入模式 between product import and stock import, change which
' duplicate-check options are shown, and both open TabPage3. The start button checks the
' duplicate-check settings in stock mode and runs 开始导出数据 on a background thread; pressing it again
' sets 停止导入标志 to True. The button's own text records whether a run is in progress.
Imports System.IO
Imports System.Threading
Imports System.Data.OleDb
Imports 公用

Partial Public Class 产品选择
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to False each time a run starts and to True when the button is pressed while it reads
    ''' 停止导入.
    ''' </summary>
    Private 停止导入标志 As Boolean     '停止与开始键
    ''' <summary>
    ''' True after the stock-import button, False after the product-import button; only the start
    ''' button's checkbox rule reads it here.
    ''' </summary>
    Dim 库存导入模式 As Boolean   '库存

    Public Sub EcxelToDataGridView(ByVal filePath As String, ByVal dgv As System.Windows.Forms.DataGridView)
        Try
            Dim CanShu As String = "HDR=YES"
            ' HDR=YES makes the provider take the first sheet row as column names; with the box
            ' unchecked the columns get provider-assigned names instead. IMEX=1 reads mixed-type
            ' columns as text.
            If CheckBox1第一行为标题.Checked = False Then CanShu = "HDR=NO"
            Dim connectionString As String = "provider=microsoft.jet.oledb.4.0;Data Source=" & filePath & ";Extended properties='Excel 8.0;IMEX=1;" & CanShu & "'"
            ' Jet is the default, and any path containing .xlsx switches to the ACE provider, e.g.
            ' C:\data\a.xlsx gives Data Source=C:\data\a.xlsx.
            If filePath.ToLower.Contains(".xlsx") = True Then connectionString = "provider=microsoft.ace.oledb.12.0;Data Source=" & filePath & ";Extended properties='Excel 8.0;IMEX=1;" & CanShu & "'"
            '分析处理路径可用于 WPS
            If filePath.ToLower.Contains(".et") = True Then connectionString = "provider=microsoft.ace.oledb.12.0;Data Source=" & IO.Path.GetDirectoryName(filePath) & ";Extended properties='Excel 8.0;IMEX=1;" & CanShu & "'"

            System.Threading.Thread.Sleep(1000)

            Dim SheetName As String = ComboBox1表名.Text.Trim '表名 
            Dim ds As New DataSet
            Dim connectionSql As String = "select *from [" & SheetName & "$]"
            ' For .et files the data source is the folder, so the file name itself is used as the
            ' table, e.g. [a.et] rather than [Sheet1$].
            If filePath.ToLower.Contains(".et") = True Then connectionSql = "select *from [" & IO.Path.GetFileName(filePath) & "]"
            ' Only the first table of the filled DataSet is used below.
            Dim oledbda As New OleDbDataAdapter(connectionSql, connectionString)
            oledbda.Fill(ds)  '将查询结果填充到数据集中
            System.Threading.Thread.Sleep(100)
            ' Invoke is synchronous, so the combo lists built below read the grid's columns only
            ' after the binding call has returned.
            Me.Invoke(New A1C67wyqSsscmGNG2v(AddressOf 邦定数据), ds.Tables(0))

            Dim aa As String = ""
            ComboBox商品名称.Items.Clear()
            ComboBox报警数.Items.Clear()
            ComboBox备注.Items.Clear()
            ComboBox编码.Items.Clear()
            ComboBox单价.Items.Clear()
            ComboBox1出库价.Items.Clear()
            ComboBox单位.Items.Clear()
            ComboBox规格.Items.Clear()
            ComboBox库存.Items.Clear()
            ComboBox条码.Items.Clear()
            ComboBox助记码.Items.Clear()
            ComboBox1产品图片地址.Items.Clear()
            ComboBox1商品ID.Items.Clear()

            ComboBox1_导入_自定义1.Items.Clear()
            ComboBox1_导入_自定义2.Items.Clear()
            ComboBox1_导入_自定义3.Items.Clear()
            ComboBox1_导入_自定义4.Items.Clear()
            ComboBox1_导入_自定义5.Items.Clear()
            ComboBox1_导入_自定义6.Items.Clear()

            ComboBox商品名称.Items.Add(aa)
            ComboBox报警数.Items.Add(aa)
            ComboBox备注.Items.Add(aa)
            ComboBox编码.Items.Add(aa)
            ComboBox单价.Items.Add(aa)
            ComboBox1出库价.Items.Add(aa)
            ComboBox单位.Items.Add(aa)
            ComboBox规格.Items.Add(aa)
            ComboBox库存.Items.Add(aa)
            ComboBox条码.Items.Add(aa)
            ComboBox助记码.Items.Add(aa)
            ComboBox1产品图片地址.Items.Add(aa)
            ComboBox1商品ID.Items.Add(aa)

            ComboBox1_导入_自定义1.Items.Add(aa)
            ComboBox1_导入_自定义2.Items.Add(aa)
            ComboBox1_导入_自定义3.Items.Add(aa)
            ComboBox1_导入_自定义4.Items.Add(aa)
            ComboBox1_导入_自定义5.Items.Add(aa)
            ComboBox1_导入_自定义6.Items.Add(aa)

            Try

                ' Any failure while listing columns is logged here, and the outer steps still run,
                ' so the lists keep at least the blank entry.
                For i As Integer = 0 To DataGridView2批量导入.Columns.Count - 1
                    Dim FFF As String = DataGridView2批量导入.Columns(i).Name.ToString.Trim
                    If FFF.Trim <> "" Then
                        ComboBox商品名称.Items.Add(FFF)
                        ComboBox报警数.Items.Add(FFF)
                        ComboBox备注.Items.Add(FFF)
                        ComboBox编码.Items.Add(FFF)
                        ComboBox单价.Items.Add(FFF)
                        ComboBox1出库价.Items.Add(FFF)
                        ' Unit and spec items carry the prefix the import reads (开始导出数据) before
                        ' the column name, unlike the other lists.
                        ComboBox单位.Items.Add("excel中包含表头的列->" & FFF)
                        ComboBox规格.Items.Add("excel中包含表头的列->" & FFF)
                        ComboBox库存.Items.Add(FFF)
                        ComboBox条码.Items.Add(FFF)
                        ComboBox助记码.Items.Add(FFF)
                        ComboBox1产品图片地址.Items.Add(FFF)
                        ComboBox1商品ID.Items.Add(FFF)

                        ComboBox1_导入_自定义1.Items.Add(FFF)
                        ComboBox1_导入_自定义2.Items.Add(FFF)
                        ComboBox1_导入_自定义3.Items.Add(FFF)
                        ComboBox1_导入_自定义4.Items.Add(FFF)
                        ComboBox1_导入_自定义5.Items.Add(FFF)
                        ComboBox1_导入_自定义6.Items.Add(FFF)
                    End If

                Next

            Catch ex As Exception
                记录错误(ex)
            End Try
            ' [默认] is added after all column names and passed to 载入分类下拉 for the spec and unit
            ' lists only.
            ComboBox规格.Items.Add("[默认]")
            载入分类下拉(ComboBox规格, 0, "[默认]")

            ComboBox单位.Items.Add("[默认]")
            载入分类下拉(ComboBox单位, 0, "[默认]")
            ComboBox商品名称.SelectedIndex = 0
            ComboBox报警数.SelectedIndex = 0
            ComboBox备注.SelectedIndex = 0
            ComboBox编码.SelectedIndex = 0
            ComboBox单价.SelectedIndex = 0
            ComboBox1出库价.SelectedIndex = 0
            ComboBox规格.SelectedIndex = 0
            ComboBox单位.SelectedIndex = 0
            ComboBox库存.SelectedIndex = 0
            ComboBox条码.SelectedIndex = 0
            ComboBox助记码.SelectedIndex = 0
            ComboBox1产品图片地址.SelectedIndex = 0
            ComboBox1商品ID.SelectedIndex = 0

            ComboBox1_导入_自定义1.SelectedIndex = 0
            ComboBox1_导入_自定义2.SelectedIndex = 0
            ComboBox1_导入_自定义3.SelectedIndex = 0
            ComboBox1_导入_自定义4.SelectedIndex = 0
            ComboBox1_导入_自定义5.SelectedIndex = 0
            ComboBox1_导入_自定义6.SelectedIndex = 0


            ' This is reached only if nothing above threw; on an error the sheet-name box keeps
            ' its previous Enabled state.
            ComboBox1表名.Enabled = True
        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub


    Private Sub Button1EXCEL批量导入商品_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1EXCEL批量导入商品.Click
        Try
            ' Without the permission the handler returns before the mode flag or any control
            ' changes.
            If Not 检查权限级别(1, 商品权限码) Then Exit Sub
            设置按钮背景()
            Button1EXCEL批量导入商品.BackgroundImage = Global.norrivan.My.Resources.Resources.bg5

            库存导入模式 = False
            ' The two import buttons differ only in the mode flag, this caption, and whether the
            ' 商品ID checkbox and panel are visible.
            GroupBox1判断重复条件.Text = "此判断条件是用商品名称、编码、条码、助记码来判断的"
            CheckBox1批量导入判断_商品ID.Visible = False
            Panel2批量修改库存商品ID.Visible = False
            TabControl1.SelectedTab = TabPage3

        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub


    Private Sub Button1EXCEL批量导入库存_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1EXCEL批量导入库存.Click
        Try


            If Not 检查权限级别(1, 商品权限码) Then Exit Sub
            设置按钮背景()
            Button1EXCEL批量导入库存.BackgroundImage = Global.norrivan.My.Resources.Resources.bg5

            库存导入模式 = True
            GroupBox1判断重复条件.Text = "此判断条件是用商品ID来判断的"
            CheckBox1批量导入判断_商品ID.Visible = True
            Panel2批量修改库存商品ID.Visible = True
            TabControl1.SelectedTab = TabPage3

        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub


    Private Sub Button1确定开始批量导入_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1确定开始批量导入.Click
        Try

            ' The button caption is the run state: 确定开始导入 means idle, anything else means a run
            ' was started.
            If Button1确定开始批量导入.Text.Trim = "确定开始导入" Then
                For i As Integer = 0 To DataGridView2批量导入.Columns.Count - 1
                    DataGridView2批量导入.Columns(i).HeaderText = DataGridView2批量导入.Columns(i).HeaderText.Trim
                    DataGridView2批量导入.Columns(i).Name = DataGridView2批量导入.Columns(i).Name.Trim
                Next


                PictureBox1雷达效果.Visible = True
                ' With 101 grid rows the maximum is 100. With no rows the value would be -1, which
                ' ProgressBar rejects with an exception, so the catch below logs it and no thread
                ' starts.
                ProgressBar1.Maximum = DataGridView2批量导入.RowCount - 1
                '检测操作栏是否设置
                If 库存导入模式 = True Then
                    ' Only stock mode demands at least one duplicate condition; product mode
                    ' starts with none checked.
                    If CheckBox1批量导入判断_商品名称.Checked = True Or CheckBox1批量导入判断_编码.Checked = True Or CheckBox1批量导入判断_条码.Checked = True Or CheckBox1批量导入判断_助记码.Checked = True Or CheckBox1批量导入判断_商品ID.Checked = True Then

                    Else
                        MsgBox("配置不符合规则，请重新配置")
                        Exit Sub
                    End If
                End If
                Dim t1 As New Threading.Thread(AddressOf 开始导出数据)
                ' A background thread does not keep the process alive once the application's
                ' foreground threads end.
                t1.IsBackground = True
                t1.Start()
                Button1确定开始批量导入.Text = "停止导入"
                停止导入标志 = False

            Else
                ' Stopping only changes the caption and the flag; the worker thread is not aborted
                ' here.
                Button1确定开始批量导入.Text = "确定开始导入"
                停止导入标志 = True

            End If

        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the button path, this runs 开始导出数据 on the UI thread and blocks the caller until it
    ''' finishes.
    ''' </summary>
    Public Sub 开始导出线程()
        Me.Invoke(New 无参委托(AddressOf 开始导出数据))
    End Sub
End Class
