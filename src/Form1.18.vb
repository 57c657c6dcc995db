' Runs the stock-count tab. The search and load-all buttons store a query over 库存物品 in sql查询语句_盘点
' and clear 当前页_开始时间_盘点. They then run the parameterless 盘点读取数据 on a background thread while the
' progress picture is shown. The period buttons later pass that stored query plus a start time to
' the two-argument 盘点读取数据, so they filter whatever the last search or load-all chose.
' Double-clicking a row or using the menu opens a count-entry dialog or a correction history for
' the current row's 商品id; other buttons print, export to Excel or print the stock-in views.
Option Explicit On
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim sql查询语句_盘点单 As String
    ''' <summary>
    ''' Reset to 1 by each new search; load-all leaves it unchanged.
    ''' </summary>
    Dim 当前页码_盘点 As Integer
    Dim sql查询语句_盘点 As String
    Dim 当前页_开始时间_盘点 As String
    Dim sql查询语句_客户方式查看 As String
    Dim sql查询语句_商品方式查看 As String

    Private Sub Button1开始盘点搜索_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1开始盘点搜索.Click
        Try
            Dim strCommodityConnection As String
            Dim 盘点读取数据线程 As Thread
            strCommodityConnection = TextBox1盘点商品名称.Text.Trim()
            ' And binds tighter than Or, so this rejects an empty box, or the placeholder text
            ' when neither date picker is checked. The placeholder with a checked picker gets
            ' through and is handled below.
            If strCommodityConnection = "" Or strCommodityConnection = 初始化提示文字 And DateTimePicker1盘点开始时间.Checked = False And DateTimePicker1盘点结束时间.Checked = False Then
                Call 提示并定位焦点(下面提示文本_搜索时输入搜索对象, TextBox1盘点商品名称)
                TextBox1盘点商品名称.Focus()
                Return
            End If
            ' Doubling single quotes keeps the term inside the SQL literals, e.g. O'Neil becomes
            ' O''Neil.
            Dim str搜索 As String = strCommodityConnection.Replace("'", "''")
            ''查询语句
            sql查询语句_盘点 = " select isnull(库存物品.商品编号,'') as 商品编号,isnull(库存物品.商品名称,'') as 商品名称,库存物品.分类关系,isnull(库存物品.合计,'') as 合计,isnull(库存物品.单位名称,'') as 单位名称,库存物品.商品id  from 库存物品 where (库存物品.商品名称 like '%" & str搜索 & "%' or 库存物品.商品编号 like '%" & str搜索 & "%' or 库存物品.字母编码 like '%" & str搜索 & "%' or 库存物品.分类关系 like '%" & str搜索 & "%' or 库存物品.字母编码 like '%" & str搜索 & "%') "
            ''页码归零
            当前页_开始时间_盘点 = ""
            当前页码_盘点 = 1
            ' The placeholder means no search term was typed, so the stored query is blanked
            ' rather than matching the placeholder text.
            If strCommodityConnection = 初始化提示文字 Then sql查询语句_盘点 = ""
            ''开始线程显示进度条
            PictureBox1进度条.Parent = TabPage1库存盘点
            PictureBox1进度条.Visible = True
            PictureBox1进度条.BringToFront()
            ' X is half the form width plus half the picture width, Y is half the form height;
            ' e.g. a 1000×800 form with a 100-wide picture gives (550, 400).
            PictureBox1进度条.Location = New Point(CInt(Me.Width / 2 + PictureBox1进度条.Width / 2), CInt(Me.Height / 2))
            盘点读取数据线程 = New Thread(AddressOf 盘点读取数据)
            盘点读取数据线程.IsBackground = True
            盘点读取数据线程.Start()
        Catch ex As Exception
            弹出错误提示(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads every item with no WHERE clause and no start time; unlike search, it neither resets
    ''' the page number nor moves the picture.
    ''' </summary>
    Private Sub Button1盘点_全部加载_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1盘点_全部加载.Click
        Try
            ''开始线程显示进度条
            PictureBox1进度条.Parent = TabPage1库存盘点
            PictureBox1进度条.Visible = True
            PictureBox1进度条.BringToFront()
            ''符合全部商品
            sql查询语句_盘点 = " select isnull(库存物品.商品编号,'') as 商品编号,isnull(库存物品.商品名称,'') as 商品名称,库存物品.分类关系,isnull(库存物品.合计,'') as 合计,isnull(库存物品.单位名称,'') as 单位名称,库存物品.商品id  from 库存物品 "
            当前页_开始时间_盘点 = ""
            ''开始线程显示进度条
            Dim thread进度条 As New Thread(AddressOf 盘点读取数据)
            thread进度条.IsBackground = True
            thread进度条.Start()
        Catch ex As Exception
            弹出错误提示(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter runs the same validation and query as the search button.
    ''' </summary>
    Private Sub TextBox1盘点商品名称_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1盘点商品名称.KeyPress
        Try
            ''回车搜索
            If e.KeyChar = Chr(13) Then Call Button1开始盘点搜索_Click(Nothing, Nothing)
        Catch ex As Exception
            弹出错误提示(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works with the Leave handler to fake a grey placeholder; the search code relies on comparing
    ''' against 初始化提示文字 to spot it.
    ''' </summary>
    Private Sub TextBox1盘点商品名称_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1盘点商品名称.Click
        Try
            If TextBox1盘点商品名称.Text.Trim = 初始化提示文字 Then
                TextBox1盘点商品名称.Text = ""
                TextBox1盘点商品名称.ForeColor = Color.Black '恢复黑色
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any error here is swallowed so focus changes never show a message.
    ''' </summary>
    Private Sub TextBox1盘点商品名称_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1盘点商品名称.Leave
        Try
            If TextBox1盘点商品名称.Text.Trim = "" Then '清空时恢复
                TextBox1盘点商品名称.Text = 初始化提示文字
                TextBox1盘点商品名称.ForeColor = Color.Gainsboro '灰色
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Each period button sets the start of its week, month, quarter or year at 00:00:00 with month and day unpadded,
    ''' and load on the UI thread without the progress picture.
    ''' </summary>
    Private Sub Button1本周盘点_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1本周盘点.Click
        ' (DayOfWeek + 6) Mod 7 counts days since Monday: Sunday (0) goes back 6, Monday (1) goes
        ' back 0, Wednesday (3) goes back 2.
        Try
            当前页_开始时间_盘点 = "" & Now.Date.AddDays(-((CInt(Now.DayOfWeek) + 6) Mod 7)).ToString("yyyy-M-d") & " 00:00:00"
            盘点读取数据(sql查询语句_盘点, 当前页_开始时间_盘点)
        Catch ex As Exception
            弹出错误提示(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so the form waits until loading finishes.
    ''' </summary>
    Private Sub Button1本月盘点_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1本月盘点.Click
        Try
            当前页_开始时间_盘点 = "" & Now.Year & "-" & Now.Month & "-1 00:00:00"
            盘点读取数据(sql查询语句_盘点, 当前页_开始时间_盘点)
        Catch ex As Exception
            弹出错误提示(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Integer division finds the quarter's first month: August gives (8 - 1) \ 3 = 2, then 2 * 3 +
    ''' 1 = 7, so the start is July 1.
    ''' </summary>
    Private Sub Button1本季盘点_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1本季盘点.Click
        Try
            当前页_开始时间_盘点 = "" & Now.Year & "-" & (((Now.Month - 1) \ 3) * 3 + 1) & "-1 00:00:00"
            盘点读取数据(sql查询语句_盘点, 当前页_开始时间_盘点)
        Catch ex As Exception
            弹出错误提示(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Filters from January 1 of the current year using the last stored query.
    ''' </summary>
    Private Sub Button1本年盘点_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1本年盘点.Click
        Try
            当前页_开始时间_盘点 = "" & Now.Year & "-1-1 00:00:00"
            盘点读取数据(sql查询语句_盘点, 当前页_开始时间_盘点)
        Catch ex As Exception
            弹出错误提示(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the menu item as sender so both entry points run the same permission check and
    ''' dialog.
    ''' </summary>
    Private Sub DataGridView1库存盘点_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1库存盘点.CellDoubleClick
        输入盘点库存ToolStripMenuItem_Click(输入盘点库存ToolStripMenuItem, Nothing)
    End Sub

    Private Sub 输入盘点库存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 输入盘点库存ToolStripMenuItem.Click
        Try
            ' Users who fail permission level 2 get no dialog.
            If 判断用户权限(2, 登录名) = False Then Return
            ''获取id
            Dim 商品id As Integer
            商品id = CInt(DataGridView1库存盘点.CurrentRow.Cells("商品id").Value)
            ' Rows whose 商品id is zero or negative open nothing.
            If 商品id > 0 Then
                Dim mForm2 As New Form2_盘点修改库存
                mForm2.商品id = 商品id
                mForm2.Label1标题.Text = CStr(DataGridView1库存盘点.CurrentRow.Cells("商品名称").Value)
                mForm2.Label1分类.Text = CStr(DataGridView1库存盘点.CurrentRow.Cells("分类关系").Value)
                mForm2.Label1当前库存.Text = CStr(DataGridView1库存盘点.CurrentRow.Cells("合计").Value)
                ' On OK only the grid's 合计 cell is overwritten with the typed text; the grid is
                ' not reloaded, so other columns keep their old values.
                If mForm2.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    DataGridView1库存盘点.CurrentRow.Cells("合计").Value = mForm2.TextBox1盘点库存.Text
                End If
            End If
        Catch ex As Exception
            弹出错误提示(ex)
        End Try
    End Sub

    Private Sub 查看盘点库存修正记录ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查看盘点库存修正记录ToolStripMenuItem.Click
        Try
            ''获取id
            Dim 商品id As Integer
            商品id = CInt(DataGridView1库存盘点.CurrentRow.Cells("商品id").Value)
            If 商品id > 0 Then
                ' The history dialog takes this form's size and window state so it opens covering
                ' the same area.
                Dim mForm2 As New 盘点详细
                mForm2.Width = Me.Width
                mForm2.Height = Me.Height
                mForm2.WindowState = Me.WindowState
                mForm2.商品id = 商品id
                mForm2.ShowDialog()
            End If
        Catch ex As Exception
            弹出错误提示(ex)
        End Try
    End Sub

    Private Sub Button1打印表单_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1打印表单.Click
        Try
            Dim mForm2 As New Form2_打印出入库客户方式2
            mForm2.Text = "打印盘点单"
            ' The print query comes from sqlstrinventoryAllstr, not from sql查询语句_盘点, and uses the
            ' stock-in document template.
            mForm2.sql语句 = sqlstrinventoryAllstr
            mForm2.模板路径 = 运行所在目录 & "/模板文件/库存入库单.doc"
            mForm2.ShowDialog()
        Catch ex As Exception
            弹出错误提示(ex)
        End Try
    End Sub

    Private Sub Button1盘点导出Execl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1盘点导出Execl.Click
        Try
            将DGV中内容转化为Excel(DataGridView1库存盘点, DataGridView1库存盘点合计)
        Catch ex As Exception
            弹出错误提示(ex)
        End Try
    End Sub

    Private Sub Button2入库打印DGV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2入库打印DGV.Click
        Try
            Dim mForm2 As New Form2_打印出入库客户方式2
            ' The tab chooses both the query and the template; if neither tab is selected, the
            ' dialog opens with neither set.
            If TabControl1入库选项卡.SelectedTab Is TabPage1按客户方式查看 Then
                mForm2.sql语句 = 入库信息SQL
                mForm2.模板路径 = 运行所在目录 & "/模板文件/入库单_客户方式01.doc"
            End If
            If TabControl1入库选项卡.SelectedTab Is TabPage1按商品方式查看 Then
                mForm2.sql语句 = 入库商品方式_查询语句
                mForm2.模板路径 = 运行所在目录 & "/模板文件/入库单_商品方式01.doc"
            End If

            mForm2.WindowState = Me.WindowState
            mForm2.ShowDialog()
        Catch ex As Exception
            弹出错误提示(ex)
        End Try
    End Sub

End Class
