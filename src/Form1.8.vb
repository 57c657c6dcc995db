' Drives the main window's menu and navigation. Toolbar buttons, labels and pictures open modal
' forms for company, staff, product, supplier and customer data, most of them only after a 判断_用户权限
' check. The inbound and outbound buttons share one tab and one set of grids: they switch headers
' and captions, set the mode value 出入库类型 to 1 or 2, then reload the list through 入库信息. After the
' supplier or customer dialog closes, a shared flag it may have set makes the code jump straight
' to the inbound or outbound view and refresh it. Most handlers catch exceptions and pass them to
' 出错处理.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True by 出仓单_Click just before it calls Button1出库信息_Click.
    ''' </summary>
    Private 出仓_初始加载 As Boolean
    ''' <summary>
    ''' Holds the Text of whichever of Button1入库信息 or Button1出库信息 was opened last.
    ''' </summary>
    Private 菜单按钮前一天 As String
    ' The in/out mode field 出入库模式 (src/Form1.2.vb), which 新增入库, delete and the lists read.
    Private Property 出入库类型 As Integer
        Get
            Return 出入库模式
        End Get
        Set(value As Integer)
            出入库模式 = value
        End Set
    End Property

#Region "库存盘点合计宽度处理"
    ''' <summary>
    ''' Finds out whether the stocktake grid shows scroll bars by comparing its fully displayed row
    ''' and column counts with its totals, then clears the selection of row 0 in the totals grid.
    ''' </summary>
    Public Sub 盘点合计宽度()
        Try
            Dim 纵向滚动条可见 As Boolean = False
            Dim 横向滚动条可见 As Boolean = False
            '------滚动条可见分析处理---------------------
            If DataGridView1库存盘点.DisplayedRowCount(False) = DataGridView1库存盘点.RowCount Then 纵向滚动条可见 = False Else 纵向滚动条可见 = True
            ' If every row is fully displayed there is no vertical bar and the width stays 0,
            ' otherwise it is 19.
            Dim 纵向滚动条宽度 As Integer = 0 '滚动条宽度校正 s1
            If 纵向滚动条可见 = True Then 纵向滚动条宽度 = 19
            '-----------
            If DataGridView1库存盘点.DisplayedColumnCount(False) = DataGridView1库存盘点.ColumnCount Then 横向滚动条可见 = False Else 横向滚动条可见 = True
            ' Height is 25 without a horizontal bar and 43 with one, which is 18 more.
            Dim 横向滚动条高度 As Integer = 25
            If 横向滚动条可见 = True Then
                横向滚动条高度 = 43
            End If

            '---------------------------------------------
            DataGridView1库存盘点合计.Rows(0).Selected = False
        Catch ex As Exception
            Call 出错处理(ex)
        End Try
    End Sub
#End Region

#Region "入库图表合并表格同步滚动"
    Private Sub DataGridView1入库_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView1入库.Scroll
        Try
            ' Keeps the totals grid scrolled to the same horizontal offset, so each total stays
            ' under its column.
            DataGridView1入库合计.HorizontalScrollingOffset = DataGridView1入库.HorizontalScrollingOffset
        Catch ex As Exception
            Call 出错处理(ex)
        End Try

    End Sub

    Private Sub DataGridView1入库_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles DataGridView1入库.ColumnWidthChanged
        Try
            ' Copies the new width to the column at the same index in the totals grid, so both
            ' grids need matching column order. If the changed column is not a text box column,
            ' CType throws and the error goes to 出错处理.
            DataGridView1入库合计.Columns(CType(e.Column, DataGridViewTextBoxColumn).Index).Width = CType(e.Column, DataGridViewTextBoxColumn).Width
        Catch ex As Exception
            Call 出错处理(ex)
        End Try
    End Sub
#End Region

#Region "菜单按钮开始"

