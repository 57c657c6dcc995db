''' <summary>
''' Loads the file named by 文件重命名列 into TextBox1 for editing, adds guidance text and a sample "#B"
''' line when no line of it contains "#", and Button1 overwrites the file with the box's text plus a
''' trailing line break, then closes with DialogResult.OK. Exceptions in both handlers are caught
''' and ignored.
''' </summary>
Public Class Form_重命名列

    Private Sub Form_重命名列_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            TextBox1.Text = (My.Computer.FileSystem.ReadAllText(文件重命名列)).trim()

            '如果已有忽略那一列，则不添加
            Dim 已有忽略代码 As Boolean = False
            Dim allstr As String = My.Computer.FileSystem.ReadAllText(文件重命名列)
            ' Splitting on carriage return alone leaves each line feed at the start of the next
            ' piece, and the Trim calls remove it.
            Dim strarr() As String = allstr.Split(Chr(13))
            For i As Integer = 0 To strarr.Length - 1
                ' A "#" anywhere in a non-blank line counts, so once the guidance has been saved
                ' it is not added again.
                If Not strarr(i).Trim = "" AndAlso strarr(i).Trim.Contains("#") Then
                    已有忽略代码 = True
                End If
            Next
            If Not 已有忽略代码 Then
                '追加忽略代码
                TextBox1.AppendText(vbCrLf & "#norrivan中，文件““重命名列.txt””里一行代表一个要重命名的列名称，以““=””左边的名称为原名，右侧为新名；")
                ' Only the first appended piece starts with a line break, so this text and
                ' everything after it, including "#B", join that same line.
                TextBox1.AppendText("以““#””开头的列表示忽略的列")
                TextBox1.AppendText("在相关窗口中会遍历第一行的列，并对每列查找本文件；有的列名称相同，见全部列名、删除项；参见““如何筛掉不想查看的列””一文（在本软件运行目录下）")
                TextBox1.AppendText("我个人认识：表格遍历列名时，直到查找到对应的名称，为顺着查找；而可以优化后，顺着字符集找：即在查找到对应的集合后，尝试第一个列，如不是，尝试下一个，直到找到")
                TextBox1.AppendText("（下述为示例，可删除下面的示例）表格的第一列是名称，是必然要保留的；所以应该是““#B””")
                TextBox1.AppendText("#B")
            End If

            TextBox1.SelectionStart = 0
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            My.Computer.FileSystem.WriteAllText(文件重命名列, TextBox1.Text & vbCrLf, False)
            MsgBox("已确定")
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception

        End Try
    End Sub

End Class
