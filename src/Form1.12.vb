' Handlers for the stock-in/stock-out screen of the main form, kept as one part of Form1. A shared
' mode field, 出入库模式 (0 for the summary view, 1 and 2 for the two order kinds), chooses the
' permission lists, the suffix of the query key passed to 入库信息 and which buttons show. The left
' navigation buttons share one close picture box and an active-button marker, y7opjk3LSR, which
' the click, hover and close handlers all read and update. Deletion runs on a separate thread
' after a confirmation box.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Web
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Reloads the grid for the current month or quarter. The key is built from a prefix, the
    ''' period letter, today's unpadded year-month-day, "日" and a mode suffix. For example, with
    ''' mode 2, the quarter button and the stored default matching the config value, the key is
    ''' "本季入库" &amp; Y-M-D &amp; "日_2". If the two values differ, the prefix is "本机本" instead.
    ''' </summary>
    Private Sub Button2入库_本月入库_Click(ByVal e As Object, ByVal o As EventArgs) Handles Button2入库_本月入库.Click, Button2入库_本季入库.Click
        Try
            ' Mode 0 adds no suffix, so the summary view gets a bare key, matching the 入库信息("")
            ' call made when that view opens.
            Dim 时间参数 As String
            时间参数 = ""
            If 出入库模式 = 0 Then
                时间参数 = ""
            Else
                时间参数 = "_" & 出入库模式
            End If
            Dim 方式 As String : 方式 = ""
            ' Any sender other than the month button is treated as the quarter button.
            If e Is Button2入库_本月入库 Then
                方式 = "月"
            Else
                方式 = "季"
            End If
            ' The two tab checks are separate Ifs, so if neither tab is selected nothing reloads.
            If TabControl1入库选项卡.SelectedTab Is TabPage1按客户方式查看 Then
                If 全局变量.默认入库时间 = ViewTextFx("入库时间", 配置文件路径("基础数据设置")) Then
                    入库信息("本" & 方式 & "入库" & Now.Year & "-" & Now.Month & "-" & Now.Day & "日" & 时间参数)
                Else
                    入库信息("本机本" & 方式 & "入库" & Now.Year & "-" & Now.Month & "-" & Now.Day & "日" & 时间参数)
                End If
            End If
            If TabControl1入库选项卡.SelectedTab Is TabPage1按商品方式查看 Then
                Dim 时间 As String : 时间 = ""
                If 全局变量.默认入库时间 = ViewTextFx("入库时间", 配置文件路径("基础数据设置")) Then
                    时间 = "本" & 方式 & "入库" & Now.Year & "-" & Now.Month & "-" & Now.Day & "日"
                Else
                    时间 = "本机本" & 方式 & "入库" & Now.Year & "-" & Now.Month & "-" & Now.Day & "日"
                End If
                入库信息商品方式(时间 & 时间参数)
            End If

        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a new order form for the current mode and refreshes the list only when the form
    ''' returns OK.
    ''' </summary>
    Private Sub Button2入库_新增入库_Click(ByVal e As Object, ByVal o As EventArgs) Handles Button2入库_新增入库.Click
        Try
            ' Mode 1 checks the stock-in permission list and mode 2 the stock-out list, at level
            ' 1. Mode 0 checks nothing, but the summary view hides this button.
            If 出入库模式 = 1 Then
                If 检查权限(1, 入库单权限) = False Then Exit Sub
            End If
            If 出入库模式 = 2 Then
                If 检查权限(1, 出库单权限) = False Then Exit Sub
            End If
            ' The dialog copies this form's size and window state, and its 状态 takes the mode so
            ' that it knows which kind of order to create.
            Dim 入库单窗体 As New 入库单
            入库单窗体.Width = Width
            入库单窗体.Height = Height
            入库单窗体.状态 = 出入库模式
            入库单窗体.WindowState = Me.WindowState
            Dim e2 As DialogResult = 入库单窗体.ShowDialog()  '窗体分为模态、非模态两类。ShowDialog()方法为模态。小结：初步来说，两者区别在于“A程序能否操作B程序”。
            入库单窗体.Dispose()
            If e2 = Windows.Forms.DialogResult.OK Then
                入库信息("_" & 出入库模式)
            End If

        Catch ex As Exception
        错误处理(ex)
        End Try
    End Sub


    ''' <summary>
    ''' The close box is moved onto whichever navigation button is active, so its parent's Text
    ''' tells which view is being closed. That button is hidden and another view is opened in its
    ''' place.
    ''' </summary>
    Private Sub PictureBox1入库信息关闭_Click(ByVal e As Object, ByVal o As EventArgs) Handles PictureBox1入库信息关闭.Click
        Try
            Dim 父控件 As String
            父控件 = PictureBox1入库信息关闭.Parent.Text
            ' The button for the stock-in list has the caption "客户列表", so that caption is what
            ' gets matched here.
            If 父控件 = "客户列表" Then
                Button1入库信息.Visible = False
                PictureBox1入库信息关闭.Visible = False
                Button1入库信息_Click(Nothing, Nothing)
            ElseIf 父控件 = "出库信息" Then
                Button1出库信息.Visible = False
                PictureBox1入库信息关闭.Visible = False
                If Button1入库信息.Visible = False Then
                    Button1入库信息_Click(Nothing, Nothing)
                Else
                    Button1出库信息_Click(Nothing, Nothing)
                End If
            ElseIf 父控件 = "进出汇总" Then
                Button1进出汇总.Visible = False
                PictureBox1入库信息关闭.Visible = False
                If Button1出库信息.Visible = True Then
                    Button1出库信息_Click(Nothing, Nothing)
                Else
                    If Button1入库信息.Visible = False Then
                        Button1入库信息_Click(Nothing, Nothing)
                    Else
                        Button1出库信息_Click(Nothing, Nothing)
                    End If
                End If
            ElseIf 父控件 = "库存报警" Then
                Button1库存报警.Visible = False
                PictureBox1入库信息关闭.Visible = False

                ' For the last two views the fallback order is summary first, then stock-out, then
                ' the final check on whether the stock-in button is hidden.
                If Button1进出汇总.Visible = True Then
                    Button1进出汇总_Click(Nothing, Nothing)
                Else
                    If Button1出库信息.Visible = True Then
                        Button1出库信息_Click(Nothing, Nothing)
                    Else
                        If Button1入库信息.Visible = False Then
                            Button1入库信息_Click(Nothing, Nothing)
                        Else
                            Button1出库信息_Click(Nothing, Nothing)
                        End If
                    End If
                End If
            ElseIf 父控件 = "库存盘点" Then
                Button1库存盘点.Visible = False
                PictureBox1入库信息关闭.Visible = False

                If Button1进出汇总.Visible = True Then
                    Button1进出汇总_Click(Nothing, Nothing)
                Else
                    If Button1出库信息.Visible = True Then
                        Button1出库信息_Click(Nothing, Nothing)
                    Else
                        If Button1入库信息.Visible = False Then
                            Button1入库信息_Click(Nothing, Nothing)
                        Else
                            Button1出库信息_Click(Nothing, Nothing)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Highlights a navigation button on hover. Only three of the five hooked buttons have a branch
    ''' here, so hovering over the alarm and stocktaking buttons changes nothing. A sender that is
    ''' not a Button fails the cast and goes to 错误处理.
    ''' </summary>
    Private Sub 左侧导航_鼠标移动_MouseEnter(ByVal e As Object, ByVal o As EventArgs) Handles Button1入库信息.MouseEnter, Button1出库信息.MouseEnter, Button1进出汇总.MouseEnter, Button1库存报警.MouseEnter, Button1库存盘点.MouseEnter
        Try
            Dim 按钮名 As String
            按钮名 = CType(e, Button).Text
            If 按钮名 = "客户列表" Then
                Button1入库信息.BackgroundImage = My.Resources.导航按钮_选中
            ElseIf 按钮名 = "出库信息" Then
                Button1出库信息.BackgroundImage = My.Resources.导航按钮_选中
            ElseIf 按钮名 = "进出汇总" Then
                Button1进出汇总.BackgroundImage = My.Resources.导航按钮_选中
            End If
        Catch ex As Exception
        错误处理(ex)
        End Try

    End Sub

    Private Sub 左侧导航_鼠标移动_MouseLeave(ByVal e As Object, ByVal o As EventArgs) Handles Button1入库信息.MouseLeave, Button1出库信息.MouseLeave, Button1进出汇总.MouseLeave, Button1库存报警.MouseLeave, Button1库存盘点.MouseLeave
        Try
            Dim 按钮名 As String
            ' The active button keeps its highlight: its caption matches the stored marker, so its
            ' background is not reset.
            If y7opjk3LSR = CType(e, Button).Text Then
                Exit Sub
            End If
            按钮名 = CType(e, Button).Text
            If 按钮名 = "客户列表" Then
                Button1入库信息.BackgroundImage = My.Resources.导航按钮_默认
            ElseIf 按钮名 = "出库信息" Then
                Button1出库信息.BackgroundImage = My.Resources.导航按钮_默认
            ElseIf 按钮名 = "进出汇总" Then
                Button1进出汇总.BackgroundImage = My.Resources.导航按钮_默认
            End If
        Catch ex As Exception
        错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The inner Try catches errors after the menu background has already changed, so a failing
    ''' permission check or view switch still leaves the button styled.
    ''' </summary>
    Private Sub ToolStripButton1进出汇总_Click(ByVal e As Object, ByVal o As EventArgs) Handles ToolStripButton1进出汇总.Click
        Try
            改变菜单按钮背景(Me.ToolStripButton1进出汇总)
            Try
                If 检查权限(0, 进出帐汇总权限) = False Then Exit Sub
                ' The flag is set before the navigation button is shown and clicked.
                YQwpn7Zqr8 = True
                Button1进出汇总.Visible = True
                Button1进出汇总_Click(Nothing, Nothing)
            Catch ex As Exception
            错误处理(ex)
            End Try
        Catch ex As Exception
        错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switches to the in/out summary view: it marks this button active, reuses the stock-in grid
    ''' with relabelled columns and loads it with an empty key.
    ''' </summary>
    Private Sub Button1进出汇总_Click(ByVal e As Object, ByVal o As EventArgs) Handles Button1进出汇总.Click
        Try
            PictureBox1入库信息关闭.Parent = Button1进出汇总
            PictureBox1入库信息关闭.Visible = True
            y7opjk3LSR = Button1进出汇总.Text
            设置导航背景标识()
            Button1进出汇总.BackgroundImage = My.Resources.导航按钮_选中
            ' If the tab page cannot be selected, it is added back to the TabControl and selected
            ' again.
            Try
                TabControl1.SelectTab(TabPage1商品入库信息)
            Catch ex As Exception
                TabControl1.TabPages.Add(TabPage1商品入库信息)
                TabControl1.SelectTab(TabPage1商品入库信息)
            End Try
            TextBox1入库_查询条件.Text = "商品名称/商品条码"
            Try
                ' A missing column here is ignored, so the rest of the view setup still runs.
                DataGridView1入库.Columns("物品名称").HeaderCell.Value = "客户名称" '列标题 "物品名称" 
            Catch ex As Exception
            End Try
            出入库搜索分类()
            出入库模式 = 0
            PictureBox1进度条.Parent = TabPage1商品入库信息
            PictureBox1进度条.Visible = True
            PictureBox1进度条.BringToFront()
            ' Centres the progress image horizontally and places it 80 pixels above the vertical
            ' centre. For a 1000×700 form and a 200-pixel image, the location is (400, 270).
            PictureBox1进度条.Location = New Point(CInt(Width / 2 - PictureBox1进度条.Width / 2), CInt(Height / 2 - 80))
            DataGridView1入库.Columns("仓位").HeaderText = "类别"
            DataGridView1入库商品列表.Columns("原名称").HeaderText = "类别"
            入库信息("")
            Button2入库_本周入库.Text = "本周入库"
            Button2入库_本月入库.Text = "本月入库"
            ' Adding orders is hidden in this view, since mode 0 has no order form permission.
            Button2入库_新增入库.Visible = False
            入库合计宽度()
        Catch ex As Exception
        错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reuses the double-click detail handler, passing no sender or arguments.
    ''' </summary>
    Private Sub 查看订单详细ToolStripMenuItem_Click(ByVal e As Object, ByVal o As EventArgs) Handles 查看订单详细ToolStripMenuItem.Click
        Try
            出库详细窗体_双击(Nothing, Nothing)
        Catch ex As Exception
        错误处理(ex)
        End Try
    End Sub

    Private Sub 删除选中订单ToolStripMenuItem_Click(ByVal e As Object, ByVal o As EventArgs) Handles 删除选中订单ToolStripMenuItem.Click
        Try
            If 出入库模式 = 1 Then
                ' Deleting needs permission level 3 on the list that belongs to the mode. Mode 0
                ' checks nothing here.
                If 检查权限(3, 入库单权限) = False Then Exit Sub
            End If
            If 出入库模式 = 2 Then
                If 检查权限(3, 出库单权限) = False Then Exit Sub
            End If
            Dim 状态 As String = ""
            If 出入库模式 = 1 Then
                状态 = "入库"
            End If
            If 出入库模式 = 2 Then
                状态 = "出库"
            End If
            If MsgBox("请问确定要删除选中的订单记录吗?", MsgBoxStyle.YesNo, "问题") = MsgBoxResult.Yes Then
                ' The deletion runs on a new thread and this handler returns at once; exceptions
                ' raised on that thread are not caught by this Try block.
                Dim _thread As System.Threading.Thread = New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf 删除选中订单线程)) '线程委托
                _thread.Start()
            End If
        Catch ex As Exception
        错误处理(ex)
        End Try
    End Sub

End Class