#Region "公司资料"
    ''' <summary>
    ''' Opens the company details dialog, like the 公司信息 branch of 产品分类_Click.
    ''' </summary>
    Private Sub 公司信息_Click(sender As Object, e As EventArgs) Handles Label1公司名称.Click
        Try
            If 判断_用户权限(0, _窗体列表_公司资料) = False Then Exit Sub
            Dim tmp As 公司资料
            tmp = New 公司资料
            tmp.ShowDialog()
        Catch ex As Exception
            Call 出错处理(ex)
        End Try
    End Sub
#End Region

#Region "产品分类"
    ''' <summary>
    ''' One handler serves four toolbar buttons. The branch is chosen by a substring of the trimmed
    ''' button caption, not by the sender, so changing a caption changes the branch. The button is
    ''' highlighted before the permission check, so it stays highlighted even when access is denied.
    ''' </summary>
    Private Sub 产品分类_Click(sender As Object, e As EventArgs) Handles ToolStripButton1员工管理.Click, ToolStripButton1公司信息.Click, ToolStripButton1产品分类.Click, ToolStripButton1利润分析.Click
        Try
            Dim 按钮文本 As String = CType(sender, ToolStripButton).Text.Trim
            If 按钮文本.Contains("员工管理") Then
                改变菜单按钮背景(ToolStripButton1员工管理)
                If 判断_用户权限(0, _窗体列表_员工信息) = False Then Exit Sub
                Dim tmp As 员工信息
                tmp = New 员工信息
                ' Sizes the dialog to match the main form and copies its window state.
                tmp.Width = Me.Width : tmp.Height = Me.Height : tmp.WindowState = Me.WindowState
                tmp.ShowDialog()

            ElseIf 按钮文本.Contains("公司信息") Then
                改变菜单按钮背景(ToolStripButton1公司信息)
                Try
                    If 判断_用户权限(0, _窗体列表_公司资料) = False Then Exit Sub
                    Dim tmp As 公司资料
                    tmp = New 公司资料
                    tmp.ShowDialog()
                Catch ex As Exception
                    Call 出错处理(ex)
                End Try
            ElseIf 按钮文本.Contains("产品分类") Then
                改变菜单按钮背景(ToolStripButton1产品分类)

                Try
                    If 判断_用户权限(0, _窗体列表_产品分类) = False Then Exit Sub
                    Dim tmp As 产品分类
                    tmp = New 产品分类
                    tmp.ShowDialog()
                Catch ex As Exception
                    Call 出错处理(ex)
                End Try

            ElseIf 按钮文本.Contains("利润分析") Then
                改变菜单按钮背景(ToolStripButton1利润分析)

                Try
                    ' Profit analysis is gated by the user level rather than a 判断_用户权限 check.
                    ' Level "0" cannot open it.
                    If 用户级别 = "0" Then Exit Sub
                    Dim Form_利润分析窗体 As Form_利润分析
                    Form_利润分析窗体 = New Form_利润分析
                    Form_利润分析窗体.Width = Me.Width : Form_利润分析窗体.Height = Me.Height : Form_利润分析窗体.WindowState = Me.WindowState
                    Form_利润分析窗体.ShowDialog()
                Catch ex As Exception
                    Call 出错处理(ex)
                End Try

            End If


        Catch ex As Exception
            Call 出错处理(ex)
        End Try

    End Sub
#End Region

#Region "供应商"
    ''' <summary>
    ''' After the supplier dialog closes, a set 供应商_向入库发送消息 flag switches the form to the inbound
    ''' view, clears the flag and refreshes.
    ''' </summary>
    Private Sub 供应商_Click(sender As Object, e As EventArgs) Handles Label15.Click, PictureBox1主页图_供应商.Click, ToolStripButton1供应商.Click
        Try
            改变菜单按钮背景(ToolStripButton1供应商)
            If 判断_用户权限(0, _窗体列表_供应商管理) = False Then Exit Sub
            Dim tmp_供应商管理 As 供应商
            tmp_供应商管理 = New 供应商
            tmp_供应商管理.Width = Me.Width : tmp_供应商管理.Height = Me.Height : tmp_供应商管理.WindowState = Me.WindowState
            tmp_供应商管理.ShowDialog()

            If 供应商_向入库发送消息 = True Then
                ' Runs while the flag is still True, so Button1入库信息_Click keeps the current search
                ' field text instead of resetting it to 供应商名称.
                Call 入库单_Click(ToolStripButton1入库单, Nothing)
                供应商_向入库发送消息 = False
                ToolStripButton1刷新_Click(Nothing, Nothing)
            End If


        Catch ex As Exception
            Call 出错处理(ex)
        End Try


    End Sub
#End Region

#Region "客户中心"
    ''' <summary>
    ''' Reuses the supplier form under the supplier permission, switched into customer mode by the
    ''' settings below.
    ''' </summary>
    Private Sub 客户中心_Click(sender As Object, e As EventArgs) Handles Label16.Click, ToolStripButton1客户中心.Click, PictureBox4.Click
        Try


            改变菜单按钮背景(ToolStripButton1客户中心)
            If 判断_用户权限(0, _窗体列表_供应商管理) = False Then Exit Sub
            Dim tmp_供应商管理 As 供应商
            tmp_供应商管理 = New 供应商
            ' 标记 = 1, the caption texts and the search box Tag turn the supplier form into the
            ' customer centre.
            tmp_供应商管理.Width = Me.Width : tmp_供应商管理.Height = Me.Height : tmp_供应商管理.Text = "客户中心" : tmp_供应商管理.标记 = 1 : tmp_供应商管理.标记文字 = "添加新客户" : tmp_供应商管理.TextBox1搜索名称.Tag = "客户名称" : tmp_供应商管理.Button1添加新供应商.Text = "添加新客户"
            tmp_供应商管理.WindowState = Me.WindowState
            tmp_供应商管理.ShowDialog()

            ' The flag is cleared only after 出仓单_Click, so Button1出库信息_Click leaves the search
            ' field text unchanged.
            If 客户中心_向出仓发送消息 = True Then
                Call 出仓单_Click(ToolStripButton1出仓单, Nothing)
                客户中心_向出仓发送消息 = False
                ToolStripButton1刷新_Click(Nothing, Nothing)
            End If


        Catch ex As Exception
            Call 出错处理(ex)
        End Try

    End Sub
