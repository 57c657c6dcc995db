' Customizes an inventory form: it relabels and resizes six label/text box pairs from INI
' settings, and opens related tools from buttons and a menu item. 设置大小 reads every value through
' 公用模块.读INI项 from the file named in 配置文件名. Each handler wraps its work in Try: the rename handler
' logs errors through 公用模块.记录错误, and the others ignore them. Column renaming first writes a seed
' file if none exists, then shows Form_重命名列, and calls 重命名列 only when that dialog returns OK.
Imports System.Drawing.Printing
Imports 公用

Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copied from 公用模块.配置文件位置 when the form instance is created, so a later change to that value
    ''' does not reach this form.
    ''' </summary>
    Private 配置文件名 As String = 公用模块.配置文件位置

    ''' <summary>
    ''' Runs the same steps for each of the six pairs, in order from 备注1 to 备注6. A failure in any
    ''' step, such as CInt on a width setting that is not a number, jumps to the empty Catch, so the
    ''' remaining pairs keep their designer layout.
    ''' </summary>
    Sub 设置大小()
        Try
            ' A blank setting falls back to the default caption "备注1". Each non-blank setting is
            ' read twice, once to test it and once to assign it.
            If 公用模块.读INI项("XrwG8cd1vOs=", "d7y3jvPs3Z3ntHWl", "", 配置文件名).ToString() <> "" Then
                Label1备注1.Text = 公用模块.读INI项("XrwG8cd1vOs=", "d7y3jvPs3Z3ntHWl", "", 配置文件名).ToString()
            Else
                Label1备注1.Text = "备注1"
            End If
            Dim ceshi As SizeF
            Using g As Graphics = Label1备注1.CreateGraphics()
                ceshi = g.MeasureString(Label1备注1.Text, Label1备注1.Font)
            End Using
            ' The label takes the measured width of its text, and CInt rounds it (37.6 becomes
            ' 38). The text box below is placed from this width.
            Label1备注1.Width = CInt(ceshi.Width)
            If 公用模块.读INI项("XrwG8cd1vOs=", "6ybNG49VH/A=", "", 配置文件名).ToString() <> "" Then
                ' The text box moves only when a width is configured. It starts where the label
                ' ends, so a label at X=10 with width 38 puts the box at X=48, and its Y stays the
                ' same.
                TextBox1备注1.Location = New Point(Label1备注1.Location.X + Label1备注1.Width, TextBox1备注1.Location.Y)
                TextBox1备注1.Width = CInt(公用模块.读INI项("XrwG8cd1vOs=", "6ybNG49VH/A=", "", 配置文件名).ToString())
            End If

            If 公用模块.读INI项("XrwG8cd1vOs=", "JSzo79OTcRw=", "", 配置文件名).ToString() <> "" Then
                Label1备注2.Text = 公用模块.读INI项("XrwG8cd1vOs=", "JSzo79OTcRw=", "", 配置文件名).ToString()
            Else
                Label1备注2.Text = "备注2"
            End If
            Dim ceshi2 As SizeF
            Using g As Graphics = Label1备注2.CreateGraphics()
                ceshi2 = g.MeasureString(Label1备注2.Text, Label1备注2.Font)
            End Using
            Label1备注2.Width = CInt(ceshi2.Width)
            If 公用模块.读INI项("XrwG8cd1vOs=", "9Y5g3NKIkBw=", "", 配置文件名).ToString() <> "" Then
                TextBox1备注2.Location = New Point(Label1备注2.Location.X + Label1备注2.Width, TextBox1备注2.Location.Y)
                TextBox1备注2.Width = CInt(公用模块.读INI项("XrwG8cd1vOs=", "9Y5g3NKIkBw=", "", 配置文件名).ToString())
            End If

            If 公用模块.读INI项("XrwG8cd1vOs=", "Nd2Y7mZoKcQ=", "", 配置文件名).ToString() <> "" Then
                Label1备注3.Text = 公用模块.读INI项("XrwG8cd1vOs=", "Nd2Y7mZoKcQ=", "", 配置文件名).ToString()
            Else
                Label1备注3.Text = "备注3"
            End If
            Dim ceshi3 As SizeF
            Using g As Graphics = Label1备注3.CreateGraphics()
                ceshi3 = g.MeasureString(Label1备注3.Text, Label1备注3.Font)
            End Using
            Label1备注3.Width = CInt(ceshi3.Width)
            If 公用模块.读INI项("XrwG8cd1vOs=", "xn+58f0D7VU=", "", 配置文件名).ToString() <> "" Then
                TextBox1备注3.Location = New Point(Label1备注3.Location.X + Label1备注3.Width, TextBox1备注3.Location.Y)
                TextBox1备注3.Width = CInt(公用模块.读INI项("XrwG8cd1vOs=", "xn+58f0D7VU=", "", 配置文件名).ToString())
            End If
            If 公用模块.读INI项("XrwG8cd1vOs=", "6QsdcUMBn2o=", "", 配置文件名).ToString() <> "" Then
                Label1备注4.Text = 公用模块.读INI项("XrwG8cd1vOs=", "6QsdcUMBn2o=", "", 配置文件名).ToString()
            Else
                Label1备注4.Text = "备注4"
            End If
            Dim ceshi4 As SizeF
            Using g As Graphics = Label1备注4.CreateGraphics()
                ceshi4 = g.MeasureString(Label1备注4.Text, Label1备注4.Font)
            End Using
            Label1备注4.Width = CInt(ceshi4.Width)
            If 公用模块.读INI项("XrwG8cd1vOs=", "32D2uqf16CI=", "", 配置文件名).ToString() <> "" Then
                TextBox1备注4.Location = New Point(Label1备注4.Location.X + Label1备注4.Width, TextBox1备注4.Location.Y)
                TextBox1备注4.Width = CInt(公用模块.读INI项("XrwG8cd1vOs=", "32D2uqf16CI=", "", 配置文件名).ToString())
            End If

            If 公用模块.读INI项("XrwG8cd1vOs=", "BAu/c4SnoYU=", "", 配置文件名).ToString() <> "" Then
                Label1备注5.Text = 公用模块.读INI项("XrwG8cd1vOs=", "BAu/c4SnoYU=", "", 配置文件名).ToString()
            Else
                Label1备注5.Text = "备注5"
            End If
            Dim ceshi5 As SizeF
            Using g As Graphics = Label1备注5.CreateGraphics()
                ceshi5 = g.MeasureString(Label1备注5.Text, Label1备注5.Font)
            End Using
            Label1备注5.Width = CInt(ceshi5.Width)
            If 公用模块.读INI项("XrwG8cd1vOs=", "QgUIhGlsLx4=", "", 配置文件名).ToString() <> "" Then
                TextBox1备注5.Location = New Point(Label1备注5.Location.X + Label1备注5.Width, TextBox1备注5.Location.Y)
                TextBox1备注5.Width = CInt(公用模块.读INI项("XrwG8cd1vOs=", "QgUIhGlsLx4=", "", 配置文件名).ToString())
            End If

            If 公用模块.读INI项("XrwG8cd1vOs=", "AhBmWFGEm2U=", "", 配置文件名).ToString() <> "" Then
                Label1备注6.Text = 公用模块.读INI项("XrwG8cd1vOs=", "AhBmWFGEm2U=", "", 配置文件名).ToString()
            Else
                Label1备注6.Text = "备注6"
            End If
            Dim ceshi6 As SizeF
            Using g As Graphics = Label1备注6.CreateGraphics()
                ceshi6 = g.MeasureString(Label1备注6.Text, Label1备注6.Font)
            End Using
            Label1备注6.Width = CInt(ceshi6.Width)
            If 公用模块.读INI项("XrwG8cd1vOs=", "16K2lQXxuFI=", "", 配置文件名).ToString() <> "" Then
                TextBox1备注6.Location = New Point(Label1备注6.Location.X + Label1备注6.Width, TextBox1备注6.Location.Y)
                TextBox1备注6.Width = CInt(公用模块.读INI项("XrwG8cd1vOs=", "16K2lQXxuFI=", "", 配置文件名).ToString())
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1添加客户供应商_Click(sender As Object, e As EventArgs) Handles Button1添加客户供应商.Click
        Try
            ' Both branches check 公用模块.检查权限级别 with 供应商权限码 and return early if it fails. Only 状态 =
            ' 2 sets the caption, tags and 标记 = 1 on the 供应商 dialog before it opens.
            If 状态 = 2 Then
                If Not 公用模块.检查权限级别(0, 公用模块.供应商权限码) Then Exit Sub
                Dim form As New 供应商
                form.Text = "添加供应商"
                form.标记文字 = "64aek5MzRd8="
                form.TextBox1搜索名称.Tag = "807VnonJPY0="
                form.Button1添加新供应商.Text = "LFN2yIteLXo="
                form.标记 = 1
                form.ShowDialog()
            Else
                If Not 公用模块.检查权限级别(0, 公用模块.供应商权限码) Then Exit Sub
                Dim form As New 供应商
                form.ShowDialog()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub 重命名列ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 重命名列ToolStripMenuItem.Click
        Try
            ' The seed file is built only when it is missing, so an existing file is never
            ' overwritten here.
            If Not FileIO.FileSystem.FileExists(公用模块.列重命名文件) Then
                Dim ss As String = ""
                For i As Integer = 0 To DataGridView1.ColumnCount - 1
                    ' Each column name has a fixed substring removed. Names that contain one
                    ' marker, or equal another, are skipped. Every kept name is followed by a
                    ' separator, so columns A and B give "A", separator, "B", separator.
                    Dim name As String = DataGridView1.Columns(i).Name.Replace("nrTrmpy4GcwHxK7jZkscR93JN+h1od93", "")
                    If name.Contains("otXHoo5uCZ8=") OrElse name = "7X3nX1MT238=" Then
                        Continue For
                    End If
                    ss += name & "pU64hkSKCGs="
                Next
                ' The False argument replaces any file contents instead of appending.
                FileIO.FileSystem.WriteAllText(公用模块.列重命名文件, ss, False)
            End If

            Dim frm2 As New Form_重命名列()
            Dim x As DialogResult = frm2.ShowDialog()
            ' A result other than OK, including a closed dialog, leaves the columns as they are.
            If x = DialogResult.OK Then
                重命名列()
            End If
        Catch ex As Exception
            公用模块.记录错误(ex)
        End Try
    End Sub

    Private Sub Button管理_Click(sender As Object, e As EventArgs) Handles Button管理.Click
        Try
            ' The path is the program folder joined to a fixed string. If Process.Start fails, the
            ' error is ignored.
            Process.Start(公用模块.程序文件夹 & "0D1Cibw5Bd4=")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button下载模板_Click(sender As Object, e As EventArgs) Handles Button下载模板.Click
        Try
            ' A template address that is blank or only whitespace opens nothing.
            If 公用模块.模板下载地址.Trim <> "" Then
                公用模块.打开网页(公用模块.模板下载地址)
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
