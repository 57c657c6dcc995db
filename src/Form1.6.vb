Imports System.Data.OleDb
Imports System.Text
Imports System.Web.Security

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Runs the entire startup in a fixed order, and later steps depend on earlier ones. The order
    ''' is: single-instance check, splash, install checks, staged updates, SQL host lookup, display
    ''' settings, daily backup, resource extraction, lock probe, machine code, optional online
    ''' login, database selection, schema upgrades, user login, license checks, then UI setup.
    ''' DbType and SqlServerConectInfo must be set before any GetConnectionString call. The
    ''' permission fields must be filled by login before the toolbar is trimmed. MachineCode must
    ''' exist before the license file is compared with it.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' GetProcessesByName returns every process with this executable's name, including the
        ' current one. UBound is the last index, so a lone instance gives an array of length 1 and
        ' UBound 0, and startup continues. A second launch gives length 2 and UBound 1, so that
        ' second copy takes the branch below.
        Try
            '禁止同时重复启动相同程序
            If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
                ' The form is hidden before the modal dialog so the main window never appears.
                ' After the dialog closes, Dispose and Exit Sub end the load, so none of the later
                ' startup steps run for the duplicate instance.
                Me.Visible = False
                Dim f As New Form2_程序已启动
                f.ShowDialog()
                Me.Dispose()
                Exit Sub
            End If
        Catch ex As Exception
            ' A failure while querying processes is only shown to the user. Startup then carries
            ' on as if this were the only instance.
            MsgBox(ex.Message)
        End Try

        ' The splash form is shown non-modally so Load can keep working. Its progress bar runs on
        ' a 0–100 scale and is advanced in steps to 15, 65, 85 and 95 before the splash is closed
        ' near the end.
        Dim frmSZKXT As New 系统启动
        frmSZKXT.Show()
        frmSZKXT.ProgressBar1.Maximum = 100
        frmSZKXT.ProgressBar1.Value = 2
        frmSZKXT.fs.Text = DecryptText("", BuildKey("ENCRYPTION_KEY"))
        ' The UI thread stays busy inside Load until it returns, so each splash update needs an
        ' explicit Refresh to repaint at once.
        frmSZKXT.Refresh()

        Try
            ' The path is lowercased, so the "temp" test ignores case. It is a plain substring
            ' test, so any folder name containing those four letters anywhere in the path also
            ' matches, not only a temp directory.
            Dim strUa As String = Application.StartupPath.ToString.ToLower '得到运行文件的路径
            If strUa.Contains("temp") Then
                MsgBox(DecryptText("", BuildKey("ENCRYPTION_KEY")) & "" & DecryptText("", BuildKey("ENCRYPTION_KEY")))
                ' The two flags are set just before the process is killed. Kill ends the process
                ' at once without running form closing events, so nothing after this point
                ' executes.
                IsLoadOK = True
                IsTime = True
                System.Diagnostics.Process.GetCurrentProcess.Kill()
            End If

            ' ShellPath is joined directly to the file name, so it has to end with a path
            ' separator for this check to look in the right folder. If the file is absent, the
            ' user sees a message and the process is killed.
            If Not My.Computer.FileSystem.FileExists(ShellPath & "prozd.dat") Then
                MsgBox(DecryptText("", BuildKey("ENCRYPTION_KEY")))
                IsLoadOK = True
                IsTime = True
                System.Diagnostics.Process.GetCurrentProcess.Kill()
            End If
        Catch ex As Exception
            ' Errors from the two checks above are only logged, and startup continues.
            LogError(ex)
        End Try

        ' Files staged in the "uploaded" folder are applied over the install folder, with
        ' overwrite enabled. The staging folder is then deleted recursively, so each upload is
        ' applied once. All of this sits in one Try, so if any copy throws, the delete is skipped
        ' and the staged files are applied again on the next start.
        Dim uDir As String = ShellPath & "uploaded"
        If My.Computer.FileSystem.DirectoryExists(uDir) Then
            Try
                If My.Computer.FileSystem.FileExists(uDir & "\Excel.exe") Then
                    My.Computer.FileSystem.CopyFile(uDir & "\Excel.exe", ShellPath & "\Excel.exe", True)
                End If
                If My.Computer.FileSystem.DirectoryExists(uDir & "\AccessRun") Then
                    My.Computer.FileSystem.CopyDirectory(uDir & "\AccessRun", ShellPath & "\AccessRun", True)
                End If
                If My.Computer.FileSystem.DirectoryExists(uDir & "\SQL") Then
                    My.Computer.FileSystem.CopyDirectory(uDir & "\SQL", ShellPath & "\SQL", True)
                End If
                ' The delete runs only after all three copy steps succeed.
                System.IO.Directory.Delete(uDir, True)
            Catch ex As Exception
                LogError(ex)
            End Try
        End If

        ' When a host setting exists, a web page is fetched from an address built from a
        ' DecryptText result, the host and the optional port. The port is left blank when it is
        ' not set.
        Try
            If ReadIni("", "", "", IniFile).ToString <> "" Then
                Dim strPort As String = ""
                If ReadIni("", "SQLport", "", IniFile).ToString <> "" Then
                    strPort = ReadIni("", "SQLport", "", IniFile).ToString
                End If
                Dim strHost As String = ReadIni("", "", "", IniFile).ToString
                Dim strHtml As String = GetWebText(DecryptText("", BuildKey("ENCRYPTION_KEY")) & strHost & "" & strPort)
                If strHtml.Trim <> "" Then
                    ' GetBetween extracts the text lying between two markers in the page. Only a
                    ' non-blank, trimmed result overwrites SQLIP, so a failed lookup or an
                    ' exception keeps the previously saved address.
                    Dim strIp As String = GetBetween("", "", strHtml)
                    If strIp.Trim <> "" Then
                        WriteIni("", "SQLIP", strIp.Trim, IniFile)
                    End If
                End If
            End If
        Catch ex As Exception
            LogError(ex)
        End Try

        ' Each display setting is read and applied only when the stored text is non-empty.
        ' Otherwise the values already held by the fields stay in force.
        If ReadIni("", "", "", IniFile).ToString <> "" Then
            FormatSetting = ReadIni("", "", "", IniFile).ToString
            ApplyFormatSetting()
        End If
        If ReadIni("", "", "", IniFile).ToString <> "" Then
            AmountFormat = ReadIni("", "", "", IniFile).ToString
            ApplyAmountFormat()
            ' The grid amount format is refreshed after ApplyAmountFormat so the grids pick up the
            ' newly read AmountFormat.
            DGV金额格式()
        End If
        If ReadIni("", "", "", IniFile).ToString <> "" Then
            ' CBool accepts "True"/"False" in any case and numeric text, where "0" gives False and
            ' other numbers give True. Any other text throws.
            SettingFlagA = CBool(ReadIni("", "", "", IniFile).ToString)
        End If
        If ReadIni("", "", "", IniFile).ToString <> "" Then
            SettingFlagB = CBool(ReadIni("", "", "", IniFile).ToString)
        Else
            ' When flag B has no stored value, its current default is written back, so the next
            ' start finds a value.
            WriteIni("", "", CStr(SettingFlagB), IniFile)
        End If

        ' The backup runs only when bNetConect is set and differs from the DecryptText result it
        ' is compared with. In other words, it runs for the non-SQL branch, which works on the
        ' file under DataPath.
        Try
            If ReadIni("", "bNetConect", "", IniFile).ToString <> "" Then
                If ReadIni("", "bNetConect", "", IniFile).ToString = DecryptText("", BuildKey("ENCRYPTION_KEY")) Then

                Else
                    Dim backupDir As String = ""
                    If Not My.Computer.FileSystem.DirectoryExists(backupDir) Then
                        My.Computer.FileSystem.CreateDirectory(backupDir)
                    End If
                    Try
                        If My.Computer.FileSystem.DirectoryExists(backupDir) Then
                            ' The name is built from year, month and day without zero padding, so
                            ' each calendar day maps to one name. That name lets the existence
                            ' check below limit copying to once per day.
                            Dim backupName As String = Now.Year & "" & Now.Month & "" & Now.Day & ""
                            ' If today's copy already exists, it is left alone. CopyFile without
                            ' overwrite would otherwise throw on an existing target.
                            If My.Computer.FileSystem.FileExists(backupDir & "" & backupName) Then

                            Else
                                My.Computer.FileSystem.CopyFile(DataPath & "\Excel.exe", backupDir & "" & backupName)
                            End If
                            Try
                                ' Only the single backup named for exactly seven days ago is
                                ' removed. Backups from days when the program was not started are
                                ' never matched again and stay on disk.
                                Dim oldName As String = Now.AddDays(-7).Year & "" & Now.AddDays(-7).Month & "" & Now.AddDays(-7).Day & ""
                                If My.Computer.FileSystem.FileExists(backupDir & "" & oldName) Then
                                    System.IO.File.Delete(backupDir & "" & oldName)
                                End If
                            Catch ex As Exception
                                LogError(ex)
                            End Try
                        End If
                    Catch ex As Exception
                        LogError(ex)
                    End Try
                End If
            End If
        Catch ex As Exception
            LogError(ex)
        End Try

        Try
            ' AccessRun.zd is removed on every start. dungb.zd is rebuilt from the string resource
            ' only when it is missing, so the append flag in the write below always starts from an
            ' empty file.
            If My.Computer.FileSystem.FileExists(ShellPath & "AccessRun.zd") Then
                System.IO.File.Delete(ShellPath & "AccessRun.zd")
            End If
            If Not My.Computer.FileSystem.FileExists(ShellPath & "dungb.zd") Then
                Dim fcf As System.Resources.ResourceManager = My.Resources.ResourceManager
                Dim dbstring As Object = fcf.GetObject("dungb.zd")
                ' Encoding.Default is the system's ANSI code page, so the file's bytes depend on
                ' the machine's regional settings.
                My.Computer.FileSystem.WriteAllText(ShellPath & "dungb.zd", CStr(dbstring), True, Encoding.Default)
            End If
            ' The folders are created before any file is written into them, because FileStream
            ' does not create missing directories.
            If Not My.Computer.FileSystem.DirectoryExists(DataPath & "AccessRun") Then
                My.Computer.FileSystem.CreateDirectory(DataPath & "AccessRun")
            End If
            ' Excel.exe inside AccessScripts is only extracted on the run that creates the folder.
            ' If the folder already exists, this file is not checked again, whereas the files
            ' further down are checked one by one.
            If Not My.Computer.FileSystem.DirectoryExists(DataPath & "AccessRun\AccessScripts") Then
                My.Computer.FileSystem.CreateDirectory(DataPath & "AccessRun\AccessScripts")
                If Not System.IO.File.Exists(DataPath & "AccessRun\AccessScripts\Excel.exe") Then
                    Try
                        Dim fcf As System.Resources.ResourceManager = My.Resources.ResourceManager
                        Dim fdb() As Byte = CType(fcf.GetObject("Excel"), Byte())
                        ' The embedded byte resource is written whole through a BinaryWriter.
                        ' Closing the FileStream flushes it to disk. OpenOrCreate is used only on
                        ' files just found to be missing, so no stale tail can remain.
                        Dim fs As New System.IO.FileStream(DataPath & "AccessRun\AccessScripts\Excel.exe", IO.FileMode.OpenOrCreate)
                        Dim bw As New System.IO.BinaryWriter(fs)
                        bw.Write(fdb)
                        fs.Close()
                    Catch ex As Exception
                    End Try
                End If
            End If
            Try
                ' A second copy of the same Excel resource goes beside the executable. Errors are
                ' silently ignored, so a missing resource just leaves the file absent until a
                ' later start retries.
                If Not System.IO.File.Exists(Application.StartupPath & "\Excel.exe") Then
                    Try
                        Dim fcf As System.Resources.ResourceManager = My.Resources.ResourceManager
                        Dim fdb() As Byte = CType(fcf.GetObject("Excel"), Byte())
                        Dim fs As New System.IO.FileStream(Application.StartupPath & "\Excel.exe", IO.FileMode.OpenOrCreate)
                        Dim bw As New System.IO.BinaryWriter(fs)
                        bw.Write(fdb)
                        fs.Close()
                    Catch ex As Exception
                    End Try
                End If
            Catch ex As Exception
            End Try
            Try
                ' Each support file is extracted only if missing, inside its own Try, so one
                ' failing resource does not stop the rest. Resource keys differ from file names;
                ' for example "InteropExcel" becomes Interop.Excel.dll and "OmniCorexml" becomes
                ' OmniCore.xml.
                If Not System.IO.File.Exists(DataPath & "AccessRun\AccessScripts\CodeBuilder.dll") Then
                    Try
                        Dim fcf As System.Resources.ResourceManager = My.Resources.ResourceManager
                        Dim fdb() As Byte = CType(fcf.GetObject("CodeBuilder"), Byte())
                        Dim fs As New System.IO.FileStream(DataPath & "AccessRun\AccessScripts\CodeBuilder.dll", IO.FileMode.OpenOrCreate)
                        Dim bw As New System.IO.BinaryWriter(fs)
                        bw.Write(fdb)
                        fs.Close()
                    Catch ex As Exception
                    End Try
                End If
                If Not System.IO.File.Exists(DataPath & "AccessRun\AccessScripts\Interop.Excel.dll") Then
                    Try
                        Dim fcf As System.Resources.ResourceManager = My.Resources.ResourceManager
                        Dim fdb() As Byte = CType(fcf.GetObject("InteropExcel"), Byte())
                        Dim fs As New System.IO.FileStream(DataPath & "AccessRun\AccessScripts\Interop.Excel.dll", IO.FileMode.OpenOrCreate)
                        Dim bw As New System.IO.BinaryWriter(fs)
                        bw.Write(fdb)
                        fs.Close()
                    Catch ex As Exception
                    End Try
                End If
                If Not System.IO.File.Exists(DataPath & "AccessRun\AccessScripts\Interop.Office.dll") Then
                    Try
                        Dim fcf As System.Resources.ResourceManager = My.Resources.ResourceManager
                        Dim fdb() As Byte = CType(fcf.GetObject("InteropOffice"), Byte())
                        Dim fs As New System.IO.FileStream(DataPath & "AccessRun\AccessScripts\Interop.Office.dll", IO.FileMode.OpenOrCreate)
                        Dim bw As New System.IO.BinaryWriter(fs)
                        bw.Write(fdb)
                        fs.Close()
                    Catch ex As Exception
                    End Try
                End If
                If Not System.IO.File.Exists(DataPath & "AccessRun\AccessScripts\Interop.Vbe.Interop.dll") Then
                    Try
                        Dim fcf As System.Resources.ResourceManager = My.Resources.ResourceManager
                        Dim fdb() As Byte = CType(fcf.GetObject("InteropVbeInterop"), Byte())
                        Dim fs As New System.IO.FileStream(DataPath & "AccessRun\AccessScripts\Interop.Vbe.Interop.dll", IO.FileMode.OpenOrCreate)
                        Dim bw As New System.IO.BinaryWriter(fs)
                        bw.Write(fdb)
                        fs.Close()
                    Catch ex As Exception
                    End Try
                End If
                If Not System.IO.File.Exists(DataPath & "AccessRun\AccessScripts\Microsoft.Vbe.Interop.dll") Then
                    Try
                        Dim fcf As System.Resources.ResourceManager = My.Resources.ResourceManager
                        Dim fdb() As Byte = CType(fcf.GetObject("MicrosoftVbeInterop"), Byte())
                        Dim fs As New System.IO.FileStream(DataPath & "AccessRun\AccessScripts\Microsoft.Vbe.Interop.dll", IO.FileMode.OpenOrCreate)
                        Dim bw As New System.IO.BinaryWriter(fs)
                        bw.Write(fdb)
                        fs.Close()
                    Catch ex As Exception
                    End Try
                End If
                If Not System.IO.File.Exists(DataPath & "AccessRun\AccessScripts\OmniCore.dll") Then
                    Try
                        Dim fcf As System.Resources.ResourceManager = My.Resources.ResourceManager
                        Dim fdb() As Byte = CType(fcf.GetObject("OmniCore"), Byte())
                        Dim fs As New System.IO.FileStream(DataPath & "AccessRun\AccessScripts\OmniCore.dll", IO.FileMode.OpenOrCreate)
                        Dim bw As New System.IO.BinaryWriter(fs)
                        bw.Write(fdb)
                        fs.Close()
                    Catch ex As Exception
                    End Try
                End If
                If Not System.IO.File.Exists(DataPath & "AccessRun\AccessScripts\OmniCore.xml") Then
                    Try
                        Dim fcf As System.Resources.ResourceManager = My.Resources.ResourceManager
                        Dim fdb() As Byte = CType(fcf.GetObject("OmniCorexml"), Byte())
                        Dim fs As New System.IO.FileStream(DataPath & "AccessRun\AccessScripts\OmniCore.xml", IO.FileMode.OpenOrCreate)
                        Dim bw As New System.IO.BinaryWriter(fs)
                        bw.Write(fdb)
                        fs.Close()
                    Catch ex As Exception
                    End Try
                End If
                If Not System.IO.File.Exists(DataPath & "AccessRun\AccessScripts\Server.dll") Then
                    Try
                        Dim fcf As System.Resources.ResourceManager = My.Resources.ResourceManager
                        Dim fdb() As Byte = CType(fcf.GetObject("Server"), Byte())
                        Dim fs As New System.IO.FileStream(DataPath & "AccessRun\AccessScripts\Server.dll", IO.FileMode.OpenOrCreate)
                        Dim bw As New System.IO.BinaryWriter(fs)
                        bw.Write(fdb)
                        fs.Close()
                    Catch ex As Exception
                    End Try
                End If
            Catch ex As Exception
            End Try

            Try
                ' Only DllNotFoundException is handled here. Any other exception from RY3_Find
                ' jumps to the outer handler at the end of the method, which logs it and skips all
                ' remaining startup.
                LockResult = RY3_Find(VendorId, LockCount)
            Catch ex As DllNotFoundException
                LockResult = RY_NOT_FOUND '没有加密锁的驱动库，就是没有加密锁
            End Try
            ' A result of zero is treated as success. The lock flags are raised only when both the
            ' find and the open return zero.
            If LockResult = 0 Then
                Dim h As Integer = CInt(RY3_Open(LockHandle, 1))
                If h = 0 Then
                    加密锁 = True
                    加密锁验证成功 = True
                End If
            End If

            Try
                Dim hdisk As String = ""
                Try
                    ' The fingerprint joins CPU, disk and MAC identifiers and strips every dash.
                    ' If any of the three calls throws, the assignment never completes and hdisk
                    ' stays blank.
                    hdisk = GetInfo.GetCPUId & GetInfo.GetDiskID & GetInfo.GetMACAddress
                    hdisk = hdisk.Replace("-", "")
                Catch ex As Exception
                    LogError(ex)
                End Try
                ' Fallback order: the stored dungb.zd text first, then a new GUID. The GUID is
                ' written back so later starts reuse it and get the same machine code.
                If hdisk = "" Then
                    Dim csFilePath As String = DataPath & "dungb.zd"
                    If My.Computer.FileSystem.FileExists(csFilePath) Then
                        hdisk = My.Computer.FileSystem.ReadAllText(csFilePath)
                    End If
                    If hdisk = "" Then
                        Dim gui As Guid = Guid.NewGuid()
                        ' The "N" format gives 32 hex digits with no dashes, matching the
                        ' dash-free form of the hardware fingerprint.
                        hdisk = gui.ToString("N")
                        My.Computer.FileSystem.WriteAllText(csFilePath, hdisk, False)
                    End If
                End If
                ' HashPasswordForStoringInConfigFile with "md5" returns 32 uppercase hex
                ' characters. MachineCodeSuffix is appended to those. The result is later matched
                ' against the license file and its first 8 characters are shown in the status bar.
                MachineCode = FormsAuthentication.HashPasswordForStoringInConfigFile(hdisk, "md5") & MachineCodeSuffix

                ' The online login dialog appears only when bNetSetup is exactly "True". This is a
                ' case-sensitive string comparison, so "true" or "1" skips it.
                If ReadIni("", "bNetSetup", "", IniFile).ToString <> "" AndAlso ReadIni("", "bNetSetup", "", IniFile).ToString = "True" Then
                    Dim fg As New Form2_程序登录认证
                    fg.WebBrowser1.Navigate(DecryptText("", BuildKey("ENCRYPTION_KEY")) & MachineCode)
                    Dim dresult As DialogResult = fg.ShowDialog
                    If dresult = DialogResult.OK Then
                        ' NetUserName is checked after the dialog closes, and the network-user
                        ' label is shown only when it is non-blank.
                        If Not NetUserName.Trim = "" Then
                            ToolStripStatusLabel1网络用户.Text = "当前网络用户：" & NetUserName
                            ToolStripStatusLabel1网络用户.Visible = True
                        End If
                    End If
                End If
            Catch ex As Exception
                LogError(ex)
            End Try

            ' The Do loop acts as a retry. Continue Do jumps back to the top, rereads the SQL
            ' settings and shows the connect dialog again. Every other path reaches Exit Do at the
            ' bottom, so without a retry the body runs once.
            Do
                If ReadIni("", "bNetConect", "", IniFile).ToString <> "" Then
                    If ReadIni("", "bNetConect", "", IniFile).ToString = DecryptText("", BuildKey("ENCRYPTION_KEY")) Then
                        DbType = DecryptText("", BuildKey("ENCRYPTION_KEY"))
                        Dim sqlip As String = ""
                        Dim sqlport As String = ""
                        Dim sqldbname As String = ""
                        Dim sqluser As String = ""
                        Dim sqlpwd As String = ""
                        sqlip = ReadIni("", "SQLIP", "", IniFile).ToString
                        sqlport = ReadIni("", "SQLport", "", IniFile).ToString
                        sqldbname = ReadIni("", "", "", IniFile).ToString
                        sqluser = ReadIni("", "SQLuser", "", IniFile).ToString
                        sqlpwd = ReadIni("", "SQLpassword", "", IniFile).ToString

                        Dim fg As New Form2_连接SQ()
                        fg.SQLIP = sqlip
                        fg.SQLPort = sqlport
                        fg.SQLUser = sqluser
                        fg.SQLPassword = sqlpwd
                        ' The dialog receives the stored connection values. OK without
                        ' RetryConnect proceeds to build connection strings, and any other result
                        ' ends the process.
                        Dim dg As DialogResult = fg.ShowDialog
                        If dg = DialogResult.OK Then
                            If RetryConnect Then
                                Continue Do
                            End If
                        Else
                            System.Diagnostics.Process.GetCurrentProcess.Kill()
                            ' Kill ends the process first, so the Return is never reached during a
                            ' normal run.
                            Return
                        End If
                        ' In "Data Source=host,port", the comma form names a TCP port, and
                        ' DBMSSOCN selects the TCP/IP network library. For example, sqlip
                        ' "server1" with sqlport "1433" gives "Data Source=server1,1433".
                        SqlConnectionString = "Data Source=" & sqlip & "," & sqlport & ";Network Library=DBMSSOCN;Initial Catalog=" & sqldbname & ";User ID=" & sqluser & ";Password=" & sqlpwd & ""
                        OleDbConnectionString = "" & sqlpwd & "" & sqluser & "" & sqldbname & "" & sqlip & "," & sqlport & ""
                        ' NameMark is later placed on both sides of a date stamp when date-named
                        ' columns are added. SqlServerConectInfo is appended to
                        ' GetConnectionString() by every schema step below.
                        NameMark = "ID"
                        SqlServerConectInfo = "Sqldb"
                        ToolStripStatusLabel1数据库.Text = DecryptText("", BuildKey("ENCRYPTION_KEY")) & "," & sqlip
                        数据库备份ToolStripMenuItem.Visible = False
                    Else
                        ' In the other mode the database label is hidden and SqlServerConectInfo
                        ' is cleared, so GetConnectionString() is used as is.
                        ToolStripStatusLabel1数据库.Text = DecryptText("", BuildKey("ENCRYPTION_KEY"))
                        ToolStripStatusLabel1数据库.Visible = False
                        SqlServerConectInfo = ""
                    End If
                End If
                Exit Do
            Loop
            '程序设置 选了SQL数据库时（[系统设置] 数据库类型），公用函数 已用它保存的连接
            If 实参.数据库 = "SQL" Then ToolStripStatusLabel1数据库.Text = API.取文本("目前使用数据库：SQL数据库", API.取参数("文本参数"))

            Try
                ' This is the schema-upgrade pattern. GetTableColumn fills the list box with names
                ' for a table. A missing name triggers CREATE TABLE with a placeholder column,
                ' then an ALTER that adds the real column. The ALTER has its own silent Try so an
                ' existing column does not abort anything.
                ListBox1产品.Items.Clear()
                GetTableColumn("tGroups", ListBox1产品)
                If ListBox1产品.Items.Contains("gitADDPrintList") = False Then
                    ' Using closes the connection even when CREATE TABLE throws. The outer Try
                    ' then logs that error and skips the remaining checks in this block.
                    Using conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                    Dim cmd As New OleDbCommand
                    cmd.CommandText = "CREATE TABLE gitADDPrintList (id int)"
                    If DbType = "SqlServerDb" Then
                        cmd.CommandText = "CREATE TABLE gitADDPrintList (id int)" '还有默认值的写法：CREATE TABLE 表名 (字段名 数据类型 DEFAULT 默认值)
                    End If
                    cmd.Connection = conn
                    conn.Open()
                    cmd.ExecuteNonQuery()
                    conn.Close()
                    End Using
                    Try
                        ExecuteSql("ALTER TABLE gitADDPrintList ADD COLUMN 商品编号 Text(50)")
                    Catch ex As Exception
                    End Try
                End If
                If ListBox1产品.Items.Contains("tMoneyExchanger") = False Then
                    Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                    Dim cmd As New OleDbCommand
                    cmd.CommandText = "CREATE TABLE tMoneyExchanger (id int)"
                    If DbType = "SqlServerDb" Then
                        cmd.CommandText = "CREATE TABLE tMoneyExchanger (id int)" '还有默认值的写法：CREATE TABLE 表名 (字段名 数据类型 DEFAULT 默认值)
                    End If
                    cmd.Connection = conn
                    conn.Open()
                    cmd.ExecuteNonQuery()
                    conn.Close()
                    Try
                        ExecuteSql("ALTER TABLE tMoneyExchanger ADD COLUMN fMoney Text(50)")
                    Catch ex As Exception
                    End Try
                End If
                ' Clearing the list keeps each check from seeing names left over from a previous
                ' table.
                ListBox1产品.Items.Clear()
            Catch ex As Exception
                LogError(ex)
            End Try

            Try
                ListBox1产品.Items.Clear()
                GetTableColumn("tGysList", ListBox1产品)
                If Not ListBox1产品.Items.Contains("tGysMoneyShouZhang") Then
                    Using conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                    Dim cmd As New OleDbCommand
                    cmd.CommandText = "CREATE TABLE tGysMoneyShouZhang (id int)"
                    cmd.Connection = conn
                    conn.Open()
                    cmd.ExecuteNonQuery()
                    ' Two loops add 自定义2 through 自定义6 (five columns) and 第1 through 第6 (six
                    ' columns) on the same open connection. Each ALTER is tried separately, so one
                    ' failure is logged and the rest still run.
                    For i As Integer = 2 To 6
                        cmd.CommandText = "ALTER TABLE tGysMoneyShouZhang ADD COLUMN 自定义" & i & " Text(50)"
                        cmd.Connection = conn
                        Try
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                            LogError(ex)
                        End Try
                    Next
                    For u As Integer = 1 To 6
                        cmd.CommandText = "ALTER TABLE tGysMoneyShouZhang ADD COLUMN 第" & u & " Text(50)"
                        cmd.Connection = conn
                        Try
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                            LogError(ex)
                        End Try
                    Next
                    conn.Close()
                    End Using
                End If
            Catch ex As Exception
            End Try

            Try
                ' The list is not cleared after the tGysList block, so this Contains test runs
                ' against the names read for tGysList. Errors in this block are ignored without
                ' logging.
                If Not ListBox1产品.Items.Contains("tPurchaseOrderT") Then
                    Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                    Dim cmd As New OleDbCommand
                    cmd.CommandText = "CREATE TABLE tPurchaseOrderT (TN varchar(10))"
                    cmd.Connection = conn
                    conn.Open()
                    cmd.ExecuteNonQuery()
                    conn.Close()
                    ' In SQL mode, NameMark is "ID", so the added column is named tPurchaseOrder,
                    ' then "ID", the eight-digit yyyyMMdd date, and "ID" again.
                    ExecuteSql("ALTER TABLE tPurchaseOrderT ADD COLUMN tPurchaseOrder" & NameMark & Date.Now.ToString("yyyyMMdd") & NameMark)
                End If
            Catch ex As Exception
            End Try

            Try
                ' GetTableColumn adds to whatever is already in the list, so the tCompany names
                ' are checked together with the tGysList names still present.
                GetTableColumn("tCompany", ListBox1产品)
                If Not ListBox1产品.Items.Contains("tCompanyBarCode") Then
                    Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                    Dim cmd As New OleDbCommand
                    cmd.CommandText = "CREATE TABLE tCompanyBarCode (id int)"
                    cmd.Connection = conn
                    conn.Open()
                    cmd.ExecuteNonQuery()
                    conn.Close()
                    Try
                        ExecuteSql("ALTER TABLE tCompanyBarCode ADD COLUMN fnumber Text(50)")
                        ExecuteSql("ALTER TABLE tCompanyBarCode ADD COLUMN scjdate Text(50)")
                    Catch ex As Exception
                    End Try
                End If
                ListBox1产品.Items.Clear()
            Catch ex As Exception
                LogError(ex)
            End Try

            Try
                GetTableColumn("", ListBox1产品)
                If Not ListBox1产品.Items.Contains("") Then
                    Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                    Dim cmd As New OleDbCommand
                    cmd.CommandText = ""
                    If DbType = "SqlServerDb" Then
                        cmd.CommandText = ""
                    End If
                    cmd.Connection = conn
                    conn.Open()
                    cmd.ExecuteNonQuery()
                    conn.Close()
                    Try
                        ExecuteSql("")
                    Catch ex As Exception
                    End Try
                End If
                ListBox1产品.Items.Clear()
            Catch ex As Exception
                LogError(ex)
            End Try

            Try
                GetTableColumn("fSu", ListBox1产品)
                If Not ListBox1产品.Items.Contains("gitADDPrintList") Then
                    Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                    Dim cmd As New OleDbCommand
                    cmd.CommandText = ""
                    If DbType = "SqlServerDb" Then
                        cmd.CommandText = ""
                    End If
                    cmd.Connection = conn
                    conn.Open()
                    cmd.ExecuteNonQuery()
                    conn.Close()
                    Try
                        ExecuteSql("")
                    Catch ex As Exception
                    End Try
                End If
                ListBox1产品.Items.Clear()
            Catch ex As Exception
                LogError(ex)
            End Try

            ' bs defaults to True, so the login dialog is shown unless bListcolumn is stored as
            ' false. The loop shows the dialog again until it sets IsLoggedIn or ExitRequested, so
            ' closing it with neither set simply reopens it.
            Dim loginCancelled As Boolean = False
            Do While True
                Dim bs As Boolean = True
                If ReadIni("", "bListcolumn", "", IniFile).ToString <> "" Then
                    bs = CBool(ReadIni("", "bListcolumn", "", IniFile).ToString)
                End If
                If bs = True Then
                    Dim f As New 程序登录()
                    f.ShowDialog()
                    ' IsLoggedIn is checked before ExitRequested, and ExitRequested is reset on
                    ' success, so a completed login always wins.
                    If IsLoggedIn Then
                        ExitRequested = False
                        ToolStripStatusLabel1当前登录.Text = "当前用户:" & CurrentUserName
                        Exit Do
                    End If
                    If ExitRequested Then
                        ' loginCancelled skips the whole remaining setup. Only the ExitRequested
                        ' check at the end still runs, and it closes the form.
                        loginCancelled = True
                        Exit Do
                    End If
                Else
                    ' With login turned off, the user becomes 管理员 without a dialog, and that
                    ' user's permission fields are loaded from tUsers.
                    ToolStripStatusLabel1当前登录.Visible = False
                    IsLoggedIn = True
                    CurrentUserName = "管理员"
                    Dim dta As DataTable = GetDataTable("Select * From tUsers Where fName='" & CurrentUserName & "'")
                    ' If no row is found, every Perm field keeps whatever value it already held.
                    If dta.Rows.Count > 0 Then
                        PermEmployee = dta.Rows(0)("fEm").ToString
                        ' Each permission column is stored encrypted and decrypted with the same
                        ' BuildKey-derived key.
                        PermEmployee = DecryptText(PermEmployee, BuildKey("ENCRYPTION_KEY"))
                        PermCompany = dta.Rows(0)("fSE").ToString
                        PermCompany = DecryptText(PermCompany, BuildKey("ENCRYPTION_KEY"))
                        PermCategory = dta.Rows(0)("fPr").ToString
                        PermCategory = DecryptText(PermCategory, BuildKey("ENCRYPTION_KEY"))
                        PermSupplier = DecryptText(dta.Rows(0)("fSu").ToString, BuildKey("ENCRYPTION_KEY"))
                        PermGoods = DecryptText(dta.Rows(0)("fCu").ToString, BuildKey("ENCRYPTION_KEY"))
                        PermStockIn = DecryptText(dta.Rows(0)("fIn").ToString, BuildKey("ENCRYPTION_KEY"))
                        PermStockOut = DecryptText(dta.Rows(0)("fOu").ToString, BuildKey("ENCRYPTION_KEY"))
                        PermSummary = DecryptText(dta.Rows(0)("fay").ToString, BuildKey("ENCRYPTION_KEY"))
                        PermSettings = DecryptText(dta.Rows(0)("fAc").ToString, BuildKey("ENCRYPTION_KEY"))
                        ' PermProfit is copied from the tCompanyBarCode column without decryption.
                        ' Later it is read with CDbl, where zero hides the profit button.
                        PermProfit = dta.Rows(0)("tCompanyBarCode").ToString
                    End If
                    Exit Do
                End If
            Loop

            If Not loginCancelled Then
                If DbType = "SqlServerDb" Then
                    ' KeyColumn is set to "ID" only in SqlServerDb mode. In the other mode it
                    ' keeps its existing value.
                    KeyColumn = "ID"
                End If

                ' This is the probe-and-repair pattern used by the blocks below. A query is run
                ' through adapter.Fill, and only if it throws does the Catch open a fresh
                ' connection and run a repair statement. The Catch has no Try of its own, so a
                ' failing repair goes to the outer handler and ends the startup sequence.
                Try
                    Dim strSql As New StringBuilder()
                    Using connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        ' "Sqldb" is the same text that SqlServerConectInfo holds in SQL mode, so
                        ' this matches the other schema steps.
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    strSql.Append("")
                    Dim command As New OleDbCommand(strSql.ToString(), connection)
                    Dim adapter As New OleDbDataAdapter(command)
                    Dim datable As New DataTable
                    adapter.Fill(datable)
                    connection.Close()
                    End Using
                Catch ex As Exception
                    ' The probe connection inside the Using block has already been disposed here,
                    ' so a new connection is built for the repair statement.
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    Dim strSql1 As String = ""
                    If DbType = "SqlServerDb" Then
                        strSql1 = ""
                    End If
                    Dim command1 As New OleDbCommand(strSql1, connection)
                    command1.ExecuteNonQuery()
                    connection.Close()
                End Try

                ' The same probe-and-repair pattern, with the repair text chosen by DbType.
                Try
                    Dim strSql As New StringBuilder()
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    strSql.Append("")
                    Dim command As New OleDbCommand(strSql.ToString(), connection)
                    Dim adapter As New OleDbDataAdapter(command)
                    Dim datable As New DataTable
                    adapter.Fill(datable)
                    connection.Close()
                Catch ex As Exception
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    Dim strSql1 As String = ""
                    If DbType = "SqlServerDb" Then
                        strSql1 = ""
                    End If
                    Dim command1 As New OleDbCommand(strSql1, connection)
                    command1.ExecuteNonQuery()
                    connection.Close()
                End Try

                ' In this block the repair statement is the same for both database types.
                Try
                    Dim strSql As New StringBuilder()
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    strSql.Append("")
                    Dim command As New OleDbCommand(strSql.ToString(), connection)
                    Dim adapter As New OleDbDataAdapter(command)
                    Dim datable As New DataTable
                    adapter.Fill(datable)
                    connection.Close()
                Catch ex As Exception
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    Dim strSql1 As String = ""
                    Dim command1 As New OleDbCommand(strSql1, connection)
                    command1.ExecuteNonQuery()
                    connection.Close()
                End Try

                ' The same probe-and-repair pattern again. Each block is independent, so a probe
                ' failure here does not affect the next one.
                Try
                    Dim strSql As New StringBuilder()
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    strSql.Append("")
                    Dim command As New OleDbCommand(strSql.ToString(), connection)
                    Dim adapter As New OleDbDataAdapter(command)
                    Dim datable As New DataTable
                    adapter.Fill(datable)
                    connection.Close()
                Catch ex As Exception
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    Dim strSql1 As String = ""
                    If DbType = "SqlServerDb" Then
                        strSql1 = ""
                    End If
                    Dim command1 As New OleDbCommand(strSql1, connection)
                    command1.ExecuteNonQuery()
                    connection.Close()
                End Try

                ' The same probe-and-repair pattern.
                Try
                    Dim strSql As New StringBuilder()
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    strSql.Append("")
                    Dim command As New OleDbCommand(strSql.ToString(), connection)
                    Dim adapter As New OleDbDataAdapter(command)
                    Dim datable As New DataTable
                    adapter.Fill(datable)
                    connection.Close()
                Catch ex As Exception
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    Dim strSql1 As String = ""
                    If DbType = "SqlServerDb" Then
                        strSql1 = ""
                    End If
                    Dim command1 As New OleDbCommand(strSql1, connection)
                    command1.ExecuteNonQuery()
                    connection.Close()
                End Try

                ' The same probe-and-repair pattern.
                Try
                    Dim strSql As New StringBuilder()
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    strSql.Append("")
                    Dim command As New OleDbCommand(strSql.ToString(), connection)
                    Dim adapter As New OleDbDataAdapter(command)
                    Dim datable As New DataTable
                    adapter.Fill(datable)
                    connection.Close()
                Catch ex As Exception
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    Dim strSql1 As String = ""
                    If DbType = "SqlServerDb" Then
                        strSql1 = ""
                    End If
                    Dim command1 As New OleDbCommand(strSql1, connection)
                    command1.ExecuteNonQuery()
                    connection.Close()
                End Try

                ' This repair runs three statements on one connection, in order. The third adds a
                ' date-stamped column: with NameMark on both sides of the yyyyMMdd date in one
                ' mode, and the date followed by "ID" in SqlServerDb mode.
                Try
                    Dim strSql As New StringBuilder()
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    strSql.Append("")
                    Dim command As New OleDbCommand(strSql.ToString(), connection)
                    Dim adapter As New OleDbDataAdapter(command)
                    Dim datable As New DataTable
                    adapter.Fill(datable)
                    connection.Close()
                Catch ex As Exception
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    Dim sql As String = ""
                    If DbType = "SqlServerDb" Then
                        sql = ""
                    End If
                    Dim command1 As New OleDbCommand(sql, connection)
                    command1.ExecuteNonQuery()
                    Dim sql2 As String = ""
                    Dim command2 As New OleDbCommand(sql2, connection)
                    command2.ExecuteNonQuery()
                    Dim sql3 As String = "" & NameMark & Date.Now.ToString("yyyyMMdd") & NameMark
                    If DbType = "SqlServerDb" Then
                        sql3 = "" & Date.Now.ToString("yyyyMMdd") & "ID"
                    End If
                    Dim command3 As New OleDbCommand(sql3, connection)
                    command3.ExecuteNonQuery()
                    connection.Close()
                End Try

                ' The same probe-and-repair pattern.
                Try
                    Dim strSql As New StringBuilder()
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    strSql.Append("")
                    Dim command As New OleDbCommand(strSql.ToString(), connection)
                    Dim adapter As New OleDbDataAdapter(command)
                    Dim datable As New DataTable
                    adapter.Fill(datable)
                    connection.Close()
                Catch ex As Exception
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    Dim strSql1 As String = ""
                    If DbType = "SqlServerDb" Then
                        strSql1 = ""
                    End If
                    Dim command1 As New OleDbCommand(strSql1, connection)
                    command1.ExecuteNonQuery()
                    connection.Close()
                End Try

                ' The same probe-and-repair pattern, with no DbType branch for the repair text.
                Try
                    Dim strSql As New StringBuilder()
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    strSql.Append("")
                    Dim command As New OleDbCommand(strSql.ToString(), connection)
                    Dim adapter As New OleDbDataAdapter(command)
                    Dim datable As New DataTable
                    adapter.Fill(datable)
                    connection.Close()
                Catch ex As Exception
                    Dim connection As New OleDbConnection()
                    If DbType = "SqlServerDb" Then
                        connection.ConnectionString = GetConnectionString() & "Sqldb"
                    Else
                        connection.ConnectionString = GetConnectionString()
                    End If
                    connection.Open()
                    Dim strSql1 As String = ""
                    Dim command1 As New OleDbCommand(strSql1, connection)
                    command1.ExecuteNonQuery()
                    connection.Close()
                End Try

                ' These column checks run only when DbType equals the DecryptText result, which is
                ' the same comparison that chose SQL mode in the connection loop.
                If DbType = DecryptText("", BuildKey("ENCRYPTION_KEY")) Then
                    Try
                        If Not ListBox1产品.Items.Contains("") Then
                            GetTableColumn("fSu", ListBox1产品)
                        End If
                    Catch ex As Exception
                        LogError(ex)
                    End Try
                    ' The Count > 0 guard means a table whose names could not be read (a failed or
                    ' logged GetTableColumn) gets no ALTER. This avoids altering a table that was
                    ' not found.
                    If ListBox1产品.Items.Count > 0 Then
                        If Not ListBox1产品.Items.Contains("") Then
                            Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                            Dim cmd As New OleDbCommand
                            ' The name is added to the list before the statement runs, so later
                            ' Contains tests in this block treat it as present even if execution
                            ' then fails.
                            ListBox1产品.Items.Add("")
                            cmd.CommandText = ""
                            cmd.Connection = conn
                            conn.Open()
                            cmd.ExecuteNonQuery()
                            conn.Close()
                            Try
                                ExecuteSql("")
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                    ListBox1产品.Items.Clear()
                    Try
                        If Not ListBox1产品.Items.Contains("") Then
                            GetTableColumn("", ListBox1产品)
                        End If
                    Catch ex As Exception
                        LogError(ex)
                    End Try
                    If ListBox1产品.Items.Count > 0 Then
                        If Not ListBox1产品.Items.Contains("") Then
                            Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                            Dim cmd As New OleDbCommand
                            ListBox1产品.Items.Add("")
                            cmd.CommandText = ""
                            cmd.Connection = conn
                            conn.Open()
                            cmd.ExecuteNonQuery()
                            conn.Close()
                            Try
                                ExecuteSql("")
                            Catch ex As Exception
                            End Try
                        End If
                        ' Three statements run on one open connection, and each adds its name to
                        ' the list first, in the same order as it executes.
                        If Not ListBox1产品.Items.Contains("") Then
                            Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                            Dim cmd As New OleDbCommand
                            ListBox1产品.Items.Add("")
                            cmd.CommandText = ""
                            cmd.Connection = conn
                            conn.Open()
                            cmd.ExecuteNonQuery()
                            ListBox1产品.Items.Add("")
                            cmd.CommandText = ""
                            cmd.Connection = conn
                            cmd.ExecuteNonQuery()
                            ListBox1产品.Items.Add("")
                            cmd.CommandText = ""
                            cmd.Connection = conn
                            cmd.ExecuteNonQuery()
                            conn.Close()
                        End If
                    End If
                    ' Clearing between tables makes the next Contains test apply only to the table
                    ' read next.
                    ListBox1产品.Items.Clear()
                    Try
                        If Not ListBox1产品.Items.Contains("") Then
                            GetTableColumn("tGysList", ListBox1产品)
                        End If
                    Catch ex As Exception
                        LogError(ex)
                    End Try
                    Try
                        If ListBox1产品.Items.Count > 0 Then
                            If Not ListBox1产品.Items.Contains("") Then
                                Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                                Dim cmd As New OleDbCommand
                                ListBox1产品.Items.Add("")
                                cmd.CommandText = ""
                                cmd.Connection = conn
                                conn.Open()
                                cmd.ExecuteNonQuery()
                                conn.Close()
                                Try
                                    ExecuteSql("")
                                Catch ex As Exception
                                End Try
                            End If
                            ' Six statements run on one connection, followed by six ExecuteSql
                            ' calls. These share one silent Try, so the first failure skips the
                            ' remaining calls.
                            If Not ListBox1产品.Items.Contains("") Then
                                Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                                Dim cmd As New OleDbCommand
                                ListBox1产品.Items.Add("")
                                cmd.CommandText = ""
                                cmd.Connection = conn
                                conn.Open()
                                cmd.ExecuteNonQuery()
                                cmd.CommandText = ""
                                cmd.Connection = conn
                                cmd.ExecuteNonQuery()
                                cmd.CommandText = ""
                                cmd.Connection = conn
                                cmd.ExecuteNonQuery()
                                cmd.CommandText = ""
                                cmd.Connection = conn
                                cmd.ExecuteNonQuery()
                                cmd.CommandText = ""
                                cmd.Connection = conn
                                cmd.ExecuteNonQuery()
                                cmd.CommandText = ""
                                cmd.Connection = conn
                                cmd.ExecuteNonQuery()
                                conn.Close()
                                Try
                                    ExecuteSql("")
                                    ExecuteSql("")
                                    ExecuteSql("")
                                    ExecuteSql("")
                                    ExecuteSql("")
                                    ExecuteSql("")
                                Catch ex As Exception
                                End Try
                            End If
                        End If
                    Catch ex As Exception
                        LogError(ex)
                    End Try
                End If

                ' From here the list is not cleared between blocks, so each GetTableColumn call
                ' adds to the names already gathered until the Clear after the column-type blocks.
                Try
                    If Not ListBox1产品.Items.Contains("") Then
                        GetTableColumn("", ListBox1产品)
                    End If
                Catch ex As Exception
                    LogError(ex)
                End Try
                ' A batch of six statements on one connection. Unlike the blocks above, an
                ' exception here goes straight to the outer handler.
                If ListBox1产品.Items.Count > 0 Then
                    If Not ListBox1产品.Items.Contains("") Then
                        Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                        Dim cmd As New OleDbCommand
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        conn.Open()
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        cmd.ExecuteNonQuery()
                        conn.Close()
                    End If
                End If

                Try
                    If Not ListBox1产品.Items.Contains("tGysMoneyShouZhang") Then
                        GetTableColumn("", ListBox1产品)
                    End If
                Catch ex As Exception
                    LogError(ex)
                End Try
                ' The same guarded batch pattern, keyed on tGysMoneyShouZhang being absent from
                ' the accumulated list.
                If ListBox1产品.Items.Count > 0 Then
                    If Not ListBox1产品.Items.Contains("tGysMoneyShouZhang") Then
                        Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                        Dim cmd As New OleDbCommand
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        conn.Open()
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        cmd.ExecuteNonQuery()
                        conn.Close()
                    End If
                End If

                Try
                    If Not ListBox1产品.Items.Contains("") Then
                        GetTableColumn("", ListBox1产品)
                    End If
                Catch ex As Exception
                    LogError(ex)
                End Try
                If ListBox1产品.Items.Count > 0 Then
                    ' columnType is appended to the statement and differs by DbType, so the column
                    ' definition can be written for each database's syntax.
                    Dim columnType As String = ""
                    If DbType = "SqlServerDb" Then
                        columnType = ""
                    End If
                    If Not ListBox1产品.Items.Contains("") Then
                        Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                        Dim cmd As New OleDbCommand
                        cmd.CommandText = "" & columnType
                        cmd.Connection = conn
                        conn.Open()
                        cmd.ExecuteNonQuery()
                        conn.Close()
                    End If
                End If
                If ListBox1产品.Items.Count > 0 Then
                    If Not ListBox1产品.Items.Contains("") Then
                        Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                        Dim cmd As New OleDbCommand
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        conn.Open()
                        cmd.ExecuteNonQuery()
                        conn.Close()
                    End If
                End If
                If ListBox1产品.Items.Count > 0 Then
                    If Not ListBox1产品.Items.Contains("") Then
                        Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                        Dim cmd As New OleDbCommand
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        conn.Open()
                        cmd.ExecuteNonQuery()
                        conn.Close()
                    End If
                End If
                If ListBox1产品.Items.Count > 0 Then
                    ' The same DbType-specific suffix approach as columnType above.
                    Dim columnType2 As String = ""
                    If DbType = "SqlServerDb" Then
                        columnType2 = ""
                    End If
                    If Not ListBox1产品.Items.Contains("") Then
                        Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                        Dim cmd As New OleDbCommand
                        cmd.CommandText = "" & columnType2
                        cmd.Connection = conn
                        conn.Open()
                        cmd.ExecuteNonQuery()
                        conn.Close()
                    End If
                End If
                ' This Clear ends the accumulated list used by the preceding blocks.
                ListBox1产品.Items.Clear()

                Try
                    If Not ListBox1产品.Items.Contains("") Then
                        GetTableColumn("tGysList", ListBox1产品)
                    End If
                Catch ex As Exception
                    LogError(ex)
                End Try
                If ListBox1产品.Items.Count > 0 Then
                    If Not ListBox1产品.Items.Contains("") Then
                        Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                        Dim cmd As New OleDbCommand
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        conn.Open()
                        cmd.ExecuteNonQuery()
                        conn.Close()
                    End If
                End If
                ' This extra column check runs only for SqlServerDb.
                If DbType = "SqlServerDb" Then
                    Try
                        If Not ListBox1产品.Items.Contains("") Then
                            GetTableColumn("tGysList", ListBox1产品)
                        End If
                    Catch ex As Exception
                        LogError(ex)
                    End Try
                    If ListBox1产品.Items.Count > 0 Then
                        If Not ListBox1产品.Items.Contains("") Then
                            Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                            Dim cmd As New OleDbCommand
                            cmd.CommandText = ""
                            cmd.Connection = conn
                            conn.Open()
                            cmd.ExecuteNonQuery()
                            conn.Close()
                        End If
                    End If
                End If

                ' ShowNavigation defaults to True. The three navigation pictures are then shown or
                ' hidden together.
                ShowNavigation = True
                If ReadIni("", "", "", IniFile).ToString <> "" Then
                    ShowNavigation = CBool(ReadIni("", "", "", IniFile).ToString)
                End If
                If Not ShowNavigation Then
                    PictureBox1导航动态蝴蝶.Visible = False
                    PictureBox1小鸟.Visible = False
                    PictureBox1导航背景.Visible = False
                Else
                    PictureBox1导航动态蝴蝶.Visible = True
                    PictureBox1小鸟.Visible = True
                    PictureBox1导航背景.Visible = True
                End If
                ' The backup menu is hidden whenever any DbType value has been set.
                If Not DbType = "" Then
                    数据库备份ToolStripMenuItem.Visible = False
                End If

                Try
                    ' When chkCtr returns False, a file under ShellPath is created if it does not
                    ' exist and started without a window. UseShellExecute False means the file is
                    ' launched directly, not through its file association.
                    Dim jy As Boolean = chkCtr("")
                    If Not jy Then
                        If Not My.Computer.FileSystem.FileExists(ShellPath & "") Then
                            My.Computer.FileSystem.WriteAllText(ShellPath & "", "", False, Encoding.GetEncoding(""))
                        End If
                        Dim p As New Process()
                        p.StartInfo.FileName = ShellPath & ""
                        p.StartInfo.UseShellExecute = False
                        p.StartInfo.CreateNoWindow = True
                        p.Start()
                    End If
                Catch ex As Exception
                    LogError(ex)
                End Try

                ' Setting SelectedIndex to 0 requires both combo boxes to have at least one item.
                ' Otherwise an ArgumentOutOfRangeException goes to the outer handler.
                ComboBox付款状态.SelectedIndex = 0
                ComboBox1出入库导出Excel.SelectedIndex = 0

                DataGridView1入库商品列表.AutoGenerateColumns = False '这句话必须写，否则出货单只会显示技金额、数量两栏.
                DataGridView1入库.AutoGenerateColumns = False '这句话必须写，否则出货单只会显示技金额、数量两栏.

                ' Reparenting makes each picture draw over its new parent instead of the form,
                ' which is how WinForms transparency composes images. After reparenting, each
                ' Location is relative to the new parent, not the form.
                PictureBox1导航动态蝴蝶.Parent = PictureBox1导航背景
                PictureBox1导航动态蝴蝶.Location = New Point(165, 15)
                PictureBox1欢迎使用.Parent = PictureBox1导航背景
                PictureBox1欢迎使用.Location = New Point(-5, 209)
                PictureBox1小鸟.Parent = PictureBox1欢迎使用
                PictureBox1小鸟.Location = New Point(35, 53)

                ' The expiry menu item follows the stored flag. When enabled, the timer fires
                ' every 10000 ms, which is 10 seconds.
                If ReadIni("", "Af5Tm5LaCU", "", IniFile).ToString <> "" Then
                    ExpiryAlert = CBool(ReadIni("", "Af5Tm5LaCU", "", IniFile).ToString)
                    Me.即将过期商品ToolStripMenuItem.Visible = ExpiryAlert
                    If ExpiryAlert Then
                        Timer1商品过期.Interval = 10000
                        Timer1商品过期.Enabled = True
                    End If
                End If

                ' Both page-size boxes fall back to "20" when no value is stored.
                If ReadIni("", "MeiyemeiGSHH", "", IniFile).ToString <> "" Then
                    TextBox1报警_每页商品数.Text = ReadIni("", "MeiyemeiGSHH", "", IniFile).ToString
                Else
                    TextBox1报警_每页商品数.Text = "20"
                End If
                If ReadIni("", "bcount000", "", IniFile).ToString <> "" Then
                    TextBox1盘点_每页商品数.Text = ReadIni("", "bcount000", "", IniFile).ToString
                Else
                    TextBox1盘点_每页商品数.Text = "20"
                End If
                ' The basealls key is written only when absent, so an existing value is never
                ' overwritten here.
                If ReadIni("", "basealls", "", IniFile).ToString <> "" Then

                Else
                    WriteIni("", "basealls", "", IniFile)
                End If

                If 加密锁 Then
                    ' The read starts at offset 0 and its length is LockDataTemplate.Length * 2.
                    ' The bytes are decoded with the ANSI code page and then decrypted. LockText
                    ' changes only when the read returns zero.
                    LockResult = RY3_Read(LockHandle, 0, LockBuffer, LockDataTemplate.Length * 2)
                    If LockResult = 0 Then
                        LockText = Encoding.Default.GetString(LockBuffer)
                        LockText = DecryptText(LockText, BuildKey("ENCRYPTION_KEY"))
                    End If
                End If

                If ReadIni("", "", "", IniFile).ToString <> "" Then
                    CheckBox1出入库_同时导出详细数据.Checked = CBool(ReadIni("", "", "", IniFile).ToString)
                Else
                    CheckBox1出入库_同时导出详细数据.Checked = True
                End If

                If 加密锁 Then
                    ' The hardware ID bytes are decoded as ASCII into 硬件序列号, which is later
                    ' compared with part 3 of the lock data.
                    LockResult = RY3_GetHardID(LockHandle, HardIdBuffer)
                    If LockResult = 0 Then
                        硬件序列号 = Encoding.ASCII.GetString(HardIdBuffer)
                    End If
                End If
                If Not My.Computer.FileSystem.DirectoryExists(ShellPath & "\SQL") Then
                    My.Computer.FileSystem.CreateDirectory(ShellPath & "\SQL")
                End If
                If 加密锁 Then
                    ' In VB the array bound is the last index, so kb(308) holds 309 bytes. The
                    ' call therefore reads 309 bytes starting at offset 7168.
                    Dim kb(308) As Byte
                    LockResult = RY3_Read(LockHandle, 7168, kb, kb.Length)
                    If LockResult = 0 Then
                        TextBox验证油墨.Text = Encoding.Default.GetString(kb)
                        ' VerifyLockData is called with Nothing arguments, handler-style.
                        ' Afterwards 开发商代码 is split on "_" to give the parts checked below.
                        VerifyLockData(Nothing, Nothing)
                        If Not 开发商代码.Trim = "" Then
                            Me.锁验证组 = 开发商代码.Split("_"c)
                        End If
                    End If
                End If
                ' The lock indicator starts hidden and is shown only if the hardware-ID stage
                ' passes.
                ToolStripStatusLabel小狗.Visible = False
                If ReadIni("", "", "", IniFile).ToString <> "" Then
                    SettingFlagC = CBool(ReadIni("", "", "", IniFile).ToString)
                End If

                ' 加密锁 is cleared first and set back only when every nested check passes. The chain
                ' reads parts 0, 1, 3, 4 and 5. If there are fewer than six parts, the index that
                ' runs past the end throws, and the outer handler ends the load.
                If 加密锁 AndAlso 锁验证组.Length > 0 Then
                    加密锁 = False
                    If 锁验证组(0).ToString = DecryptText("", BuildKey("ENCRYPTION_KEY")) Then
                        加密锁验证成功1 = True
                        If 锁验证组(1).ToString = DecryptText("", BuildKey("ENCRYPTION_KEY")) Then
                            加密锁验证成功2 = True
                            If 锁验证组(3).ToString = 硬件序列号 Then
                                加密锁验证成功3 = True
                                ToolStripStatusLabel小狗.Visible = True
                                PictureBox加密锁.Visible = True
                                If 锁验证组(4).ToString = VendorId Then
                                    加密锁验证成功4 = True
                                    Dim kc As Integer = 0
                                    Dim sumMatched As Boolean = True
                                    ' The loop sums 0 through 1010, so kc reaches 1010 × 1011 / 2
                                    ' = 510555 on the final pass. Only then is it compared with a
                                    ' DecryptText result. A mismatch clears sumMatched and exits.
                                    For kd As Integer = 0 To 1010
                                        kc = kc + kd
                                        If kd = 1010 Then
                                            If kc.ToString <> DecryptText("", BuildKey("ENCRYPTION_KEY")) Then
                                                sumMatched = False
                                                Exit For
                                            End If
                                        End If
                                    Next
                                    If sumMatched Then
                                        ' RegisterFlag and the final success flag are set only
                                        ' when the sum and part 5 both match their DecryptText
                                        ' results.
                                        If kc.ToString = DecryptText("", BuildKey("ENCRYPTION_KEY")) AndAlso 锁验证组(5).ToString = DecryptText("", BuildKey("ENCRYPTION_KEY")) Then
                                            RegisterFlag = DecryptText("", BuildKey("ENCRYPTION_KEY"))
                                            加密锁验证成功5 = True
                                            加密锁 = True
                                        End If
                                        Try
                                            ' A non-blank part 5 is applied as the custom software
                                            ' name. It is saved to the ini file and shown on the
                                            ' splash, and the splash logo is swapped if its file
                                            ' exists.
                                            If 锁验证组(5).ToString <> "" Then
                                                自定义软件名称(锁验证组(5).ToString)
                                                WriteIni("", "", 锁验证组(5).ToString, IniFile)
                                                frmSZKXT.LinkLabeldiyname.Text = 锁验证组(5).ToString
                                                frmSZKXT.Label3.Visible = False
                                                frmSZKXT.LinkLabel1.Visible = False
                                                If My.Computer.FileSystem.FileExists(ShellPath & "") Then
                                                    frmSZKXT.PictureBox1.BackgroundImage = Image.FromFile(ShellPath & "")
                                                End If
                                                frmSZKXT.Refresh()
                                            End If
                                        Catch ex As Exception
                                        End Try
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' If the final stage was not reached, every partial success flag is reset, so
                    ' a lock that matched only some parts counts the same as no lock.
                    If Not 加密锁验证成功5 Then
                        加密锁 = False
                        加密锁验证成功1 = False
                        加密锁验证成功2 = False
                        加密锁验证成功3 = False
                        加密锁验证成功4 = False
                        加密锁验证成功 = False
                    End If
                End If

                Dim bc As String = ""
                Try
                    ' VB's And evaluates every operand. All six flags must be True to append the
                    ' registration text to the title and set bc.
                    If 加密锁 And 加密锁验证成功1 And 加密锁验证成功2 And 加密锁验证成功3 And 加密锁验证成功4 And 加密锁验证成功5 Then
                        RegStatusText = DecryptText("", BuildKey("ENCRYPTION_KEY"))
                        Text = Text & "" & RegStatusText
                        IsRegistered = True
                        Panel注册LOGO.Visible = True
                        bc = DecryptText("", BuildKey("ENCRYPTION_KEY"))
                    End If
                Catch ex As Exception
                End Try

                ' The license file is consulted only when no lock passed. Its decrypted text must
                ' contain a DecryptText marker and split on "_" into: type, machine code, end
                ' date, flag, an unused part, and a custom name.
                If Not 加密锁 AndAlso Not 加密锁验证成功1 AndAlso My.Computer.FileSystem.FileExists(LicenseFilePath) Then
                    Dim kg As String = My.Computer.FileSystem.ReadAllText(LicenseFilePath)
                    If kg <> "" Then
                        kg = DecryptText(kg, BuildKey("ENCRYPTION_KEY"))
                    End If
                    If kg.Contains(DecryptText("", BuildKey("ENCRYPTION_KEY"))) Then
                        Dim kh() As String = kg.Split("_"c)
                        If kh(0).ToString.Trim = DecryptText("", BuildKey("ENCRYPTION_KEY")) Then
                            ' The license applies only if part 1 equals the MachineCode computed
                            ' earlier on this machine.
                            If kh(1).ToString.Trim = MachineCode Then
                                If kh(2).ToString.Trim <> "" Then
                                    Dim endDate As String = kh(2).ToString
                                    Dim nowDate As Date = Now
                                    ' Convert.ToDateTime parses with the current culture.
                                    ' span.Days truncates toward zero, so an end date 10 days and
                                    ' 6 hours away gives 10, and one less than a day away gives 0.
                                    Dim span As TimeSpan = Convert.ToDateTime(endDate) - Convert.ToDateTime(nowDate)
                                    LicenseType = kh(0).ToString.Trim
                                    LicenseDaysLeft = CStr(span.Days)
                                    ' RegisterFlag is set only when more than one day remains, so
                                    ' a license with 1 day or less left is not accepted.
                                    If CDbl(LicenseDaysLeft) > 1 Then
                                        RegisterFlag = DecryptText("", BuildKey("ENCRYPTION_KEY"))
                                        输入注册码ToolStripMenuItem.Visible = False
                                    End If
                                    Try
                                        ' If part 3 is missing or not Boolean text, LicenseFlag
                                        ' keeps its previous value.
                                        LicenseFlag = CBool(kh(3).ToString.Trim)
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        If kh(5).ToString <> "" Then
                                            自定义软件名称(kh(5).ToString)
                                            WriteIni("", "", kh(5).ToString, IniFile)
                                            frmSZKXT.LinkLabeldiyname.Text = kh(5).ToString
                                            frmSZKXT.Label3.Visible = False
                                            frmSZKXT.LinkLabel1.Visible = False
                                            frmSZKXT.Refresh()
                                        End If
                                    Catch ex As Exception
                                    End Try
                                    If LicenseType = DecryptText("", BuildKey("ENCRYPTION_KEY")) Then
                                        If RegisterFlag = DecryptText("", BuildKey("ENCRYPTION_KEY")) Then
                                            IsRegistered = True
                                            Panel注册LOGO.Visible = True
                                            bc = DecryptText("", BuildKey("ENCRYPTION_KEY"))
                                        End If
                                        If RegisterFlag = DecryptText("", BuildKey("ENCRYPTION_KEY")) And IsRegistered Then
                                            If Not LicenseFlag Then
                                                输入注册码ToolStripMenuItem.Visible = False
                                                ' Days left are compared with a DecryptText
                                                ' threshold. Above the threshold, a fixed status
                                                ' text is appended to the title. Otherwise the day
                                                ' count is shown followed by a suffix.
                                                If CDbl(LicenseDaysLeft) > CInt(DecryptText("", BuildKey("ENCRYPTION_KEY"))) Then
                                                    RegStatusText = DecryptText("", BuildKey("ENCRYPTION_KEY"))
                                                    Text = Text & "" & RegStatusText
                                                Else
                                                    RegStatusText = LicenseDaysLeft & DecryptText("", BuildKey("ENCRYPTION_KEY"))
                                                    Text = Text & "" & RegStatusText
                                                End If
                                            End If
                                        End If
                                    Else
                                        ToolStripStatusLabel1硬盘号.Visible = False
                                    End If
                                End If
                            End If
                        Else
                            ' When the type does not match, it is still recorded, but none of the
                            ' registration fields are set.
                            LicenseType = kh(0).ToString.Trim
                        End If
                    End If
                End If

                PictureBox1入库信息关闭.Parent = Button1入库信息
                ' The close icon is placed 20 pixels from the button's right edge and 8 pixels
                ' down, inside the button.
                PictureBox1入库信息关闭.Location = New Point(Button1入库信息.Width - 20, 8)
                PictureBox1入库信息关闭.Visible = False
                frmSZKXT.ProgressBar1.Value = 15
                frmSZKXT.fs.Text = DecryptText("", BuildKey("ENCRYPTION_KEY"))
                frmSZKXT.Refresh()

                ' bg defaults to True, so toolbar buttons are trimmed by permission unless that
                ' setting is stored as false.
                Dim bg As Boolean = True
                If ReadIni("", "", "", IniFile).ToString <> "" Then
                    bg = CBool(ReadIni("", "", "", IniFile).ToString)
                End If
                If bg Then
                    If Not HasPermission(0, PermCompany) Then ToolStripButton1公司信息.Visible = False
                    If Not HasPermission(0, PermEmployee) Then ToolStripButton1员工管理.Visible = False
                    If Not HasPermission(0, PermCategory) Then ToolStripButton1产品分类.Visible = False
                    If Not HasPermission(0, PermSupplier) Then ToolStripButton1供应商.Visible = False
                    If Not HasPermission(0, PermStockIn) Then ToolStripButton1入库单.Visible = False
                    If Not HasPermission(0, PermStockOut) Then ToolStripButton1出仓单.Visible = False
                    If Not HasPermission(0, PermSummary) Then ToolStripButton1进出汇总.Visible = False
                    If Not HasPermission(0, PermGoods) Then ToolStripButton1商品.Visible = False
                    If Not HasPermission(0, PermSettings) Then ToolStripButton1程序设置.Visible = False
                    ' CDbl throws on non-numeric text, so an unparsable PermProfit sends control
                    ' to the outer handler.
                    If CDbl(PermProfit) = 0 Then ToolStripButton1利润分析.Visible = False
                End If

                frmSZKXT.ProgressBar1.Value = 65
                frmSZKXT.fs.Text = DecryptText("", BuildKey("ENCRYPTION_KEY"))
                frmSZKXT.Refresh()

                Try
                    GetTableColumn("", ListBox1产品)
                    If Not ListBox1产品.Items.Contains("") Then
                        Dim conn As New OleDbConnection(GetConnectionString() & SqlServerConectInfo)
                        Dim cmd As New OleDbCommand
                        cmd.CommandText = ""
                        cmd.Connection = conn
                        conn.Open()
                        cmd.ExecuteNonQuery()
                        conn.Close()
                        Try
                            ' After the table is created, each row of the query feeds two column
                            ' values into a statement run through ExecuteSql. Errors there are
                            ' logged, and the rows that follow are skipped.
                            Dim kr As DataTable = GetDataTable("")
                            If kr.Rows.Count > 0 Then
                                For Each ks As DataRow In kr.Rows
                                    ExecuteSql("" & ks("") & "" & ks(""))
                                Next
                            End If
                            kr = Nothing
                        Catch ex As Exception
                            LogError(ex)
                        End Try
                    End If
                    ListBox1产品.Items.Clear()
                Catch ex As Exception
                    LogError(ex)
                End Try

                Dim strYear As String = CStr(Now.Year)
                Dim strMonth As String = CStr(Now.Month)
                Dim strDay As String = CStr(Now.Day)
                Dim weekText As String = ""
                ' The weekday is mapped to its Chinese name with a Select, because the label is
                ' built from separate year, month and day parts rather than a format string.
                Select Case Now.DayOfWeek
                    Case DayOfWeek.Sunday
                        weekText = "星期日"
                    Case DayOfWeek.Monday
                        weekText = "星期一"
                    Case DayOfWeek.Tuesday
                        weekText = "星期二"
                    Case DayOfWeek.Wednesday
                        weekText = "星期三"
                    Case DayOfWeek.Thursday
                        weekText = "星期四"
                    Case DayOfWeek.Friday
                        weekText = "星期五"
                    Case DayOfWeek.Saturday
                        weekText = "星期六"
                End Select
                Label1日期.Text = "日期：" & strYear & "" & strMonth & "" & strDay & " " & weekText & "     今天是" & ConvertDate(CDate(DateTime.Now.ToString("")))

                ' The company label shows the trimmed name from the first tCompany row. With no
                ' rows, the label keeps its current text.
                Dim dt1 As DataTable = GetDataTable("select * from tCompany")
                If dt1.Rows.Count > 0 Then
                    Label1公司名称.Text = dt1.Rows(0)("fName").ToString.Trim
                End If
                If ReadIni("", "checkGoodsPict", "", IniFile).ToString <> "" Then
                    CheckBox1显示产品图片.Checked = CBool(ReadIni("", "checkGoodsPict", "", IniFile).ToString)
                End If

                ' The first 8 characters of MachineCode are appended to the label's existing text.
                ToolStripStatusLabel1硬盘号.Text &= Strings.Left(MachineCode, 8) & ".com"
                ' bc is non-blank only after a successful lock or license registration.
                ' Unregistered runs call 更新, and registered runs load a statistics address built
                ' from MachineCode and 硬件序列号.
                If bc.Trim = "" Then
                    更新("")
                Else
                    StatUrl = DecryptText("", BuildKey("ENCRYPTION_KEY"))
                    Dim statAddress As String = StatUrl & DecryptText("", BuildKey("ENCRYPTION_KEY")) & MachineCode & "" & 硬件序列号
                    WebBrowser1webtj.Navigate(statAddress)
                End If

                frmSZKXT.ProgressBar1.Value = 85
                frmSZKXT.fs.Text = DecryptText("", BuildKey("ENCRYPTION_KEY"))
                frmSZKXT.Refresh()
                ' The window state is stored as its integer value: Normal is 0, Minimized is 1 and
                ' Maximized is 2. Maximized is used when nothing is stored.
                If ReadIni("", "checkWinState", "", IniFile).ToString <> "" Then
                    WindowState = CType(CInt(ReadIni("", "checkWinState", "", IniFile).ToString), FormWindowState)
                Else
                    WindowState = FormWindowState.Maximized
                End If
                frmSZKXT.ProgressBar1.Value = 95
                frmSZKXT.fs.Text = DecryptText("", BuildKey("ENCRYPTION_KEY"))
                frmSZKXT.Refresh()
                ' The splash closes only here, on the normal path. Any exception that reaches the
                ' outer handler earlier leaves it open.
                frmSZKXT.Close()
                IsTime = True

                If 加密锁 Then
                    ' The lock re-check timer fires every 20000 ms, which is 20 seconds, and only
                    ' when the lock passed every stage.
                    Timer验证加密锁.Interval = 20000
                    Timer验证加密锁.Enabled = True
                End If

                ' CheckForIllegalCrossThreadCalls set to False stops WinForms from throwing when
                ' controls are accessed from other threads.
                Control.CheckForIllegalCrossThreadCalls = False
                PictureBox1进度条.Parent = Me
            End If

            ' This runs whether or not login was cancelled, so a cancelled login closes the form
            ' here.
            If ExitRequested Then
                Close()
            End If
            ' 重命名列 runs in its own silent Try, so its failure never reaches the outer handler.
            Try
                重命名列()
            Catch ex As Exception
            End Try
        Catch ex As Exception
            ' Any exception that escapes an inner block lands here. It is logged, and every later
            ' startup step is skipped.
            LogError(ex)
        End Try
    End Sub
End Class