#End Region

#Region "入库"
    Private Sub 入库单_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click, PictureBox1主页图_箭头1.Click, ToolStripButton1入库单.Click
        Try
            改变菜单按钮背景(ToolStripButton1入库单)
            Try

                ' When access is denied, Exit Sub leaves the handler, and the toolbar button is
                ' still highlighted.
                If 判断_用户权限(0, _窗体列表_入库管理) = False Then Exit Sub
                Button1入库信息.Visible = True
                Call Button1入库信息_Click(Nothing, Nothing)
                ' A counter under 用户权限/上次编号 starts at "0" when the stored value is empty. While it
                ' is below 8, each open calls 设置单行信息 and saves the count plus one. For example, a
                ' stored 7 becomes 8, and later opens skip the call. A non-numeric value makes
                ' CType throw into the inner catch.
                Dim 上次编号 As String = "0"
                If 读取单行信息("用户权限", "上次编号", "", 路径用户权限).ToString <> "" Then 上次编号 = 读取单行信息("用户权限", "上次编号", "", 路径用户权限).ToString
                If CType(上次编号, Double) < 8 Then
                    设置单行信息("入库单用权限", Button2入库_新增入库)
                    保存单行信息("用户权限", "上次编号", CType(上次编号, Double) + 1, 路径用户权限)
                End If

            Catch ex As Exception
                Call 出错处理(ex)
            End Try


        Catch ex As Exception
            Call 出错处理(ex)
        End Try

    End Sub

#Region "入库信息"
    Private Sub Button1入库信息_Click(sender As Object, e As EventArgs) Handles Button1入库信息.Click
        Try
            ' Moves the close picture onto the active navigation button.
            PictureBox1入库信息关闭.Parent = Button1入库信息
            PictureBox1入库信息关闭.Visible = True
            菜单按钮前一天 = Button1入库信息.Text

            Call 设置导航背景标识()
            Button1入库信息.BackgroundImage = My.Resources.窗体标题白
            ' Selecting fails when the page is no longer in TabControl1, so the catch adds it back
            ' and selects it again.
            Try
                TabControl1.SelectTab(TabPage1商品入库信息)
            Catch ex As Exception
                TabControl1.TabPages.Add(TabPage1商品入库信息)
                TabControl1.SelectTab(TabPage1商品入库信息)
            End Try
            If 供应商_向入库发送消息 = False Then TextBox1入库_查询条件.Text = "供应商名称"
            Try
                ' The empty catch ignores a missing column.
                DataGridView1入库.Columns("入库数量列").HeaderCell.Value = "入库数量"
            Catch ex As Exception

            End Try
            Call 出入库搜索分类()
            出入库类型 = 1
            DataGridView1入库.Columns("入库日期列").HeaderText = "供应商"
            DataGridView1入库商品列表.Columns("产品名称列").HeaderText = "供应商"
            ' The mode must be set first, because the key is built from it, here "入库1".
            Call 入库信息("入库" & 出入库类型)

            Button2入库_当天入库.Text = "当天入库"
            Button2入库_本周入库.Text = "本周入库"
            Button2入库_本月入库.Text = "本月入库"
            Button2入库_本季入库.Text = "本季入库"
            Button2入库_新增入库.Text = "新增入库"
            Button2入库_新增入库.Visible = True
            Call 入库合计宽度()

        Catch ex As Exception
            Call 出错处理(ex)
        End Try

    End Sub
#End Region


    ''' <summary>
    ''' Resets the category combo to a single entry with value "0", captioned through
    ''' SelectIndexChanged_T. Any exception is silently ignored.
    ''' </summary>
    Public Sub 出入库搜索分类()
        Try
            ComboBox1出入库分类商品方式.Items.Clear()
            ComboBox1出入库分类商品方式.Items.Add(New ListItemTextValue("", "0"))
            SelectIndexChanged_T(ComboBox1出入库分类商品方式, 0, "所有分类")
            ComboBox1出入库分类商品方式.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "产品"
    Private Sub 商品管理_Click(sender As Object, e As EventArgs) Handles PictureBox1主页图_公司名称.Click, ToolStripButton1商品.Click
        Try
            改变菜单按钮背景(ToolStripButton1商品)
            If 判断_用户权限(0, _窗体列表_产品信息) = False Then Exit Sub
            Dim 产品选择窗体 As 产品选择
            产品选择窗体 = New 产品选择
            产品选择窗体.Width = Me.Width : 产品选择窗体.Height = Me.Height : 产品选择窗体.WindowState = Me.WindowState
            产品选择窗体.ShowDialog()
        Catch ex As Exception
            Call 出错处理(ex)
        End Try

    End Sub
