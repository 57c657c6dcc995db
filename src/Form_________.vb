''' <summary>
''' Adds a new custom-fee row to the [自定义默认费用] table, or updates an existing row when the caller
''' sets 修改 and 修改id before showing the form. In edit mode, a successful update sets DialogResult to
''' OK, which closes a form shown with ShowDialog. In add mode the form stays open for further
''' entries: Timer1 shows the success label for one second, and 添加成功 is recorded. The closing
''' handler then uses that flag to report OK. The amount box filters keys to digits, one dot, Enter
''' and Backspace.
''' </summary>
Public Class Form_自定义费用_添加
    Public 修改 As Boolean = False
    Public 修改id As Integer = 0
    ''' <summary>
    ''' Once set, this flag is never cleared, so closing after any number of adds still returns OK
    ''' to the caller.
    ''' </summary>
    Dim 添加成功 As Boolean = False

    Private Sub Form_自定义费用_添加_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Index 0 is "出账(-)", the default for a new fee; an edit keeps the state the list set.
            If Not 修改 Then Me.ComboBox1状态.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim s As String = "0"
            ' Only the exact text "0" or blank is rejected, so input such as "0.0" or "." passes
            ' and is saved as typed.
            If TextBox1金额.Text.Trim = "0" OrElse TextBox1金额.Text.Trim = "" Then
                MsgBox("输入的金额无效")
                Exit Sub
            Else
                s = Me.TextBox1金额.Text.Trim
            End If

            If s.Trim = "" Then s = "0"
            ' Both sides of each date literal use 公共变量.日期符号, so the delimiter is whatever that
            ' shared value holds.
            Dim 时间 As String = Me.DateTimePicker1日期.Value.ToString("yyyy-MM-dd")
            If 修改 Then
                '修改
                If SQLHelper.ExecuteNonQuery("update [自定义默认费用] set [日期]=" & 公共变量.日期符号 & 时间 & 公共变量.日期符号 & " ,[状态]='" & ComboBox1状态.Text & "',[备注]='" & TextBox1备注.Text.Replace("'", "''") & "',[金额]='" & s.Replace("'", "''") & "' where ID=" & 修改id) Then
                    MsgBox("添加成功")
                    Me.DialogResult = DialogResult.OK '返回成功
                End If
            Else
                '添加
                If SQLHelper.ExecuteNonQuery("insert into [自定义默认费用] ([添加时间],[日期],[状态],[备注],[金额]) values(" & 公共变量.日期符号 & Now.ToString("yyyy-MM-dd") & 公共变量.日期符号 & "," & 公共变量.日期符号 & 时间 & 公共变量.日期符号 & ",'" & ComboBox1状态.Text & "','" & TextBox1备注.Text.Replace("'", "''") & "','" & s.Replace("'", "''") & "')") Then
                    Me.Label添加成功.Visible = True
                    ' Resetting to "0" means pressing the button again without new input fails the
                    ' check above.
                    TextBox1金额.Text = "0"
                    添加成功 = True
                    Me.Timer1.Interval = 1000
                    Timer1.Enabled = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '自定义费用  控件计时
        Try
            Me.Timer1.Enabled = False
            Me.Label添加成功.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Form_自定义费用_添加_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            '自定义费用  控件窗体关闭
            If 添加成功 Then Me.DialogResult = DialogResult.OK
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox1金额_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1金额.KeyPress
        Try
            '只能输入0到9，小数点，回车和退格，其他（如字母）输入无效   "13"是回车，"8"是退格
            e.Handled = (e.KeyChar < "0"c OrElse e.KeyChar > "9"c) AndAlso e.KeyChar <> ChrW(13) AndAlso e.KeyChar <> ChrW(8)
            '只能输入一个小数点  
            If e.KeyChar = "."c Then
                e.Handled = False
            End If
            If e.KeyChar = "."c AndAlso CType(sender, TextBox).Text.IndexOf(".") >= 0 Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
