' Backs up and restores the program's data between the program directory and a user-chosen folder.
' Each direction is started by a button that checks the inputs, disables itself and runs the work
' on a background thread. The worker reads control values through 界面值, which runs each read on the
' UI thread. Backup copies into a new timestamped folder and keeps its path in 备份目录路径, so that
' sql备份 can write its .dmp file beside the copied files. Restore reads from the chosen folder and
' hands that folder's .dmp path to sql恢复1.
Imports System.Data.SqlClient
Imports System.IO
''' <summary>
''' Copies the database (Excel.exe, the file 公用函数 opens), the 报表 folder and the 图片 folder to a new folder under the chosen directory, and
''' copies them back. SQL Server backup and restore run only when 系统参数.运行模式 is "反序列化".
''' </summary>
Public Class Form2_备份数据到U盘
    ''' <summary>
    ''' 开始备份 sets this on the worker thread before it calls sql备份, which reads it as the backup
    ''' target. It stays empty until a backup has run.
    ''' </summary>
    Dim 备份目录路径 As String = ""

    Private Sub Button1选择目录_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1选择目录.Click
        Try
            Dim myFolder As New FolderBrowserDialog
            Dim resultValue As DialogResult
            resultValue = myFolder.ShowDialog
            If resultValue = DialogResult.OK Then
                TextBox1U盘目录.Text = myFolder.SelectedPath
            End If
        Catch ex As Exception
            writeERRORlog(ex)
        End Try
    End Sub

    Private Sub Button1开始备份_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1开始备份.Click
        Try


            ' When the box is empty, the folder dialog opens once. The check that follows stops
            ' the run if the dialog was cancelled.
            If TextBox1U盘目录.Text.Trim = "" Then
                MsgBox("请先选择U盘(或磁盘)目录")
                Button1选择目录_Click(Nothing, Nothing)
            End If
            If TextBox1U盘目录.Text.Trim = "" Then Exit Sub
            ' With nothing ticked, the database is forced on, so every run copies at least the database.
            If Not CheckBox1备份数据库.Checked And Not CheckBox1产品图片文件.Checked And Not CheckBox1打印模板文件.Checked Then
                CheckBox1备份数据库.Checked = True
            End If
            ' Keeps a second click from starting another worker while one is running. 开始备份 turns
            ' the button back on through Invoke.
            Button1开始备份.Enabled = False

            Dim mfiletogo As New Threading.Thread(AddressOf 开始备份)
            ' A background thread does not keep the process alive when the application exits.
            mfiletogo.IsBackground = True
            mfiletogo.Start()
        Catch ex As Exception
            writeERRORlog(ex)
        End Try

    End Sub

    Sub 开始备份()

        Try
            备份目录路径 = 界面值(Function() TextBox1U盘目录.Text) & "\数据备份_" & DateTime.Now.ToString("yyyyMMddHHmmss")

            If My.Computer.FileSystem.DirectoryExists(备份目录路径) = False Then
                My.Computer.FileSystem.CreateDirectory(备份目录路径)
            End If

            If 界面值(Function() CheckBox1备份数据库.Checked) = True Then
                ' CopyFile without an overwrite argument throws if the target exists. The outer
                ' catch then logs the error and skips the remaining items.
                My.Computer.FileSystem.CopyFile(程序目录 & "\Excel.exe", 备份目录路径 & "\Excel.exe")

            End If
            If 界面值(Function() CheckBox1打印模板文件.Checked) = True Then
                My.Computer.FileSystem.CopyDirectory(程序目录 & "\报表", 备份目录路径 & "\报表")

            End If

            If 界面值(Function() CheckBox1产品图片文件.Checked) = True Then
                My.Computer.FileSystem.CopyDirectory(程序目录 & "\图片", 备份目录路径 & "\图片")
            End If


            ' Errors from the SQL Server step are caught here without logging, so the file copies
            ' still end at the success prompt.
            Try
                If 系统参数.运行模式 = "反序列化" Then
                    sql备份()

                End If
            Catch ex As Exception

            End Try
            ' The button belongs to the UI thread, so it is changed through Invoke. Process.Start
            ' with a folder path opens that folder in the shell.
            Me.Invoke(New Action(Sub() Button1开始备份.Enabled = True))
            If MsgBox("操作成功,是否立即打开U盘目录?", vbYesNo, "数据备份成功") = vbYes Then
                System.Diagnostics.Process.Start(备份目录路径)
            End If
        Catch ex As Exception
            writeERRORlog(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Connection values come from the t800 section through 读取配置项 with JS密钥. The 备份包 value is
    ''' appended as extra connection-string options. The .dmp path is resolved by the SQL Server
    ''' service, so the folder must be reachable from that server.
    ''' </summary>
    Public Sub sql备份()
        Try


            Dim appssServer1 As String = ""
            Dim appssName1 As String = ""
            Dim appssID1 As String = ""
            Dim appssPasswd1 As String = ""
            Dim sqlaa As String = ""
            appssServer1 = (读取配置项("t800", "服务器", "", JS密钥)).ToString
            appssName1 = (读取配置项("t800", "数据库", "", JS密钥)).ToString
            appssID1 = (读取配置项("t800", "用户ID", "", JS密钥)).ToString
            appssPasswd1 = (读取配置项("t800", "密码", "", JS密钥)).ToString
            sqlaa = (读取配置项("t800", "备份包", "", JS密钥)).ToString

            Dim conAA As New SqlConnection("server=" & appssServer1 & ";database=" & appssName1 & ";user id=" & appssID1 & ";password=" & appssPasswd1 & ";" & sqlaa & ";connection reset=false")
            Dim cmd1 As New SqlCommand
            cmd1.CommandType = CommandType.Text
            cmd1.Connection = conAA
            ' BACKUP accepts variables for both the database name and the disk path, so both are
            ' sent as parameters instead of being placed in the text.
            cmd1.CommandText = "USE master backup database @dbName to disk=@diskFile"
            cmd1.Parameters.AddWithValue("@dbName", appssName1)
            cmd1.Parameters.AddWithValue("@diskFile", 备份目录路径 & "\备份包0001.dmp")
            Try
                conAA.Open()
                cmd1.ExecuteNonQuery()
            Catch ex As Exception
                writeERRORlog(ex)
                ' Leaving the Try still runs Finally, which closes and disposes the connection.
                Exit Try
            Finally
                conAA.Close()
                conAA.Dispose()
            End Try
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when RESTORE runs without error, and False after logging a failure. An
    ''' exception from Open reaches the caller, where 开始恢复 counts it as a failure.
    ''' </summary>
    Public Function sql恢复1(ByVal dbFile As String) As Boolean
        Dim appssServer1 As String = ""
        Dim appssName1 As String = ""
        Dim appssID1 As String = ""
        Dim appssPasswd1 As String = ""
        Dim sqlaa As String = ""
        appssServer1 = (读取配置项("t800", "服务器", "", JS密钥)).ToString
        appssName1 = (读取配置项("t800", "数据库", "", JS密钥)).ToString
        appssID1 = (读取配置项("t800", "用户ID", "", JS密钥)).ToString
        appssPasswd1 = (读取配置项("t800", "密码", "", JS密钥)).ToString
        sqlaa = (读取配置项("t800", "备份包", "", JS密钥)).ToString

        Dim conAA As New SqlConnection("server=" & appssServer1 & ";database=" & appssName1 & ";user id=" & appssID1 & ";password=" & appssPasswd1 & ";" & sqlaa & ";")
        Dim dbName As String = appssName1
        Dim newDbConfigSql As String
        ' The text is built by formatting, so the name is bracketed with ] doubled and the path is
        ' quoted with ' doubled. For example, a]b becomes [a]]b], and D:\it's\x.dmp becomes
        ' 'D:\it''s\x.dmp'. WITH REPLACE overwrites the existing database, and USE master moves
        ' the session off it first.
        newDbConfigSql = String.Format("USE master RESTORE DATABASE [{0}] from disk='{2}' WITH REPLACE", dbName.Replace("]", "]]"), dbName.Replace("]", "]]"), dbFile.Replace("'", "''"))
        Dim cmd As SqlCommand
        cmd = New SqlCommand(newDbConfigSql, conAA)
        cmd.CommandType = CommandType.Text
        conAA.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            writeERRORlog(ex)
            Dim aa As String = ex.Message
            conAA.Close()
            Return False
        End Try
        conAA.Close()
        Return True
    End Function

    ''' <summary>
    ''' Keeps the heading label in step with the tab that is shown.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Try
            If TabControl1.SelectedTab Is TabPage2恢复 Then Label2.Text = "数据恢复"
            If TabControl1.SelectedTab Is TabPage1备份 Then Label2.Text = "数据备份"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1恢复选择目录_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1恢复选择目录.Click

        Try
            Dim myFolder As New FolderBrowserDialog
            ' No new-folder button, because restore reads from a folder that already exists.
            myFolder.ShowNewFolderButton = False
            If myFolder.ShowDialog = DialogResult.OK Then
                TextBox1恢复U盘目录.Text = myFolder.SelectedPath
            End If
        Catch ex As Exception
            writeERRORlog(ex)
        End Try
    End Sub

    Private Sub Button1开始恢复_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1开始恢复.Click
        Try


            ' Unlike backup, a cancelled dialog does not stop the run here. An empty path is
            ' rejected by the existence test in 开始恢复.
            If TextBox1恢复U盘目录.Text.Trim = "" Then
                MsgBox("请先选择U盘(或磁盘)目录")
                Button1恢复选择目录_Click(Nothing, Nothing)
            End If
            If CheckBox1恢复数据库文件.Checked = False And CheckBox1恢复产品图片文件.Checked = False And CheckBox1恢复打印模板报表文件.Checked = False Then
                CheckBox1恢复数据库文件.Checked = True
            End If
            Button1开始恢复.Enabled = False
            Dim mfiletogo As New Threading.Thread(AddressOf 开始恢复)
            mfiletogo.IsBackground = True
            mfiletogo.Start()
        Catch ex As Exception
            writeERRORlog(ex)
        End Try


    End Sub

    Sub 开始恢复()

        Try
            Dim upath As String = 界面值(Function() TextBox1恢复U盘目录.Text)
            ' Pick the 数据备份_ folder itself; Excel.exe, 报表 and 图片 are expected directly inside it.
            If My.Computer.FileSystem.DirectoryExists(upath) = False Then
                MsgBox("数据备份目录选择错误,请重新选择")
                Exit Sub
            End If
            ' The program directory is the restore target and is created if it is missing.
            Dim mpaht_nee As String = 程序目录
            If My.Computer.FileSystem.DirectoryExists(mpaht_nee) = False Then
                My.Computer.FileSystem.CreateDirectory(mpaht_nee)
            End If
            If 界面值(Function() CheckBox1恢复数据库文件.Checked) = True Then

                ' Overwrite is on, so current files are replaced. A missing source item throws,
                ' and the outer catch logs it and skips the later items and the database step.
                My.Computer.FileSystem.CopyFile(upath & "\Excel.exe", 程序目录 & "\Excel.exe", True)

            End If
            If 界面值(Function() CheckBox1恢复打印模板报表文件.Checked) = True Then
                My.Computer.FileSystem.CopyDirectory(upath & "\报表", mpaht_nee & "\报表", True)

            End If


            If 界面值(Function() CheckBox1恢复产品图片文件.Checked) = True Then
                My.Computer.FileSystem.CopyDirectory(upath & "\图片", mpaht_nee & "\图片", True)

            End If
            ' Starts as True, so when 运行模式 is not "反序列化" only the file copies decide whether the
            ' restore succeeded.
            Dim sql恢复成功 As Boolean = True
            Try
                If 系统参数.运行模式 = "反序列化" Then '恢复数据库
                    ' This is the same file name that sql备份 writes into each backup folder.
                    sql恢复成功 = sql恢复1(upath & "\备份包0001.dmp")

                End If
            Catch ex As Exception
                writeERRORlog(ex)
                sql恢复成功 = False
            End Try
            Me.Invoke(New Action(Sub() Button1开始恢复.Enabled = True))
            If Not sql恢复成功 Then
                MsgBox("数据库恢复失败", vbOKOnly, "恢复失败")
                Exit Sub
            End If
            ' Application.Restart starts the program again so that it loads the restored files.
            If MsgBox("恢复成功,是否应用程式?", vbYesNo, "恢复成功") = vbYes Then Application.Restart()
        Catch ex As Exception
            writeERRORlog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Control.Invoke runs the lambda on the UI thread and blocks the worker until it returns. The
    ''' Object it returns is cast back to T, so 界面值(Function() CheckBox1备份数据库.Checked) yields a
    ''' Boolean.
    ''' </summary>
    Private Function 界面值(Of T)(ByVal 取值 As Func(Of T)) As T
        Return CType(Me.Invoke(取值), T)
    End Function

End Class
