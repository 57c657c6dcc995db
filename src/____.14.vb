''' <summary>
''' Shows the gongsi table's stored values in text boxes and can add a new row from them. On load,
''' every gongsi row is copied into the boxes, and then 标记 is set so that later edits to
''' TextBox1公司名称 refill TextBox1公司拼音 through PY. The confirm button checks sn and requires a
''' non-blank TextBox1公司名称. It then inserts the trimmed, quote-escaped values as a new row, shows a
''' success dialog and closes. Dragging Panel1父框 with the left button moves the window unless it is
''' maximized.
''' </summary>
Public Class 公司资料
    Declare Function ReleaseCapture Lib "User32.dll" () As Boolean
    Declare Function SendMessage Lib "User32.dll" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    ''' <summary>
    ''' Stays False until loading finishes, so the TextChanged raised by the load's own write to
    ''' TextBox1公司名称 does not overwrite the stored TextBox1公司拼音.
    ''' </summary>
    Dim 标记 As Boolean = False
    Private Sub Button1确定_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1确定.Click
        Try
            If Not sn(2, 当前权限) Then Exit Sub
            If TextBox1公司名称.Text.Trim = "" Then
                fx("请输入公司名称！", TextBox1公司名称)
                TextBox1公司名称.Focus()
                Exit Sub
            End If
            ' These values go into the insert by position, with no column list, so their order
            ' must match the gongsi table's column order.
            Dim 传真1, 电话1, 地址1, 邮箱1, 联系人1, 公司名称1, 公司拼音1, QQ1, 手机1, 网址1 As String
            传真1 = TextBox1传真.Text.Trim
            电话1 = TextBox1电话.Text.Trim
            地址1 = TextBox1地址.Text.Trim
            邮箱1 = TextBox1邮箱.Text.Trim
            联系人1 = TextBox1联系人.Text.Trim
            公司名称1 = TextBox1公司名称.Text.Trim
            公司拼音1 = TextBox1公司拼音.Text.Trim
            QQ1 = TextBox1QQ.Text.Trim
            手机1 = TextBox1手机.Text.Trim
            网址1 = TextBox1网址.Text.Trim
            ' On an insert failure, this block exits before the dialog and Close, so no success
            ' message is shown and the form stays open.
            Try
                GPT1sql语句操作("insert into gongsi values('" & 转义(传真1) & "','" & 转义(电话1) & "','" & 转义(地址1) & "','" & 转义(邮箱1) & "','" & 转义(联系人1) & "','" & 转义(公司名称1) & "','" & 转义(公司拼音1) & "','" & 转义(QQ1) & "','" & 转义(手机1) & "','" & 转义(网址1) & "')")
            Catch ex As Exception
                sk(ex)
                Exit Sub
            End Try
            Using 窗口 As New Form2_提示窗口
                窗口.Label1title.Text = "添加成功！"
                窗口.ShowDialog()
            End Using
            Close()
        Catch ex As Exception
            sk(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Doubles each single quote so the value stays inside its SQL literal, for example O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Shared Function 转义(ByVal 值 As String) As String
        Return 值.Replace("'", "''")
    End Function
    Private Sub TextBox1公司名称_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1公司名称.TextChanged
        Try
            If 标记 Then TextBox1公司拼音.Text = PY(TextBox1公司名称.Text.Trim)
        Catch ex As Exception
            sk(ex)
        End Try
    End Sub
    Private Sub 公司资料_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            mh(Handle)
            Dim DT As DataTable = GPT1sql数据表("select * from gongsi")
            If DT.Rows.Count > 0 Then
                Dim DatRow As DataRow
                ' Each row overwrites the boxes, so with several rows the last one is shown.
                For Each DatRow In DT.Rows
                    TextBox1公司名称.Text = DatRow("gongsi").ToString.Trim
                    TextBox1公司拼音.Text = DatRow("gspin").ToString.Trim
                    TextBox1电话.Text = DatRow("dianhua").ToString.Trim
                    TextBox1传真.Text = DatRow("chuanzhen").ToString.Trim
                    TextBox1邮箱.Text = DatRow("youxiang").ToString.Trim
                    TextBox1网址.Text = DatRow("wangzhi").ToString.Trim
                    TextBox1联系人.Text = DatRow("lianxiren").ToString.Trim
                    TextBox1手机.Text = DatRow("shouji").ToString.Trim
                    TextBox1QQ.Text = DatRow("QQhao").ToString.Trim
                    TextBox1地址.Text = DatRow("dizhi").ToString.Trim
                Next
            End If
            ' Puts the caret after the loaded name.
            TextBox1公司名称.SelectionStart = TextBox1公司名称.Text.Length
            Refresh()
            标记 = True
        Catch ex As Exception
            sk(ex)
        End Try
    End Sub
    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub Button1关闭窗口_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1关闭窗口.Click
        Try
            Close()
        Catch ex As Exception
            sk(ex)
        End Try
    End Sub
    Private Sub Panel1父框_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1父框.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                ' Skipped when maximized, so a maximized window is not dragged.
                If Me.WindowState = FormWindowState.Maximized Then Exit Sub
                ReleaseCapture()
                ' ReleaseCapture frees the panel's mouse capture. WM_SYSCOMMAND with SC_MOVE plus
                ' the caption hit-test code then starts the system move loop, as if the title bar
                ' were dragged.
                SendMessage(Me.Handle, &H112, &HF012, 0)
            End If
        Catch ex As Exception
            sk(ex)
        End Try
    End Sub
End Class