#End Region

#Region "出仓单"
    Private Sub 出仓单_Click(sender As Object, e As EventArgs) Handles ToolStripButton1出仓单.Click, PictureBox2.Click, PictureBox3.Click
        Try
            改变菜单按钮背景(ToolStripButton1出仓单)
            Try
                ' If access is denied, the outbound view is not opened and the flag below stays
                ' unchanged.
                If 判断_用户权限(0, _窗体列表_出仓管理) = False Then Exit Sub
                Button1出库信息.Visible = True
                出仓_初始加载 = True
                Call Button1出库信息_Click(Nothing, Nothing)
                Dim 上次编号 As String = "0"
                If 读取单行信息("用户权限", "上次编号", "", 路径用户权限).ToString <> "" Then 上次编号 = 读取单行信息("用户权限", "上次编号", "", 路径用户权限).ToString
                ' Uses the same 上次编号 key as the inbound handler, so opens of both views add to one
                ' shared count. It still targets Button2入库_新增入库, under the name 出单单用权限.
                If CType(上次编号, Double) < 8 Then
                    设置单行信息("出单单用权限", Button2入库_新增入库)
                    保存单行信息("用户权限", "上次编号", CType(上次编号, Double) + 1, 路径用户权限)
                End If

            Catch ex As Exception
                Call 出错处理(ex)
            End Try

        Catch ex As Exception
            Call 出错处理(ex)
        End Try
    End Sub

#Region "出库信息"
    ''' <summary>
    ''' Mirrors Button1入库信息_Click for outbound mode 2, but here the tab is selected before the
    ''' navigation backgrounds are reset.
    ''' </summary>
    Private Sub Button1出库信息_Click(sender As Object, e As EventArgs) Handles Button1出库信息.Click
        Try
            PictureBox1入库信息关闭.Parent = Button1出库信息
            PictureBox1入库信息关闭.Visible = True
            菜单按钮前一天 = Button1出库信息.Text
            Try
                TabControl1.SelectTab(TabPage1商品入库信息)
            Catch ex As Exception
                TabControl1.TabPages.Add(TabPage1商品入库信息)
                TabControl1.SelectTab(TabPage1商品入库信息)
            End Try
            Call 设置导航背景标识()
            Button1出库信息.BackgroundImage = My.Resources.窗体标题白
            If 客户中心_向出仓发送消息 = False Then TextBox1入库_查询条件.Text = "客户名称"
            Try
                ' Outbound reuses the inbound grid and only renames its quantity header.
                DataGridView1入库.Columns("入库数量列").HeaderCell.Value = "出仓数量"
            Catch ex As Exception

            End Try

            Call 出入库搜索分类()
            出入库类型 = 2
            DataGridView1入库.Columns("入库日期列").HeaderText = "客户"
            DataGridView1入库商品列表.Columns("产品名称列").HeaderText = "客户"
            ' Loads the list with the key "入库2".
            Call 入库信息("入库" & 出入库类型)

            Button2入库_当天入库.Text = "当天出仓"
            Button2入库_本周入库.Text = "本周出仓"
            Button2入库_本月入库.Text = "本月出仓"
            Button2入库_本季入库.Text = "本季出仓"
            ' The shared buttons keep their inbound names and only their captions change.
            Button2入库_新增入库.Text = "新增出仓"
            Button2入库_新增入库.Visible = True
            Call 入库合计宽度()
        Catch ex As Exception
            Call 出错处理(ex)
        End Try

    End Sub
#End Region

#End Region

#Region "设置导航背景标识"
    ''' <summary>
    ''' Resets all six navigation buttons to the plain background. Callers then mark the active one
    ''' with 窗体标题白.
    ''' </summary>
    Public Sub 设置导航背景标识()
        Button2系统功能导航.BackgroundImage = My.Resources.底层长方形背景
        Button1出库信息.BackgroundImage = My.Resources.底层长方形背景
        Button1入库信息.BackgroundImage = My.Resources.底层长方形背景
        Button1进出汇总.BackgroundImage = My.Resources.底层长方形背景
        Button1库存报警.BackgroundImage = My.Resources.底层长方形背景
        Button1库存盘点.BackgroundImage = My.Resources.底层长方形背景
    End Sub
#End Region

#End Region

End Class
