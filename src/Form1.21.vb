' Handles events of the main window: clicks that open modal dialogs, Enter-key shortcuts that
' reuse search handlers, a web page check that feeds 更新, and two timer-driven background checks.
' The dongle check runs on two timers that hand control to each other. Timer验证加密锁 polls RY3_Find,
' and on failure it stops itself and starts Timer未检测到加密锁提示. That timer warns the user, restarts
' polling and counts failures in 加密锁失败次数. The print handler stores the document kind and query in
' fields before passing both to the print form, and Timer1商品过期 fires once to list products nearing
' expiry.
Imports System.Data.OleDb
Imports System.Web

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parameter list mirrors one product row: identity, category, spec, stock, alarm level, unit,
    ''' prices, barcode and remark.
    ''' </summary>
    Private Delegate Sub 打印入库单DELEGATE(ByVal ID As Integer, ByVal 编码 As String, ByVal 名称 As String, ByVal 助记码 As String, ByVal 分类 As String, _
                                ByVal 规格 As String, ByVal 库存 As String, ByVal 报警数 As String, ByVal 单位 As String, _
                                ByVal 单价 As Double, ByVal 出库价 As Double, ByVal 条码 As String, ByVal 备注 As String)
    ''' <summary>
    ''' Extends the first signature with last month's stock, this month's outbound and inbound, a
    ''' stock subtotal and six custom text fields.
    ''' </summary>
    Private Delegate Sub 打印入库单2Delegate(ByVal ID As Integer, ByVal 编码 As String, ByVal 名称 As String, ByVal 助记码 As String, ByVal 分类 As String, _
                            ByVal 规格 As String, ByVal 上月库存 As String, ByVal 本月出库 As String, ByVal 本月入库 As String, _
                            ByVal 库存 As String, ByVal 报警数 As String, ByVal 单位 As String, _
                            ByVal 单价 As Double, ByVal 出库价 As Double, ByVal 库存小计 As Double, _
                            ByVal 条码 As String, ByVal 备注 As String, ByVal 自定义1 As String, ByVal 自定义2 As String, ByVal 自定义3 As String, ByVal 自定义4 As String, ByVal 自定义5 As String, ByVal 自定义6 As String)

    Private 程序正在退出 As Boolean
    ''' <summary>
    ''' Result of the last RY3_Find call; only 0 counts as the dongle being found.
    ''' </summary>
    Private 加密锁返回值 As UInteger
    Private 加密锁数量 As Integer
    Private 加密锁厂商ID As String
    ''' <summary>
    ''' Document kind (1 or 2) of the last print request, copied from 出入库类型.
    ''' </summary>
    Private 当前单据状态 As Integer
    Private 当前打印sql语句 As String
    Private 允许直接关闭 As Boolean
    ''' <summary>
    ''' Counts failed dongle checks since the last success; 检测加密锁 resets it to 0 when a check
    ''' succeeds.
    ''' </summary>
    Private 加密锁失败次数 As Integer

    ''' <summary>
    ''' Saves the navigation setting, then clears the animation flag and hides the three navigation
    ''' images; any failure is dropped without logging.
    ''' </summary>
    Private Sub PictureBox1导航动态蝴蝶_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1导航动态蝴蝶.Click
        Try
            公共模块.保存配置("", "", "", 公共模块.导航设置值)
            公共模块.显示导航动画 = False
            PictureBox1导航动态蝴蝶.Visible = False
            PictureBox1小鸟.Visible = False
            PictureBox1导航背景.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 数据备份到U盘ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 数据备份到U盘ToolStripMenuItem.Click
        Try
            Dim frm As New Form2_备份数据到U盘
            frm.ShowDialog()
        Catch ex As Exception
            公共模块.记录错误(ex)
        End Try
    End Sub

    Private Sub TextBox1入库商品方式搜索条件_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1入库商品方式搜索条件.KeyPress
        Try
            ' ChrW(13) is Enter. The search handler is called with Nothing for sender and e, so it
            ' must not read either argument.
            If e.KeyChar = ChrW(13) Then Button1入库商品方式搜索_Click(Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox1入库_查询条件_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1入库_查询条件.KeyPress
        Try
            If e.KeyChar = ChrW(13) Then 开始查询_Click(Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub WebBrowser1webtj_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1webtj.DocumentCompleted
        Dim 编码 As System.Text.Encoding
        Dim 页面内容 As String
        Dim 读取器 As System.IO.StreamReader
        Try
            ' DocumentCompleted can fire more than once per navigation, so the page is read only
            ' when the whole browser reports Complete.
            If WebBrowser1webtj.ReadyState = WebBrowserReadyState.Complete Then
                编码 = System.Text.Encoding.GetEncoding(WebBrowser1webtj.Document.Encoding)
                读取器 = New System.IO.StreamReader(WebBrowser1webtj.DocumentStream, 编码)
                ' Finally closes the reader even if ReadToEnd throws. The exception then reaches
                ' the outer Catch and is logged.
                Try
                    页面内容 = 读取器.ReadToEnd()
                Finally
                    读取器.Close()
                End Try
                ' Or evaluates both sides, which is fine because ReadToEnd returns an empty
                ' string, not Nothing. Blank pages and pages without the decrypted marker never
                ' reach 更新.
                If 页面内容.Trim() = "" Or Not 页面内容.Contains(公共模块.解密字符串("", 公共模块.获取密钥(""))) Then
                    Exit Sub
                End If
                更新(页面内容)
            End If
        Catch ex As Exception
            公共模块.记录错误(ex)
        End Try
    End Sub

    Private Sub Button1生成库存表_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1生成库存表.Click
        Try
        Catch ex As Exception
            公共模块.记录错误(ex)
        End Try
    End Sub

    Private Sub DateTimePicker1盘点开始时间_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1盘点开始时间.ValueChanged
        Try
            ' Copies only the Checked state to the end picker, not its date.
            DateTimePicker1盘点结束时间.Checked = DateTimePicker1盘点开始时间.Checked
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs from both the menu item and the button. If no row is current, CurrentRow is Nothing and
    ''' the error is logged.
    ''' </summary>
    Private Sub 打印订单及商品信息_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 打印订单及商品信息ToolStripMenuItem.Click, Button1打印当前订单及商品信息.Click
        Dim frm As Form2_打印入库单2
        Try
            frm = New Form2_打印入库单2
            ' The chosen row's document, its lines selected as 入库单 selects them for its own print;
            ' the state is the list's kind (1 inbound, 2 outbound).
            当前单据状态 = 出入库类型
            当前打印sql语句 = "select * from 产品入库单 where 单据ID=" & CInt(DataGridView1入库.CurrentRow.Cells(Column1入库_ID.Index).Value) & "  order by ID asc"
            ' All properties are set before ShowDialog, so the print form has its kind, title,
            ' template and query when it opens. Kinds other than 1 or 2 leave the title unchanged.
            frm.状态 = 当前单据状态
            If 当前单据状态 = 1 Then frm.Text = ""
            If 当前单据状态 = 2 Then frm.Text = ""
            frm.模板路径 = 公共模块.程序路径 & ""
            frm.sql语句 = 当前打印sql语句
            frm.ShowDialog()
        Catch ex As Exception
            公共模块.记录错误(ex)
        End Try
    End Sub

    Private Sub 查看该客户本月出入库商品ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 查看该客户本月出入库商品ToolStripMenuItem.Click
        Try
            Dim 选中单据ID As Integer
            Dim frm As New Form2_出入库商品详细列表
            选中单据ID = CInt(DataGridView1入库.CurrentRow.Cells("").Value.ToString())
            Dim 选中客户名称 As String
            Dim 单据类型 As String = DataGridView1入库.CurrentRow.Cells("").Value.ToString()
            选中客户名称 = DataGridView1入库.CurrentRow.Cells("").Value.ToString()
            frm.单据ID = 选中单据ID
            frm.客户名称 = 选中客户名称
            frm.显示产品图片 = CheckBox1显示产品图片.Checked
            Dim 类型标识 As Integer = 0
            ' The type cell's text picks the flag: a matching value gives 1 and anything else
            ' gives 2.
            If 单据类型 = "" Then
                类型标识 = 1
            Else
                类型标识 = 2
            End If
            frm.标识 = 类型标识
            frm.WindowState = Me.WindowState
            frm.ShowDialog()
        Catch ex As Exception
            公共模块.记录错误(ex)
        End Try
    End Sub

    Private Sub 好用快递单打印软件快递单打印真方便ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 好用快递单打印软件快递单打印真方便ToolStripMenuItem.Click
        公共模块.打开网址("")
    End Sub

    Private Sub Button验证油墨_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button验证油墨.Click
        Try
            开发商代码 = 公共模块.解密字符串(TextBox验证油墨.Text, 公共模块.获取密钥(""))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 检测加密锁(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer验证加密锁.Tick
        Try
            加密锁返回值 = RY3_Find(加密锁厂商ID, 加密锁数量)
            ' On success the failure count restarts, so the process is only ended after a run of
            ' consecutive failures.
            If 加密锁返回值 = 0UI Then
                加密锁失败次数 = 0
                PictureBox加密锁.Visible = True
                ToolStripStatusLabel小狗.Visible = True
            Else
                ' Stops polling while the warning is pending, so only one message box is queued.
                Timer验证加密锁.Enabled = False
                ToolStripStatusLabel小狗.Visible = False
                PictureBox加密锁.Visible = False
                Timer未检测到加密锁提示.Interval = 100
                Timer未检测到加密锁提示.Enabled = True
            End If
        Catch ex As Exception
            公共模块.记录错误(ex)
        End Try
    End Sub

    Private Sub 加密锁未找到报警(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer未检测到加密锁提示.Tick
        Try
            ' Disabled first so this one-shot timer does not fire again while the modal message
            ' box is open.
            Timer未检测到加密锁提示.Enabled = False
            MsgBox(公共模块.解密字符串("", 公共模块.获取密钥("")), MsgBoxStyle.OkOnly)
            Timer验证加密锁.Enabled = True
            ' After the first failure, polling continues every 5 seconds. Before that it uses the
            ' timer's configured interval.
            Timer验证加密锁.Interval = 5000
            加密锁失败次数 += 1
            ' Example: the count goes 1, 2 … 11 over eleven consecutive warnings, and on the
            ' eleventh (11 > 10) the process is killed. Kill ends it at once, with no further code
            ' in this handler.
            If 加密锁失败次数 > 10 Then
                允许直接关闭 = True
                程序正在退出 = True
                Process.GetCurrentProcess().Kill()
            End If
        Catch ex As Exception
            公共模块.记录错误(ex)
        End Try
    End Sub

    Private Sub 订单合并ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 订单合并ToolStripMenuItem.Click
        Try
            Dim frm As New Form2_订单合并
            frm.Width = Me.Width
            frm.Height = Me.Height
            frm.WindowState = Me.WindowState
            frm.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 即将过期商品ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 即将过期商品ToolStripMenuItem.Click
        Try
            改变菜单按钮背景(ToolStripButton1商品)
            If Not 公共模块.检查权限(0, 公共模块.当前用户权限) Then
                Exit Sub
            End If
            ' Turns the product picker into a read-only expiring-goods list by hiding add, import
            ' and combine buttons and disabling search and category filtering.
            Dim frm As New 产品选择
            frm.查询即将过期商品 = True
            frm.Text = ""
            frm.Button1添加新产品.Visible = False
            frm.Button1EXCEL批量导入商品.Visible = False
            frm.Button1EXCEL批量导入库存.Visible = False
            frm.Button1商品组合.Visible = False
            frm.Button1确定搜索.Enabled = False
            frm.修改选中商品ToolStripMenuItem.Visible = False
            frm.ComboBox1搜索分类.Enabled = False
            frm.Width = Me.Width
            frm.Height = Me.Height
            frm.WindowState = Me.WindowState
            frm.ShowDialog()
        Catch ex As Exception
            公共模块.记录错误(ex)
        End Try
    End Sub

    Private Sub 检查即将过期商品(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1商品过期.Tick
        Dim 过期数据 As DataTable
        Dim 查询条件 As String
        Dim frm As Form2_即将过期商品
        Try
            ' Turned off first, so the check runs once per enable, even when permission fails or
            ' the query throws.
            Timer1商品过期.Enabled = False
            If Not 公共模块.检查权限(0, 公共模块.当前用户权限) Then
                Exit Sub
            End If
            查询条件 = "" & 公共模块.日期分隔符 & DateTime.Now.ToString("") & 公共模块.日期分隔符 & ""
            ' The date literal is wrapped in 日期分隔符. One database type gets a different condition
            ' text.
            If 数据库模块.数据库类型 = "" Then
                查询条件 = "" & 公共模块.日期分隔符 & DateTime.Now.ToString("") & 公共模块.日期分隔符 & ""
            End If
            过期数据 = 数据库模块.查询数据表("" & 查询条件 & "")
            If 过期数据.Rows.Count > 0 Then
                frm = New Form2_即将过期商品
                ' Auto columns are off, so only the three designer columns are shown, each bound
                ' by DataPropertyName.
                frm.DataGridView1.AutoGenerateColumns = False
                frm.Column1过期时间.DataPropertyName = ""
                frm.Column1商品ID.DataPropertyName = ""
                frm.Column1产品名称.DataPropertyName = ""
                frm.DataGridView1.DataSource = 过期数据
                ' Opened with Show rather than ShowDialog, so the main form stays usable while the
                ' list is open.
                frm.Show()
            End If
        Catch ex As Exception
            公共模块.记录错误(ex)
        End Try
    End Sub

End Class
