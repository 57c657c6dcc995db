''' <summary>
''' Backs up, restores and deletes copies of the data.mdb database, with a list box of backup file
''' names as the shared state. On load, the list is filled from the backup folder under the startup
''' path, while backup, restore and delete work on the backup folder under 返回单位文件目录. Restore and
''' delete both join the selected list text onto that folder, so the list must hold bare file names.
''' Button2 simply runs the restore handler.
''' </summary>
Public Class 备份数据库
    Private Sub 备份数据库_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            窗口置顶(Me.Handle)
            Dim num As Integer = 0
            Dim array As New ArrayList
            Dim str1 As String = Application.StartupPath & "\备份\"
            If str1 = "" Then
                MsgBox("请先设置数据库路径！")
                Exit Sub
            End If
            array = GetFilesFromDir(str1)
            For num = 0 To array.Count - 1
                ' The match is anywhere in the path, so a name such as "a.mdb.bak" is listed too.
                If array.Item(num).ToString.Contains(".mdb") = True Then
                    ' Strips the folder prefix so only the bare file name is stored, which restore
                    ' and delete later append to the backup folder.
                    Me.ListBox1.Items.Add(array.Item(num).ToString.Replace(Application.StartupPath & "\备份\", ""))
                End If
            Next
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If My.Computer.FileSystem.DirectoryExists(返回单位文件目录 & "备份\") = False Then My.Computer.FileSystem.CreateDirectory(返回单位文件目录 & "备份\")
            ' Every part is zero-padded and the seconds are included, so the 5th at 9:07:03 gives
            ' "-05 0907分03.mdb". Only two backups in the same second get the same name.
            Dim name As String = Now.ToString("yyyy-MM-dd HHmm分ss") & ".mdb"
            ' Without the overwrite flag, a name that already exists makes CopyFile throw. The
            ' error is then logged and nothing is added to the list.
            My.Computer.FileSystem.CopyFile(返回单位文件目录 & "数据" & "\" & "data.mdb", 返回单位文件目录 & "\备份\" & name)
            Me.ListBox1.Items.Add(name)
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2还原选中数据库.Click
        Try
            恢复选中数据库ToolStripMenuItem_Click(Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 删除选中数据库ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 删除选中数据库ToolStripMenuItem.Click
        Try
            If MsgBox("是否删除选中的历史数据库", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                ' Text is the selected item's text, or empty when nothing is selected.
                Dim val As String = Me.ListBox1.Text.Trim
                If val = "" Then
                    MsgBox("请先生成/选中数据库！")
                    Exit Sub
                End If
                Dim str2 As String = 返回单位文件目录 & "\备份\" & val
                System.IO.File.Delete(str2)
                ' Runs only after Delete returns, so a failed delete leaves the list unchanged.
                Me.ListBox1.Items.RemoveAt(Me.ListBox1.SelectedIndex)
                MsgBox("删除成功！")
            End If
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub

    Private Sub 恢复选中数据库ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 恢复选中数据库ToolStripMenuItem.Click
        Try
            If MsgBox("是否确定要替换原来的数据库？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                If My.Computer.FileSystem.DirectoryExists(返回单位文件目录 & "备份\") = False Then My.Computer.FileSystem.CreateDirectory(返回单位文件目录 & "备份\")
                Dim val As String = Me.ListBox1.Text.Trim
                If val = "" Then
                    MsgBox("请先生成/选中数据库！")
                    Exit Sub
                End If
                Dim str2 As String = 返回单位文件目录 & "\备份\" & val
                ' Overwrite is True, so the live data.mdb is replaced by the selected backup.
                My.Computer.FileSystem.CopyFile(str2, 返回单位文件目录 & "数据" & "\" & "data.mdb", True)
                MsgBox("恢复成功！")
            End If
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub
End Class
