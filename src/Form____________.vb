''' <summary>
''' Lets the user paste one keyword per line and looks each one up in 产品信息表 on a background thread,
''' matching against the column picked in ComboBox1搜索字段. The first matching row's ID is appended to
''' the comma-separated 选择商品ID. Keywords with no match are listed in ListBox2, which is shown by
''' narrowing TextBox1. The start button toggles j_stop, and the worker checks it after each line.
''' The form closes with OK once IDs have been gathered.
''' </summary>
Public Class Form_出入库单_批量导入产品
    ''' <summary>
    ''' Comma-separated product IDs. Nothing here clears it, so a second import run appends to the
    ''' IDs from earlier runs.
    ''' </summary>
    Public 选择商品ID As String = ""

    ''' <summary>
    ''' True while the worker runs. Clicking the button again sets it False, and the worker leaves
    ''' its loop after the current line.
    ''' </summary>
    Private j_stop As Boolean = False
    ''' <summary>
    ''' Number of keywords that found a match in the current run; it is reset on each start.
    ''' </summary>
    Private j_sucess As Integer = 0
    Private Sub Form_出入库单_批量导入产品_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            TextBox1.Width += ListBox2.Width

            ComboBox1搜索字段.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1开始导入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1开始导入.Click
        Try
            If Not j_stop Then
                If TextBox1.Text.Trim <> "" Then
                    ListBox2.Items.Clear()
                    ' Splits on CR only, so "a" CR LF "b" gives "a" and LF "b"; the Trim in the
                    ' worker strips the leftover LF.
                    Dim values() As String = TextBox1.Text.Split(ControlChars.Cr)
                    ' The maximum is the last index, so the bar fills exactly at the final line.
                    ProgressBar1.Maximum = values.Length - 1
                    ProgressBar1.Value = 0
                    j_sucess = 0
                    ' Hides the misses from a previous run and gives the text box its full width
                    ' back before starting.
                    If ListBox2.Visible Then
                        Label未成功添加产品.Visible = False
                        ListBox2.Visible = False

                        TextBox1.Width += ListBox2.Width
                        Button1开始导入.Text = "开始导入(&S)"
                    End If
                    j_stop = True
                    Dim th As New Threading.Thread(AddressOf 批量添加线程)
                    th.IsBackground = True
                    th.Start()
                    Button1开始导入.Text = "停止(&S)"
                Else
                    MsgBox("请输入所要搜索的关键字!")
                End If
            Else
                j_stop = False
                Button1开始导入.Text = "开始导入(&S)"
            End If

        Catch ex As Exception
            显示错误信息(ex)
        End Try
    End Sub
    Sub 批量添加线程()
        Try
            Dim values() As String = TextBox1.Text.Split(ControlChars.Cr)
            For i As Integer = 0 To values.Length - 1
                Try
                    Dim 当前进度 As Integer = i
                    ' Copies i into a local so the lambda captures this iteration's value.
                    Invoke(Sub() ProgressBar1.Value = 当前进度)
                Catch : End Try
                Dim tmp As String = values(i).Trim
                If tmp <> "" Then
                    Dim sSQL As String = ""
                    ' Doubles single quotes so the keyword cannot end the SQL literal; % and _
                    ' still act as LIKE wildcards.
                    Dim 关键字 As String = tmp.Replace("'", "''")
                    Select Case ComboBox1搜索字段.Text
                        Case "名 称"
                            sSQL = "名称  like '%" & 关键字 & "%'"
                        Case "品 号"
                            sSQL = "品号  like '%" & 关键字 & "%'"
                        Case "条 码"
                            sSQL = "条码  like '%" & 关键字 & "%'"
                        Case "规 格"
                            sSQL = "规格  like '%" & 关键字 & "%'"
                    End Select
                    Dim da As DataTable = 查询数据表("SELECT * FROM  产品信息表 WHERE " & sSQL)
                    ' When several rows match, only the first row's ID is taken.
                    If da.Rows.Count > 0 Then
                        j_sucess += 1
                        If 选择商品ID = "" Then
                            选择商品ID &= da.Rows(0)("ID")
                        Else
                            选择商品ID &= "," & da.Rows(0)("ID")
                        End If
                    Else
                        Invoke(Sub() ListBox2.Items.Add(tmp))
                    End If
                End If
                ' Checked after the line is processed, so a stop request takes effect between
                ' lines.
                If Not j_stop Then
                    Exit For
                End If
            Next
            If ListBox2.Items.Count > 0 Then
                Invoke(Sub()
                           ListBox2.Visible = True
                       End Sub)
                Invoke(Sub()
                           Label未成功添加产品.Visible = True
                       End Sub)
                ' Narrows the text box by the list's width to make room for the now visible
                ' misses.
                Invoke(Sub() TextBox1.Width -= ListBox2.Width)

            End If
            MsgBox("共成功搜索并添加『" & j_sucess & "』条商品信息.")
            Invoke(Sub() Button1开始导入.Text = "开始导入(&S)")
            ' OK only when every non-blank keyword matched and at least one did; the form is closed on
            ' the UI thread.
            If ListBox2.Items.Count = 0 And j_sucess > 0 Then
                Invoke(Sub() Me.DialogResult = Windows.Forms.DialogResult.OK)

            End If
            ' Clears j_stop on the UI thread so the next click starts a new run instead of
            ' stopping.
            Invoke(Sub()
                       j_stop = False
                       Button1开始导入.Enabled = True
                   End Sub)
        Catch ex As Exception
            显示错误信息(ex)
            Try
                Invoke(Sub()
                           j_stop = False
                           Button1开始导入.Enabled = True
                           Button1开始导入.Text = "开始导入(&S)"
                       End Sub)
            Catch : End Try
        End Try
    End Sub

    ''' <summary>
    ''' Closes with OK when any ID was gathered, otherwise closes without a result.
    ''' </summary>
    Private Sub Button1保存返回_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1保存返回.Click
        Try
            If 选择商品ID.Trim <> "" Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
