''' <summary>
''' A dialog for choosing between an Access or SQL Server database and for testing a SQL Server
''' connection. On load it fills the inputs from the simple settings file. It then starts a
''' background thread that tries to open a connection built from the public SQLIP, SQLPort, SQLUser
''' and SQLPassword fields. If that works, the dialog closes with OK. If it fails, the thread
''' updates the UI through Invoke and writes "Close" to a shared status field, which Timer1's Tick
''' handler checks before closing the form. The manual path checks the text boxes, connects, lists
''' the server's databases in the combo box, and then calls the save handler. The save handler
''' writes the settings and a connection string to global state and sets DialogResult to OK.
''' </summary>
Public Class Form2_连接SQ
    ''' <summary>
    ''' These fields have no declared type, so they are Object. Load and 连接测试 read them, so they
    ''' need values before the form loads.
    ''' </summary>
    Public SQLIP, SQLPort, SQLUser, SQLPassword
    Public 是否连接测试 As Boolean = False
    ''' <summary>
    ''' This field is written by the worker thread and read by Timer1_Tick; "Close" is the only
    ''' value either side checks.
    ''' </summary>
    Dim 进度条状态 As String = ""
    Private Sub Form2_连接SQ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Label1连接属性.Text = "连接属性" & SQLIP & "," & SQLPort
            Me.TextBox1sqlip.Text = 读写简用设置("IP", "sqlIP", "", 简用设置文件).ToString '将XML读取IP赋值到IP
            Me.TextBox1sql端口.Text = 读写简用设置("IP", "sql端口", "", 简用设置文件).ToString
            Me.TextBox1sql用户名.Text = 读写简用设置("IP", "sql用户名", "", 简用设置文件).ToString
            Me.TextBox1sql密码.Text = 读写简用设置("IP", "sql密码", "", 简用设置文件).ToString
            Me.ComboBox1sql数据库.Text = 读写简用设置("IP", "sql数据库", "", 简用设置文件).ToString
            ' The connection test runs off the UI thread so the dialog stays responsive while Open
            ' waits. IsBackground means the thread will not keep the process alive.
            Dim thread As New System.Threading.Thread(AddressOf 连接测试)
            thread.IsBackground = True
            thread.Start()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Each tick checks the flag set by 连接测试; once it reads "Close", the form closes and the timer
    ''' stops.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If 进度条状态 = "Close" Then
            Me.Close() '窗体退出
            Timer1.Enabled = False
        End If
    End Sub
    Public Sub 连接测试() '这不是一个好方法，本想采用循环检测状态，有一个状态就关闭窗体，但报错了
        Try
            ' There is no Initial Catalog, so this only checks that the server is reachable and
            ' the login works. "host,port" is SqlClient's form for an explicit port.
            Dim connStr As String = "Data Source=" & SQLIP & "," & SQLPort & ";User id=" & SQLUser & ";password=" & SQLPassword
            Using conn As New System.Data.SqlClient.SqlConnection(connStr)
            Try
                conn.Open()
                If_重复加载 = False
                ' In WinForms, setting DialogResult on a modal dialog closes it with that result.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                If_连接Access或连接Sql出现问题 = True
                ' Label and size changes go through Invoke because controls belong to the UI
                ' thread, not this worker.
                Me.Invoke(New MethodInvoker(AddressOf 显示重新连接提示))
                进度条状态 = "Close" '连接不成功就停止这个窗体
                Me.Invoke(New MethodInvoker(AddressOf 展开窗体))
            End Try
            End Using
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Button1保存设置_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1保存设置.Click
        Try
            ' Choosing Access saves only the connection status and leaves the stored SQL fields as
            ' they were.
            If RadioButton1Access数据库.Checked = True Then '连接情况
                全局变量.连接情况 = 读取设置文本("连接情况", 取设置节点("设置"))
                Form1.ToolStripStatusLabel1数据库.Text = 读取设置文本("连接情况", 取设置节点("设置"))
                Form1.ToolStripStatusLabel1数据库.Visible = False '数据库标签设置不可见
                写简用设置("IP", "连接情况", 全局变量.连接情况, 简用设置文件)

            End If
            If RadioButton1SQL数据库.Checked = True Then '连接情况
                全局变量.连接情况 = 读取设置文本("连接情况1", 取设置节点("设置"))
                Form1.ToolStripStatusLabel1数据库.Text = 读取设置文本("连接情况1", 取设置节点("设置"))
                Form1.ToolStripStatusLabel1数据库.Visible = True '数据库标签设置可见
                写简用设置("IP", "连接情况", 全局变量.连接情况, 简用设置文件)
                写简用设置("IP", "sqlIP", TextBox1sqlip.Text.Trim, 简用设置文件)
                写简用设置("IP", "sql端口", TextBox1sql端口.Text.Trim, 简用设置文件)
                写简用设置("IP", "sql用户名", TextBox1sql用户名.Text.Trim, 简用设置文件)
                写简用设置("IP", "sql密码", TextBox1sql密码.Text.Trim, 简用设置文件)
                写简用设置("IP", "sql数据库", ComboBox1sql数据库.Text.Trim, 简用设置文件)
                全局变量.连接字符串 = "Data Source=" & TextBox1sqlip.Text.Trim & "," & TextBox1sql端口.Text.Trim & ";Initial Catalog=" & ComboBox1sql数据库.Text.Trim & ";User ID=" & TextBox1sql用户名.Text.Trim & ";password=" & TextBox1sql密码.Text.Trim & ";"
            End If
            ' This flag is set to True here, while a successful automatic test in 连接测试 sets it to
            ' False.
            If_重复加载 = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            异常处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The radio buttons are kept mutually exclusive by hand, and the SQL panel is editable only
    ''' while SQL is chosen.
    ''' </summary>
    Private Sub RadioButton1SQL数据库_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1SQL数据库.Click
        Try
            RadioButton1Access数据库.Checked = False '选中时内容改写
            RadioButton1SQL数据库.Checked = True
            Panel1SQL信息.Enabled = True '使能
        Catch ex As Exception
            异常处理(ex)
        End Try

    End Sub

    Private Sub RadioButton1Access数据库_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1Access数据库.Click
        Try
            RadioButton1Access数据库.Checked = True '选中时内容改写
            RadioButton1SQL数据库.Checked = False
            Panel1SQL信息.Enabled = False '不使能
        Catch ex As Exception
            异常处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fields are checked in the order IP, port, user name, and the first empty one gets focus. The
    ''' password may be empty.
    ''' </summary>
    Private Sub Button1sql连接_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1sql连接.Click
        Try
            Dim IP = "", 端口 = "", 数据库 = "", 用户名 = "", 密码 = ""
            If TextBox1sqlip.Text.Trim = "" Then
                MsgBox("IP不能为空，请填写IP!")
                TextBox1sqlip.Focus() '焦点
                Exit Sub
            Else
                IP = TextBox1sqlip.Text.Trim
            End If
            If TextBox1sql端口.Text.Trim = "" Then
                MsgBox("端口不能为空，请填写端口!")
                TextBox1sql端口.Focus() '焦点
                Exit Sub
            Else
                端口 = TextBox1sql端口.Text.Trim
            End If
            If TextBox1sql用户名.Text.Trim = "" Then
                MsgBox("用户名不能为空，请填写用户名!")
                TextBox1sql用户名.Focus() '焦点
                Exit Sub
            Else
                用户名 = TextBox1sql用户名.Text.Trim
            End If
            密码 = TextBox1sql密码.Text.Trim
            Try
                Label1连接属性.Text = "正在尝试连接数据库,请稍等....."
                Using myconn As New System.Data.SqlClient.SqlConnection("Data Source=" & IP & "," & 端口 & ";User ID=" & 用户名 & ";password=" & 密码)
                myconn.Open()
                Dim mydt As New DataTable
                ' sys.sysdatabases lists the databases visible to this login, and the combo box is
                ' refilled only when at least one row comes back.
                Dim Mydp As New SqlClient.SqlDataAdapter("SELECT name from sys.sysdatabases;", myconn)
                Mydp.Fill(mydt)
                If mydt.Rows.Count > 0 Then '将记录写入comboBox
                    ComboBox1sql数据库.Items.Clear()
                    For Each row As DataRow In mydt.Rows
                        ComboBox1sql数据库.Items.Add(row("name")) 'add可以看做是往集合里添加一个元素
                    Next
                End If
                Label1连接属性.Text = "测试连接成功,请选择 '保存设置' 或 '退出程序' ....."
                ' The save handler never reads sender or e, so Nothing is enough here. It stores
                ' the SQL settings only if the SQL radio button is checked, and then closes the
                ' dialog with OK.
                Button1保存设置_Click(Nothing, Nothing)
                End Using
            Catch ex As Exception
                MsgBox("连接SQL数据库时发生了错误,请检查输入的信息是否正确有误，可能也有是因为网络不稳定，再次连接一次试试.....")
            End Try
        Catch ex As Exception
            异常处理(ex)
        End Try

    End Sub

    Private Sub Button1退出程序_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1退出程序.Click
        Try
            ' No is returned so the caller can tell that the user quit, as opposed to an OK from
            ' saving or a successful test.
            Me.DialogResult = Windows.Forms.DialogResult.No
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 显示重新连接提示()
        Label1连接属性.Text = "重新连接数据库,请点击 '连接测试' 或 '单机版' ....."
    End Sub

    Private Sub 展开窗体()
        ' This runs through Invoke only after the automatic connection test fails.
        Me.Height = 302
    End Sub

End Class
