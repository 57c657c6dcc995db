Imports System.Data.SqlClient
Public Class 程序设置
    ''' <summary>
    ''' Handling Click rather than CheckedChanged means the Checked assignments made in the Load
    ''' handler do not fire this and write back to the INI file. By the time Click fires, a WinForms
    ''' CheckBox has already toggled Checked, so the value written is the new state.
    ''' </summary>
    Private Sub CheckBox1最小化到托盘_Click(sender As Object, e As EventArgs) Handles CheckBox1最小化到托盘.Click
        Try
            API.WriteINI("系统设置", "最小化到托盘", Me.CheckBox1最小化到托盘.Checked, API.INI文件路径)
            SaveLog("完成设置事件")
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills every control from the 系统设置 section of the INI file at API.INI文件路径. Some settings also
    ''' come from API globals, and some missing keys are seeded with defaults. Any exception outside
    ''' the inner SQL block stops loading at that point, and the remaining controls keep their
    ''' designer values.
    ''' </summary>
    Private Sub 程序设置_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Each key is read once to test that it is not empty and again to assign it. An empty
            ' or absent key leaves the designer default. The string is converted implicitly to
            ' Boolean, so a stored "True" or "False" becomes the Checked state.
            If API.ReadINI("系统设置", "最小化到托盘", "", API.INI文件路径).ToString <> "" Then
                Me.CheckBox1最小化到托盘.Checked = API.ReadINI("系统设置", "最小化到托盘", "", API.INI文件路径).ToString
            End If
            If API.ReadINI("系统设置", "打印快递单功能", "", API.INI文件路径).ToString <> "" Then
                Me.CheckBox打印快递单功能.Checked = API.ReadINI("系统设置", "打印快递单功能", "", API.INI文件路径).ToString
            End If
            ' The API global is used as the fallback first. When the INI key exists, it overrides
            ' the checkbox and is copied back into the global. This keeps the two in step for the
            ' rest of the program.
            Me.CheckBox负数出库.Checked = API.允许产品库存为负数出库
            If API.ReadINI("系统设置", "允许产品库存为负数出库", "", API.INI文件路径).ToString <> "" Then
                Me.CheckBox负数出库.Checked = API.ReadINI("系统设置", "允许产品库存为负数出库", "", API.INI文件路径).ToString
                API.允许产品库存为负数出库 = Me.CheckBox负数出库.Checked
            End If
            Me.CheckBox允许库存小数.Checked = API.库存小数
            If API.ReadINI("系统设置", "允许库存小数", "", API.INI文件路径).ToString <> "" Then
                Me.CheckBox允许库存小数.Checked = API.ReadINI("系统设置", "允许库存小数", "", API.INI文件路径).ToString
                API.库存小数 = Me.CheckBox允许库存小数.Checked
            End If
            ' This checkbox mirrors API.菜单隐藏没操作权限 and is not read from the INI file here. Its
            ' Click handler writes the key 按仓管员加载数据 and updates the same global.
            Me.CheckBox1按仓管员加载数据.Checked = API.菜单隐藏没操作权限
            ' This checkbox is taken only from the API global. Its Click handler sets the global
            ' before writing the INI key 商品过期提示.
            Me.CheckBox1商品过期提示.Checked = API.商品过期提示
            If API.ReadINI("系统设置", "程序退出时提示", "", API.INI文件路径).ToString <> "" Then
                Me.CheckBox1程序退出时提示.Checked = API.ReadINI("系统设置", "程序退出时提示", "", API.INI文件路径).ToString
            End If
            If API.ReadINI("系统设置", "打开系统显示登录窗口", "", API.INI文件路径).ToString <> "" Then
                Me.CheckBox1打开系统显示登录窗口.Checked = API.ReadINI("系统设置", "打开系统显示登录窗口", "", API.INI文件路径).ToString
            End If
            If API.ReadINI("系统设置", "使用帐号登录认证程序", "", API.INI文件路径).ToString <> "" Then
                Me.CheckBox1使用帐号登录认证程序.Checked = API.ReadINI("系统设置", "使用帐号登录认证程序", "", API.INI文件路径).ToString
            End If
            If API.ReadINI("系统设置", "隐藏没权限菜单", "", API.INI文件路径).ToString <> "" Then
                Me.CheckBox1隐藏没权限菜单.Checked = API.ReadINI("系统设置", "隐藏没权限菜单", "", API.INI文件路径).ToString
            End If
            If API.ReadINI("系统设置", "停用扫描枪出入库", "", API.INI文件路径).ToString <> "" Then
                Me.CheckBox1扫描枪出入库.Checked = API.ReadINI("系统设置", "停用扫描枪出入库", "", API.INI文件路径).ToString
            End If
            If API.ReadINI("系统设置", "打印商品标签", "", API.INI文件路径).ToString <> "" Then
                Me.CheckBox打印商品标签.Checked = API.ReadINI("系统设置", "打印商品标签", "", API.INI文件路径).ToString
            End If
            If API.ReadINI("系统设置", "显示产品图片", "", API.INI文件路径).ToString <> "" Then
                Me.CheckBox1显示产品图片.Checked = API.ReadINI("系统设置", "显示产品图片", "", API.INI文件路径).ToString
            Else
                ' This key and the later 金额格式, 数量格式, 开启快速添加商品, 程序升级提示 and 保存图片到本地 keys differ from
                ' the earlier ones. When a key is missing, the default is both shown and written
                ' immediately, so the first time the form opens the INI file is seeded.
                Me.CheckBox1显示产品图片.Checked = True
                API.WriteINI("系统设置", "显示产品图片", Me.CheckBox1显示产品图片.Checked, API.INI文件路径)

            End If

            If API.ReadINI("系统设置", "金额格式", "", API.INI文件路径).ToString <> "" Then
                Me.TextBox1金额格式.Text = API.ReadINI("系统设置", "金额格式", "", API.INI文件路径).ToString
            Else
                ' Both format strings default to "0.00". The save button restores this default
                ' when the box is left empty.
                Me.TextBox1金额格式.Text = "0.00"
                API.WriteINI("系统设置", "金额格式", Me.TextBox1金额格式.Text, API.INI文件路径)
            End If
            If API.ReadINI("系统设置", "数量格式", "", API.INI文件路径).ToString <> "" Then
                Me.TextBox1数量格式.Text = API.ReadINI("系统设置", "数量格式", "", API.INI文件路径).ToString
            Else
                Me.TextBox1数量格式.Text = "0.00"
                API.WriteINI("系统设置", "数量格式", Me.TextBox1数量格式.Text, API.INI文件路径)
            End If
            If API.ReadINI("系统设置", "开启快速添加商品", "", API.INI文件路径).ToString <> "" Then
                Me.CheckBox1开启快速添加商品.Checked = API.ReadINI("系统设置", "开启快速添加商品", "", API.INI文件路径).ToString
            Else
                Me.CheckBox1开启快速添加商品.Checked = True
                API.WriteINI("系统设置", "开启快速添加商品", Me.CheckBox1开启快速添加商品.Checked, API.INI文件路径)
            End If
            If API.ReadINI("系统设置", "程序升级提示", "", API.INI文件路径).ToString <> "" Then
                Me.CheckBox1程序升级提示.Checked = API.ReadINI("系统设置", "程序升级提示", "", API.INI文件路径).ToString
            Else
                Me.CheckBox1程序升级提示.Checked = True
                API.WriteINI("系统设置", "程序升级提示", Me.CheckBox1程序升级提示.Checked, API.INI文件路径)
            End If
            If API.ReadINI("系统设置", "保存图片到本地", "", API.INI文件路径).ToString <> "" Then
                Me.CheckBox1保存图片到本地.Checked = API.ReadINI("系统设置", "保存图片到本地", "", API.INI文件路径).ToString
            Else
                Me.CheckBox1保存图片到本地.Checked = True
                API.WriteINI("系统设置", "保存图片到本地", Me.CheckBox1保存图片到本地.Checked, API.INI文件路径)
            End If
            '加载SQL主机配置信息
            Try
                ' This block has its own Try, so a failure while reading the SQL host fields is
                ' logged without skipping the database-type and later settings. Empty keys leave
                ' the textboxes untouched.
                If API.ReadINI("系统设置", "主机IP", "", API.INI文件路径).ToString <> "" Then
                    Me.TextBox1sqlip.Text = API.ReadINI("系统设置", "主机IP", "", API.INI文件路径).ToString
                End If
                If API.ReadINI("系统设置", "端口", "", API.INI文件路径).ToString <> "" Then
                    Me.TextBox1sql端口.Text = API.ReadINI("系统设置", "端口", "", API.INI文件路径).ToString
                End If
                If API.ReadINI("系统设置", "用户名", "", API.INI文件路径).ToString <> "" Then
                    Me.TextBox1sql用户名.Text = API.ReadINI("系统设置", "用户名", "", API.INI文件路径).ToString
                End If
                If API.ReadINI("系统设置", "密码", "", API.INI文件路径).ToString <> "" Then
                    Me.TextBox1sql密码.Text = API.ReadINI("系统设置", "密码", "", API.INI文件路径).ToString
                End If
                If API.ReadINI("系统设置", "数据库名", "", API.INI文件路径).ToString <> "" Then
                    Me.ComboBox1sql数据库.Text = API.ReadINI("系统设置", "数据库名", "", API.INI文件路径).ToString
                End If
            Catch ex As Exception
                DebugView(ex)
            End Try

            ' Only the exact values "Access" and "SQL" select a branch. Any other non-empty value
            ' leaves both radio buttons and the panel at their designer state, and 实参.数据库 is not
            ' changed.
            If API.ReadINI("系统设置", "数据库类型", "", API.INI文件路径).ToString <> "" Then
                If API.ReadINI("系统设置", "数据库类型", "", API.INI文件路径).ToString = "Access" Then
                    实参.数据库 = "Access"
                    Me.RadioButton1Access数据库.Checked = True
                    Me.RadioButton1SQL数据库.Checked = False
                    Me.Panel1SQL信息.Enabled = False
                End If
                If API.ReadINI("系统设置", "数据库类型", "", API.INI文件路径).ToString = "SQL" Then
                    Me.RadioButton1Access数据库.Checked = False
                    Me.RadioButton1SQL数据库.Checked = True
                    Me.Panel1SQL信息.Enabled = True
                    实参.数据库 = "SQL"
                    ' In SQL mode the five connection fields are reassigned without the empty
                    ' check above, so an empty stored key clears the textbox here.
                    Me.TextBox1sqlip.Text = API.ReadINI("系统设置", "主机IP", "", API.INI文件路径).ToString
                    Me.TextBox1sql端口.Text = API.ReadINI("系统设置", "端口", "", API.INI文件路径).ToString
                    Me.TextBox1sql用户名.Text = API.ReadINI("系统设置", "用户名", "", API.INI文件路径).ToString
                    Me.TextBox1sql密码.Text = API.ReadINI("系统设置", "密码", "", API.INI文件路径).ToString
                    Me.ComboBox1sql数据库.Text = API.ReadINI("系统设置", "数据库名", "", API.INI文件路径).ToString
                End If
            Else
                ' With no stored database type, the form falls back to Access and disables the SQL
                ' panel. 实参.数据库 is not set in this case.
                Me.RadioButton1Access数据库.Checked = True
                Me.RadioButton1SQL数据库.Checked = False
                Me.Panel1SQL信息.Enabled = False
            End If
            ' The checkbox means "close", so it is shown as the inverse of API.蝴蝶小鸟: a True global
            ' leaves it unchecked.
            If API.蝴蝶小鸟 = True Then
                Me.CheckBox1关闭蝴蝶小鸟.Checked = False
            Else
                Me.CheckBox1关闭蝴蝶小鸟.Checked = True
            End If
            ' Each download link is shown only when its address is non-blank after Trim. Otherwise
            ' it keeps its designer visibility.
            If Not API.数据库下载地址.Trim = "" Then
                Me.LinkLabel1SQLServer2000绿色精简版.Visible = True
            End If
            If Not API.数据库文件下载地址.Trim = "" Then
                Me.LinkLabel1SQL数据库文件下载.Visible = True
            End If
            ' The database initialisation button appears only when API.主机模式 is exactly "从机".
            If API.主机模式 = "从机" Then
                Me.Button1初始化数据库.Visible = True
            Else
                Me.Button1初始化数据库.Visible = False
            End If
            ' When API.程序升级状态 is False, the upgrade prompt is forced on, persisted and locked.
            ' This overrides whatever the INI value set above, and the user cannot turn it off.
            If Not API.程序升级状态 Then
                Me.CheckBox1程序升级提示.Checked = True
                API.WriteINI("系统设置", "程序升级提示", Me.CheckBox1程序升级提示.Checked, API.INI文件路径)
                Me.CheckBox1程序升级提示.Enabled = False
            End If
            ' The button caption shows the current API.主机IP. The update-IP handler refreshes it
            ' the same way after its dialog closes.
            Me.Button1更新主机IP.Text = "更新IP：" & API.主机IP
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub

    Private Sub CheckBox1程序退出时提示_Click(sender As Object, e As EventArgs) Handles CheckBox1程序退出时提示.Click
        Try

            API.WriteINI("系统设置", "程序退出时提示", Me.CheckBox1程序退出时提示.Checked, API.INI文件路径)
            SaveLog("完成设置事件")
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub


    Private Sub Button1关闭窗口_Click(sender As Object, e As EventArgs) Handles Button1关闭窗口.Click
        Try
            Me.Close()
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub

    Private Sub CheckBox1打开系统显示登录窗口_Click(sender As Object, e As EventArgs) Handles CheckBox1打开系统显示登录窗口.Click
        Try
            API.WriteINI("系统设置", "打开系统显示登录窗口", Me.CheckBox1打开系统显示登录窗口.Checked, API.INI文件路径)
            SaveLog("完成设置事件")
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub


    Private Sub CheckBox1隐藏没权限菜单_Click(sender As Object, e As EventArgs) Handles CheckBox1隐藏没权限菜单.Click
        Try
            API.WriteINI("系统设置", "隐藏没权限菜单", Me.CheckBox1隐藏没权限菜单.Checked, API.INI文件路径)
            SaveLog("完成设置事件")
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the database choice and the number formats, then closes the form. If anything throws,
    ''' the form stays open, but INI writes made before the failure remain.
    ''' </summary>
    Private Sub Button1确定保存_Click(sender As Object, e As EventArgs) Handles Button1确定保存.Click
        Try
            ' The two radio buttons are checked independently. If neither is checked, no database
            ' type or connection data is written and only the formats are saved.
            If Me.RadioButton1Access数据库.Checked = True Then '选择Access数据库
                实参.数据库 = API.取文本("Access", API.取参数("文本参数"))
                Form1.ToolStripStatusLabel1数据库.Text = API.取文本("目前使用数据库：Access", API.取参数("文本参数"))
                ' The status label on Form1 is hidden for Access and shown for SQL. Its text is
                ' set in both cases.
                Form1.ToolStripStatusLabel1数据库.Visible = False '隐藏提示
                API.WriteINI("系统设置", "数据库类型", 实参.数据库, API.INI文件路径)
            End If
            If Me.RadioButton1SQL数据库.Checked = True Then  ' SQL数据库时,保存SQL连接信息
                实参.数据库 = API.取文本("SQL", API.取参数("文本参数"))
                Form1.ToolStripStatusLabel1数据库.Text = API.取文本("目前使用数据库：SQL数据库", API.取参数("文本参数"))
                Form1.ToolStripStatusLabel1数据库.Visible = True  '显示提示
                Call API.WriteINI("系统设置", "数据库类型", 实参.数据库, API.INI文件路径)
                ' Host, port, user, password and database name are trimmed before saving. Load
                ' reads them back verbatim into the textboxes.
                Call API.WriteINI("系统设置", "主机IP", Me.TextBox1sqlip.Text.Trim, API.INI文件路径)
                Call API.WriteINI("系统设置", "端口", Me.TextBox1sql端口.Text.Trim, API.INI文件路径)
                Call API.WriteINI("系统设置", "用户名", Me.TextBox1sql用户名.Text.Trim, API.INI文件路径)
                Call API.WriteINI("系统设置", "密码", Me.TextBox1sql密码.Text.Trim, API.INI文件路径)
                Call API.WriteINI("系统设置", "数据库名", Me.ComboBox1sql数据库.Text.Trim, API.INI文件路径)
                实参.SQL主机操作 = "server=" & Me.TextBox1sqlip.Text.Trim & "," & Me.TextBox1sql端口.Text.Trim & ";database=" & Me.ComboBox1sql数据库.Text.Trim & ";uid=" & Me.TextBox1sql用户名.Text.Trim & ";pwd=" & Me.TextBox1sql密码.Text.Trim & ";"
                Call API.WriteINI("系统设置", "SQL主机操作", 实参.SQL主机操作, API.INI文件路径)
            End If
            ' The empty test is made on the untrimmed text. A blank box is replaced by "0.00"
            ' before saving, and the same value is then assigned to the API global.
            If Me.TextBox1金额格式.Text = "" Then
                Me.TextBox1金额格式.Text = "0.00"
            End If
            Call API.WriteINI("系统设置", "金额格式", Me.TextBox1金额格式.Text.Trim, API.INI文件路径)
            API.金额格式 = Me.TextBox1金额格式.Text.Trim
            ' This is called only after API.金额格式 has been set to the new value. The quantity
            ' format follows the same order below.
            Call 获取金额默认格式()
            If Me.TextBox1数量格式.Text = "" Then
                Me.TextBox1数量格式.Text = "0.00"
            End If
            Call API.WriteINI("系统设置", "数量格式", Me.TextBox1数量格式.Text.Trim, API.INI文件路径)
            API.数量格式 = Me.TextBox1数量格式.Text.Trim
            Call 获取数量默认格式()
            SaveLog("完成设置事件")
            Me.Close()
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks that host, port and user are filled in, then asks for confirmation in a dialog. It
    ''' then connects to the server with no database named and lists its databases in the combo box.
    ''' </summary>
    Private Sub Button1sql连接_Click(sender As Object, e As EventArgs) Handles Button1sql连接.Click
        Try
            Dim 主机, 端口, 用户名, 密码 As String
            主机 = ""
            端口 = ""
            用户名 = ""
            密码 = ""
            ' Each required field stops the handler at the first empty one and moves focus there.
            ' The password is the only field allowed to be empty.
            If Me.TextBox1sqlip.Text.Trim = "" Then
                MsgBox("主机IP不能为空！")
                Me.TextBox1sqlip.Focus()
                Exit Sub
            Else
                主机 = Me.TextBox1sqlip.Text.Trim
            End If
            If Me.TextBox1sql端口.Text.Trim = "" Then
                MsgBox("主机端口不能为空！")
                Me.TextBox1sql端口.Focus()
                Exit Sub
            Else
                端口 = Me.TextBox1sql端口.Text.Trim
            End If
            If Me.TextBox1sql用户名.Text.Trim = "" Then
                MsgBox("主机的用户名不能为空！")
                Me.TextBox1sql用户名.Focus()
                Exit Sub
            Else
                用户名 = Me.TextBox1sql用户名.Text.Trim
            End If
            密码 = Me.TextBox1sql密码.Text.Trim
            Try
                ' The host, port, user and password are passed to the dialog. The query runs only
                ' if the dialog returns OK; any other result leaves without connecting.
                Dim ff As New Form2_连接SQ

                ff.SQLIP = 主机
                ff.SQLPort = 端口
                ff.SQLUser = 用户名
                ff.SQLPassword = 密码
                Dim p As DialogResult = ff.ShowDialog '线程暂停后返回按钮状态执行代码
                If p = Windows.Forms.DialogResult.OK Then
                Else
                    Exit Sub
                End If
                ' No database is named in this string, so the login connects to its default
                ' database before the database list is queried.
                Using 链接数据库 As New SqlClient.SqlConnection("server=" & 主机 & "," & 端口 & ";User ID=" & 用户名 & ";pwd=" & 密码)
                链接数据库.Open()
                Dim dt As DataTable = New DataTable()
                Using da As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter("select name from sysdatabases", 链接数据库)
                da.Fill(dt)
                End Using
                ' The combo list is cleared and refilled only when at least one row comes back. An
                ' empty result keeps the previous items.
                If dt.Rows.Count > 0 Then
                    Me.ComboBox1sql数据库.Items.Clear()
                    For Each r As DataRow In dt.Rows
                        Me.ComboBox1sql数据库.Items.Add(r("name"))
                    Next
                End If
                End Using
                MsgBox("连接成功！")
            Catch ex As Exception
                ' Any failure in the dialog, connection or query lands here with a generic
                ' message. The exception itself is not logged.
                MsgBox("连接失败！")
            End Try
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub

    ''' <summary>
    ''' These two click handlers set both radio buttons and the panel explicitly. The SQL panel is
    ''' therefore enabled only while SQL is the selected type.
    ''' </summary>
    Private Sub RadioButton1SQL数据库_Click(sender As Object, e As EventArgs) Handles RadioButton1SQL数据库.Click
        Try
            Me.RadioButton1Access数据库.Checked = False
            Me.RadioButton1SQL数据库.Checked = True
            Me.Panel1SQL信息.Enabled = True
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub

    Private Sub RadioButton1Access数据库_Click(sender As Object, e As EventArgs) Handles RadioButton1Access数据库.Click
        Try
            Me.RadioButton1Access数据库.Checked = True
            Me.RadioButton1SQL数据库.Checked = False
            Me.Panel1SQL信息.Enabled = False
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub

    Private Sub LinkLabel1SQLServer2000绿色精简版_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1SQLServer2000绿色精简版.LinkClicked
        Try
            ' Exceptions from opening the address are swallowed with no message or log, as in the
            ' other link handler.
            API.打开网址(API.数据库下载地址)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabel1SQL数据库文件下载_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1SQL数据库文件下载.LinkClicked
        Try
            API.打开网址(API.数据库文件下载地址)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CheckBox1扫描枪出入库_Click(sender As Object, e As EventArgs) Handles CheckBox1扫描枪出入库.Click
        Try
            API.WriteINI("系统设置", "停用扫描枪出入库", Me.CheckBox1扫描枪出入库.Checked, API.INI文件路径)
            SaveLog("完成设置事件")
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub


    Private Sub CheckBox1显示产品图片_Click(sender As Object, e As EventArgs) Handles CheckBox1显示产品图片.Click
        Try
            API.WriteINI("系统设置", "显示产品图片", Me.CheckBox1显示产品图片.Checked, API.INI文件路径)
            SaveLog("完成设置事件")
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The dialog is modal, so the settings form waits for it to close. Errors are ignored.
    ''' </summary>
    Private Sub Button1初始化数据库_Click(sender As Object, e As EventArgs) Handles Button1初始化数据库.Click
        Try
            Dim ff As New Form2_初始化数据库
            ff.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Button1连接主机_Click(sender As Object, e As EventArgs) Handles Button1连接主机.Click
        Try
            Dim ff As New Form2_连接主机
            ff.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Button1更新主机IP_Click(sender As Object, e As EventArgs) Handles Button1更新主机IP.Click
        Try
            ' After the modal dialog closes, the button caption is rebuilt from API.主机IP, so any
            ' change made in the dialog shows immediately.
            Dim ff As New Form2_更新主机IP
            ff.ShowDialog()
            Me.Button1更新主机IP.Text = "更新IP：" & API.主机IP
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Only the INI key is written here, with no log entry or API global update. Likewise for
    ''' 打印商品标签 and 开启快速添加商品.
    ''' </summary>
    Private Sub CheckBox1使用帐号登录认证程序_Click(sender As Object, e As EventArgs) Handles CheckBox1使用帐号登录认证程序.Click
        Try
            API.WriteINI("系统设置", "使用帐号登录认证程序", Me.CheckBox1使用帐号登录认证程序.Checked, API.INI文件路径)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckBox1关闭蝴蝶小鸟_Click(sender As Object, e As EventArgs) Handles CheckBox1关闭蝴蝶小鸟.Click
        Try
            ' The INI value and the global are written as opposites. Checking "close" stores
            ' "True" under 蝴蝶小鸟 while setting API.蝴蝶小鸟 to False, which is the global Load uses to
            ' set this checkbox.
            If Me.CheckBox1关闭蝴蝶小鸟.Checked = True Then
                API.WriteINI("系统设置", "蝴蝶小鸟", "True", API.INI文件路径)
                API.蝴蝶小鸟 = False
            Else
                API.WriteINI("系统设置", "蝴蝶小鸟", "False", API.INI文件路径)
                API.蝴蝶小鸟 = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Label1显示sa密码_Click(sender As Object, e As EventArgs) Handles Label1显示sa密码.Click
        Try
            ' The label caption doubles as the toggle state. ChrW(0) as PasswordChar shows the
            ' password in plain text, and "*" masks it again.
            If Me.Label1显示sa密码.Text = "显示" Then
                Me.TextBox1sql密码.PasswordChar = ChrW(0)
                Me.Label1显示sa密码.Text = "隐藏"
            Else
                Me.TextBox1sql密码.PasswordChar = "*"c
                Me.Label1显示sa密码.Text = "显示"
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub CheckBox1程序升级提示_Click(sender As Object, e As EventArgs) Handles CheckBox1程序升级提示.Click
        Try
            API.WriteINI("系统设置", "程序升级提示", Me.CheckBox1程序升级提示.Checked, API.INI文件路径)
            SaveLog("完成设置事件")
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub


    Private Sub CheckBox1保存图片到本地_Click(sender As Object, e As EventArgs) Handles CheckBox1保存图片到本地.Click
        Try
            ' The INI key and the API global are updated together, so the change applies in this
            ' session without reloading.
            API.WriteINI("系统设置", "保存图片到本地", Me.CheckBox1保存图片到本地.Checked, API.INI文件路径)
            API.保存图片到本地 = Me.CheckBox1保存图片到本地.Checked
            SaveLog("完成设置事件")
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub

    Private Sub CheckBox打印快递单功能_Click(sender As Object, e As EventArgs) Handles CheckBox打印快递单功能.Click
        Try
            API.WriteINI("系统设置", "打印快递单功能", Me.CheckBox打印快递单功能.Checked, API.INI文件路径)
            SaveLog("完成设置事件")
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub


    Private Sub CheckBox负数出库_Click(sender As Object, e As EventArgs) Handles CheckBox负数出库.Click
        Try
            ' The global is updated along with the INI key. This lets stock-out code in this
            ' session see the new rule, matching how Load syncs the same global.
            API.WriteINI("系统设置", "允许产品库存为负数出库", Me.CheckBox负数出库.Checked, API.INI文件路径)
            API.允许产品库存为负数出库 = Me.CheckBox负数出库.Checked
            SaveLog("完成设置事件")
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub


    Private Sub CheckBox允许库存小数_Click(sender As Object, e As EventArgs) Handles CheckBox允许库存小数.Click
        Try
            API.WriteINI("系统设置", "允许库存小数", Me.CheckBox允许库存小数.Checked, API.INI文件路径)
            API.库存小数 = Me.CheckBox允许库存小数.Checked
            SaveLog("完成设置事件")
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub


    Private Sub CheckBox1按仓管员加载数据_Click(sender As Object, e As EventArgs) Handles CheckBox1按仓管员加载数据.Click
        Try
            ' The INI key here is 按仓管员加载数据, but the global updated is API.菜单隐藏没操作权限, the same one
            ' Load uses to set this checkbox.
            API.WriteINI("系统设置", "按仓管员加载数据", Me.CheckBox1按仓管员加载数据.Checked, API.INI文件路径)
            API.菜单隐藏没操作权限 = Me.CheckBox1按仓管员加载数据.Checked
            SaveLog("完成设置事件")
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub


    Private Sub CheckBox打印商品标签_Click(sender As Object, e As EventArgs) Handles CheckBox打印商品标签.Click
        Try
            API.WriteINI("系统设置", "打印商品标签", Me.CheckBox打印商品标签.Checked, API.INI文件路径)
        Catch ex As Exception
            DebugView(ex)
        End Try
    End Sub

    Private Sub CheckBox1开启快速添加商品_Click(sender As Object, e As EventArgs) Handles CheckBox1开启快速添加商品.Click
        Try
            API.WriteINI("系统设置", "开启快速添加商品", Me.CheckBox1开启快速添加商品.Checked, API.INI文件路径)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckBox1商品过期提示_Click(sender As Object, e As EventArgs) Handles CheckBox1商品过期提示.Click
        Try
            ' The global is set first and then written to the INI file, the reverse of the order
            ' the other handlers use. No log entry is made, and errors are ignored.
            API.商品过期提示 = Me.CheckBox1商品过期提示.Checked
            API.WriteINI("系统设置", "商品过期提示", API.商品过期提示, API.INI文件路径)
        Catch ex As Exception

        End Try
    End Sub
End Class
