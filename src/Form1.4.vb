Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.DBNull
Imports System.IO.StreamReader
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fetches the update page text, or uses htmlstr when it is non-blank, then reads key fields
    ''' from it into Main_Public. It rewrites the encrypted license record in 更新版本, applies the
    ''' license state to the title and menus, and may hand off to the external updater. If the
    ''' online path fails, it falls back to the cached record in 更新版本. Shared fields such as 网页内容,
    ''' 更新网址 and 重试次数 carry state between calls.
    ''' </summary>
    Public Sub 更新(ByVal htmlstr As String)

        Try

            更新网址 = Main_Public.深层解密("", Main_Public.授权码(""))
重试:
            Try

                ' A blank htmlstr means the page must be fetched, so the base address is first
                ' replaced with text taken from a downloaded page.
                If htmlstr.Trim = "" Then
                    更新网址 = Main_Public.网页到文本("", "", Main_Public.读取网页(Main_Public.深层解密("", Main_Public.授权码(""))))
                End If

                Try
                    ' Offline mode, or an error while reading the flag, skips the fetch and goes
                    ' straight to 检查标志.
                    If Main_Public.离线模式 Then
                        GoTo 检查标志
                    End If
                Catch ex As Exception
                    GoTo 检查标志
                End Try

                ' Fetch failures are swallowed here and leave 网页内容 unchanged; an empty result is
                ' handled at gxss.
                Try
                    If htmlstr.Trim = "" Then
                        网页内容 = Main_Public.获取网页源码(更新网址 & Main_Public.深层解密("", Main_Public.授权码("")) & Main_Public.机器码 & "" & 硬件序列号 & "" & Main_Public.注册参数1 & "" & Main_Public.注册参数2 & "" & Main_Public.注册参数3)
                    Else
                        网页内容 = htmlstr

                    End If
                Catch ex As Exception

                End Try

                Try
                    If Main_Public.离线模式 Then
                        GoTo 检查标志
                    End If
                Catch ex As Exception

                End Try
检查标志:
                ' In offline mode CBool("") throws an InvalidCastException, which moves control to
                ' the Catch below, so the cached license record is used instead of page data.
                If Main_Public.离线模式 Then
                    Dim 更新标志 As Boolean = False
                    更新标志 = CBool("")
                End If

            Catch ex As Exception
                ' This status text is checked again before the update prompt, so any run that
                ' passes through this Catch stops there.
                Main_Public.更新状态 = Main_Public.深层解密("网盘获取更新文件失败", Main_Public.授权码(""))
                重试次数 = 重试次数 + 1
                ' 重试次数 is not declared in this method, so it keeps counting across calls: from 0,
                ' failures 1 and 2 retry, and the third failure falls through to the cached
                ' record.
                If Not Main_Public.离线模式 Then
                    If 重试次数 < 3 Then

                        GoTo 重试

                    End If
                End If
                ' With no license file yet, a trial record is created. It holds the machine code,
                ' then an underscore, then a date 15 days ahead followed by "H有效", and is
                ' encrypted with the same key used for reading.
                If My.Computer.FileSystem.FileExists(更新版本) = False Then
                    Dim jmh As String = "" & Main_Public.机器码 & "_" & (Now.AddDays(15)).ToString("yyyy-MM-dd") & "H有效"
                    Dim jimmm As String = Main_Public.深层加密(jmh, Main_Public.授权码(""))
                    ' An encrypted text that contains the marker is never written, so the file
                    ' stays absent.
                    If jimmm.Contains(校验标记) Then

                    Else

                        My.Computer.FileSystem.WriteAllText(更新版本, jimmm, False)

                    End If

                End If


                Do While My.Computer.FileSystem.FileExists(更新版本) = True AndAlso 加密锁 = False AndAlso 加密锁验证成功4 = False

                    Dim 读取更新文件 As String
                    读取更新文件 = My.Computer.FileSystem.ReadAllText(更新版本)
                    ' An empty file is compared without decryption and fails the marker test
                    ' below.
                    If Not (读取更新文件 = "") Then
                        读取更新文件 = Main_Public.深层解密(读取更新文件, Main_Public.授权码(""))
                    End If
                    ' A record whose decrypted text lacks the decrypted marker is ignored, and the
                    ' online parsing at gxss runs instead.
                    If 读取更新文件.Contains(Main_Public.深层解密(校验标记, Main_Public.授权码(""))) Then
                    Else
                        GoTo gxss
                    End If
                    Dim jtitss1 As String = 读取更新文件
                    Dim jtit123 As String() = jtitss1.Split("_")
                    If jtit123(0).ToString.Trim = Main_Public.深层解密(Main_Public.注册参数1, Main_Public.授权码("")) Then
                        If jtit123(1).ToString.Trim = Main_Public.机器码 Then

                            If jtit123(2).ToString.Trim <> "" Then
                                Dim jjmcz As String = jtit123(2).ToString
                                Dim 到期时间 As DateTime = Now
                                'To日期类型    
                                Dim 时间1 As DateTime = Convert.ToDateTime(jjmcz)
                                Dim 时间2 As DateTime = Convert.ToDateTime(到期时间)
                                ' Now carries the time of day and the parsed date is midnight, so
                                ' an expiry 10 calendar days ahead gives Days = 9.
                                Dim 相差Ts As TimeSpan = 时间1 - 时间2
                                Main_Public.授权标识 = jtit123(0).ToString.Trim
                                Main_Public.剩余天数 = 相差Ts.Days
                                ' Only more than one whole day left counts as a valid lock
                                ' license; otherwise a suffix is appended to the title.
                                If Main_Public.剩余天数 > 1 Then
                                    Main_Public.锁授权标识 = Main_Public.深层解密(Main_Public.注册参数1, Main_Public.授权码(""))
                                    Me.输入注册码ToolStripMenuItem.Visible = False
                                Else
                                    Me.Text += "" & Main_Public.深层解密("_2024内部专用", Main_Public.授权码(""))
                                End If
                                Main_Public.已注册 = jtit123(3).ToString.Trim

                                Try
                                    ' A record without a sixth field raises an index error here,
                                    ' which the inner Try swallows, so only the custom name is
                                    ' skipped.
                                    If Not (jtit123(5).ToString = "") Then
                                        自定义软件名称(jtit123(5).ToString)
                                        Main_Public.写键值到ini("", "模式", jtit123(5).ToString, Main_Public.文件路径)
                                    End If
                                Catch ex2 As Exception

                                End Try

                                ' Skips page parsing and applies the cached license at gxsj.
                                GoTo gxsj
                            End If

                            ' Reached when the date field is blank; the cached record is
                            ' abandoned.
                            Exit Do

                        Else
                            ' On a machine-code mismatch, the record is rewritten with yesterday's
                            ' date under the current 授权标识.
                            Dim time2 As String = (Now.AddDays(-1)).ToString("yyyy-MM-dd")
                            Dim 写入更新文件 As String = Main_Public.授权标识.ToString & "_" & Main_Public.机器码 & "_" & time2 & "H有效"
                            Dim time2jm As String = Main_Public.深层加密(写入更新文件, Main_Public.授权码(""))
                            If time2jm.Contains(校验标记) Then
                                Exit Do
                            End If

                            My.Computer.FileSystem.WriteAllText(更新版本, time2jm, False)

                            '此句用于软件授权日期结束后减小软件的功能.
                        End If

                    Else

                        ' A license id that differs from the expected one is kept as is, and the
                        ' method ends without the final reset of 网页内容.
                        Main_Public.授权标识 = jtit123(0).ToString.Trim
                        Exit Sub
                    End If
                Loop
            End Try

gxss:

            ' With no page content the form is closed and the rest is skipped.
            If 网页内容.Trim = "" Then
                MsgBox(Main_Public.深层解密("", Main_Public.授权码("")), MsgBoxStyle.OkOnly)
                Me.Close()
                GoTo fdasds
            End If

            Dim url As String
            ' The page address is the base address, then a decrypted page name, then the version
            ' shown in Label版本.
            url = 更新网址 + Main_Public.深层解密("UI_wangzhan.html", Main_Public.授权码("")) + Label版本.Text
            WebBrowser1tj.Navigate(url)

            If 网页内容 = "" Then
                GoTo fdasds
            End If

            Dim N As Integer = 0
            For i = 0 To 1000 Step 1
                N = N + i
            Next
            ' The loop gives N = 0 + 1 + … + 1000 = 500500, which is compared with a decrypted
            ' value. Or evaluates both tests. Me.Close does not end this method, so parsing
            ' continues.
            If 网页内容.Contains(Main_Public.深层解密("版本号", Main_Public.授权码(""))) = False Or N <> Main_Public.深层解密("DJO9opY79vugQpg7d3", Main_Public.授权码("")) Then
                Me.Close()

            End If

            ' Each field is looked up by a key and a separator argument in the fetched page text.
            Dim 更新版本号1 As String = ""
            更新版本号1 = Main_Public.网页到文本("更新版本号1", "_", 网页内容)
            Dim 更新标题 As String = ""
            Dim 更新内容 As String = ""
            Dim 更新说明 As String = ""
            更新标题 = Main_Public.网页到文本("更新标题", "_", 网页内容)
            更新内容 = Main_Public.网页到文本("更新内容", "_", 网页内容)
            更新说明 = Main_Public.网页到文本("", "_", 网页内容)
            Dim 升级参数1 As String = ""
            Dim 升级参数2 As String = ""
            升级参数1 = Main_Public.网页到文本("", "_", 网页内容)
            升级参数2 = Main_Public.网页到文本("", "_", 网页内容)
            Dim 升级参数3 As String = ""
            Dim 升级参数4 As String = ""
            升级参数3 = Main_Public.网页到文本("", "_", 网页内容)
            升级参数4 = Main_Public.网页到文本("", "_", 网页内容)

            Main_Public.更新日期 = Main_Public.网页到文本("更新日期", "", 网页内容)
            Main_Public.授权标识 = Main_Public.网页到文本("最新版本", "", 网页内容)

            ' The text is converted implicitly to Boolean. Text that is not a Boolean form throws,
            ' and the outer Catch logs it and abandons the rest.
            Dim 软件更新模式 As Boolean = Main_Public.网页到文本("软件更新模式", "", 网页内容)

            ' Without a lock, the lock id and remaining days come from the page. With a lock, days
            ' stay 0 unless all three lock checks passed, giving 366.
            If 加密锁 = False Then
                Main_Public.锁授权标识 = Main_Public.网页到文本("锁更新", "", 网页内容)

                Main_Public.剩余天数 = Main_Public.网页到文本("锁到期时间", "_", 网页内容)

            Else
                Main_Public.剩余天数 = 0
                If 加密锁验证成功 = True And 加密锁验证成功2 = True And 加密锁验证成功5 = True Then
                    Main_Public.剩余天数 = 366
                End If

            End If
            Dim 传入注册码 As String = Main_Public.网页到文本("传入注册码", "", 网页内容)
            ' A lock or a blank code clears registration; otherwise the code text itself is
            ' stored.
            If (加密锁 = True) OrElse (传入注册码.Trim = "") Then
                Main_Public.已注册 = False
            Else
                Main_Public.已注册 = 传入注册码
            End If
            Main_Public.更新包MD5 = Main_Public.网页到文本("更新压缩文件MD5值", "", 网页内容)
            Main_Public.更新包网址 = Main_Public.网页到文本("更新压缩文件URL网址", "", 网页内容)
            网盘地址 = Main_Public.网页到文本("连接更新中", "", 网页内容)
            资源网址 = Main_Public.网页到文本("", "", 网页内容)


            Dim 网盘资源 As String = Main_Public.网页到文本("网盘资源", "", 网页内容)

            ' Downloaded resources go under _Update_ in the application directory, which is
            ' created first.
            If My.Computer.FileSystem.DirectoryExists(Main_Public.应用程序目录 + "_Update_") = False Then
                My.Computer.FileSystem.CreateDirectory(Main_Public.应用程序目录 + "_Update_")
            End If
            Try
                If Not (网盘资源.Trim = "") Then
                    Dim array1() As String = 网盘资源.Split("|")
                    For jmmmcc As Integer = 0 To array1.Length - 1
                        ' Entries that resolve outside _Update_, such as ones using "..", are
                        ' skipped before anything is copied.
                        If Not 位于目录内(Main_Public.应用程序目录 + "_Update_\", Main_Public.应用程序目录 + "_Update_\" + array1(jmmmcc)) Then
                            Continue For
                        End If
                        ' Only files not already present are copied from the remote base address.
                        If Not (My.Computer.FileSystem.FileExists(Main_Public.应用程序目录 + "_Update_\" + array1(jmmmcc))) Then
                            Main_Public.复制文件夹(网盘地址 + array1(jmmmcc).Replace("_Update_\", "_Update_"), Main_Public.应用程序目录 + "_Update_\" + array1(jmmmcc))

                        End If
                    Next


                End If
            Catch ex As Exception
                Main_Public.写错误日志(ex)

            End Try
            Main_Public.下载网址 = Main_Public.网页到文本("简用下载", "", 网页内容)
            Main_Public.教程网址 = Main_Public.网页到文本("简单教程", "", 网页内容)

            If Not (Main_Public.教程网址.Trim = "") Then
                Me.ToolStripStatusLabel1使用教程.Visible = True
            End If
            Main_Public.管理员用户名 = Main_Public.网页到文本("管理员用户名", "", 网页内容)
            Main_Public.管理员密码 = Main_Public.网页到文本("管理员密码", "", 网页内容)
            Main_Public.自定义名称 = Main_Public.网页到文本("自定义软件名称", "", 网页内容)
            If Not (Main_Public.自定义名称 = "") Then
                自定义软件名称(Main_Public.自定义名称)
                Main_Public.写键值到ini("", "模式", Main_Public.自定义名称, Main_Public.文件路径)

                Main_Public.自定义名称 = "_" & Main_Public.自定义名称
            Else
                Main_Public.写键值到ini("", "模式", "", Main_Public.文件路径)
                自定义软件名称("")
            End If

            Main_Public.软件更新包 = Main_Public.网页到文本("软件更新包", "", 网页内容)
            Dim xxcc1 As String = Main_Public.授权标识 & "_" & Main_Public.机器码 & "_" & (Now.AddDays(Main_Public.剩余天数)).ToString("yyyy-MM-dd") & "_" & Main_Public.已注册 & _
            "_" & Main_Public.自定义名称
            Dim xxcc1jm As String = Main_Public.深层加密(xxcc1, Main_Public.授权码(""))
            If xxcc1jm.Contains(校验标记) Then

            Else

                My.Computer.FileSystem.WriteAllText(更新版本, xxcc1jm, False)
            End If


            Main_Public.公告文字 = Main_Public.网页到文本("版本App", "", 网页内容)
            Main_Public.公告网址 = Main_Public.网页到文本("URL网址下载", "", 网页内容)
            ' An empty announcement hides the status label.
            If Not (Main_Public.公告文字 = "") Then
                ToolStripStatusLabel1公告.Text = Main_Public.公告文字
            Else
                ToolStripStatusLabel1公告.Text = ""
                ToolStripStatusLabel1公告.Visible = False
            End If


            Dim 公告1 As String = Main_Public.网页到文本("公告", "", 网页内容)

            ' Only a non-empty announcement address is loaded into the ad browser.
            If Not (公告1 = "") Then
                WebBrowser1ad1.Navigate(公告1)
            End If


            Main_Public.群号码 = Main_Public.网页到文本("QQ群号码", "", 网页内容)
            Main_Public.群链接 = Main_Public.网页到文本("QQ群链接", "", 网页内容)
            Main_Public.生效设备序号 = Main_Public.网页到文本("生效设备序列号序号", "_", 网页内容)
            Main_Public.强制更新旧版本 = Main_Public.网页到文本("强制更新旧版本", "_", 网页内容)
            Main_Public.自定义注册码 = Main_Public.网页到文本("传入注册码自定义", "_", 网页内容)
            Main_Public.公告显示 = Main_Public.网页到文本("公告显示或者隐藏", "_", 网页内容)
            Main_Public.无权限公告 = Main_Public.网页到文本("公告显示没有权限时", "_", 网页内容)
            Main_Public.版本标签设置 = Main_Public.网页到文本("Label版本.Text设", "_", 网页内容)
            Main_Public.欢迎标题 = Main_Public.网页到文本("欢迎访问标题", "_", 网页内容)

            Main_Public.禁用声音 = Main_Public.网页到文本("禁用声卡声音", "", 网页内容)

            Main_Public.禁用滚轮 = Main_Public.网页到文本("禁用鼠标滚轮", "", 网页内容)
            Main_Public.禁用中键 = Main_Public.网页到文本("禁用鼠标中键", "", 网页内容)
            Main_Public.网盘新版本 = Main_Public.网页到文本("网盘新版本", "", 网页内容)


gxsj:
            If Main_Public.授权标识 = Main_Public.深层解密(Main_Public.注册参数1, Main_Public.授权码("")) Then
                ' Any lock flag skips the lock-license title and menu changes.
                If 加密锁 = True OrElse 加密锁验证成功5 = True OrElse 加密锁验证成功 = True Then

                Else

                    ' A matching lock id marks the lock license valid and shows the registration
                    ' logo.
                    If Main_Public.锁授权标识 = Main_Public.深层解密(Main_Public.注册参数1, Main_Public.授权码("")) Then
                        Main_Public.锁授权有效 = True
                        Panel注册LOGO.Visible = True
                    Else
                        If Main_Public.已注册 = True Then

                        Else

                            Me.Text += "" & Main_Public.深层解密("_2024内部专用", Main_Public.授权码(""))
                        End If
                    End If

                    If Main_Public.锁授权标识 = Main_Public.深层解密(Main_Public.注册参数1, Main_Public.授权码("")) And Main_Public.锁授权有效 = True Then


                        ' Only unregistered lock licenses get the remaining-days suffix. Counts
                        ' above the decrypted threshold show a fixed text instead of the number.
                        If Main_Public.已注册 = False Then
                            Me.输入注册码ToolStripMenuItem.Visible = False
                            If Not (校验标记.Trim = "") Then
                                Me.Text = Me.Text.Replace(校验标记, "")
                            End If
                            If Main_Public.剩余天数 > CInt(Main_Public.深层解密("DJO9opY79vugQpg7d3", Main_Public.授权码(""))) Then
                                Me.Text += "_授权剩余天数" & Main_Public.深层解密("Y", Main_Public.授权码(""))
                            Else
                                Me.Text += "_授权剩余天数" & Main_Public.剩余天数 & Main_Public.深层解密("天", Main_Public.授权码(""))
                            End If

                        End If

                    End If

                End If

            Else
                ' A license id other than the expected one hides the disk label.
                Me.ToolStripStatusLabel1硬盘号.Visible = False
            End If


            If Main_Public.更新状态 = Main_Public.深层解密("网盘获取更新文件失败", Main_Public.授权码("")) Then
                Exit Sub
            End If
            Me.Text += "_演示软件"
            Dim 授权到期时间 As String = ""
            授权到期时间 = ""
            ' Each block copies from 资源网址 to the application directory only when the target file
            ' does not exist.
            If Not My.Computer.FileSystem.FileExists(Main_Public.应用程序目录 + "" + 授权到期时间) Then
                Main_Public.复制文件夹(资源网址 + 授权到期时间, Main_Public.应用程序目录 + "" + 授权到期时间)
            End If
            授权到期时间 = ""
            If Not My.Computer.FileSystem.FileExists(Main_Public.应用程序目录 + "" + 授权到期时间) Then
                Main_Public.复制文件夹(资源网址 + 授权到期时间, Main_Public.应用程序目录 + "" + 授权到期时间)
            End If
            授权到期时间 = ""
            If Not My.Computer.FileSystem.FileExists(Main_Public.应用程序目录 + "" + 授权到期时间) Then
                Main_Public.复制文件夹(资源网址 + 授权到期时间, Main_Public.应用程序目录 + "" + 授权到期时间)
            End If
            授权到期时间 = ""
            If Not My.Computer.FileSystem.FileExists(Main_Public.应用程序目录 + "" + 授权到期时间) Then
                Main_Public.复制文件夹(资源网址 + 授权到期时间, Main_Public.应用程序目录 + "" + 授权到期时间)
            End If
            授权到期时间 = ""
            If Not My.Computer.FileSystem.FileExists(Main_Public.应用程序目录 + "" + 授权到期时间) Then
                Main_Public.复制文件夹(资源网址 + 授权到期时间, Main_Public.应用程序目录 + "" + 授权到期时间)
            End If
            授权到期时间 = ""
            If Not My.Computer.FileSystem.FileExists(Main_Public.应用程序目录 + "" + 授权到期时间) Then
                Main_Public.复制文件夹(资源网址 + 授权到期时间, Main_Public.应用程序目录 + "" + 授权到期时间)
            End If

            Dim jssssss As Boolean = True
            ' The ini value is read twice and converted implicitly. A missing value defaults to
            ' True and is written back.
            If Not (Main_Public.读键值从ini("", "", "", Main_Public.文件路径).ToString = "") Then
                jssssss = Main_Public.读键值从ini("", "", "", Main_Public.文件路径).ToString
            Else
                jssssss = True
                Main_Public.写键值到ini("", "", jssssss, Main_Public.文件路径)
            End If
            ' Without a valid lock license the prompt flag is always forced on.
            If Not Main_Public.锁授权有效 Then
                jssssss = True
            End If
            ' Any textual difference between the remote version and the label triggers the update
            ' path, not only a higher version.
            If jssssss = True AndAlso (更新版本号1 <> Label版本.Text) Then

                If My.Computer.FileSystem.FileExists(Main_Public.应用程序目录 + 授权到期时间) Then
                    升级参数1 = 升级参数1.Replace("HnorrivanH手机版.apk", "Hnorrivan.apk")

                End If

                Dim gzzs As 程序升级 = Nothing
                ' When 软件更新模式 is true no dialog is shown, gzzs stays Nothing, and the handoff
                ' below runs directly.
                If 软件更新模式 Then

                Else

                    gzzs = New 程序升级
                    gzzs.GroupBox1.Text = "H发现新版本：" & Label版本.Text & "升级提示&所有版本_" & 更新版本号1 & "&"
                    gzzs.TextBox1.Text = 更新标题.Replace("|", "") & 更新内容.Replace("|", "") & 更新说明.Replace("|", "")
                    If Main_Public.网盘新版本 = "" Then
                        gzzs.Button2转到网盘升级.Visible = False
                    End If
                    Dim mgsgfdsa As DialogResult = gzzs.ShowDialog()
                    ' Any result other than OK jumps to dfsadyh, which ends the process.
                    If Not (mgsgfdsa = Windows.Forms.DialogResult.OK) Then
                        GoTo dfsadyh

                    End If
                End If
                ' With no dialog, or when 暂时升级 was not chosen, the update fields are written to an
                ' ini file in the application directory. The external updater is then started and
                ' this form closes.
                If gzzs Is Nothing OrElse gzzs.暂时升级 = False Then
                    Dim ini复制路径 As String = Main_Public.应用程序目录 + "Hnorrivan.apk"
                    Main_Public.写键值到ini("", "", 更新标题, ini复制路径)
                    Main_Public.写键值到ini("", "", 更新内容, ini复制路径)
                    Main_Public.写键值到ini("", "", 更新说明, ini复制路径)
                    Main_Public.写键值到ini("", "", 升级参数1, ini复制路径)
                    Main_Public.写键值到ini("", "", 升级参数2, ini复制路径)
                    Main_Public.写键值到ini("", "", 升级参数3, ini复制路径)
                    Main_Public.写键值到ini("", "", 升级参数4, ini复制路径)
                    Process.Start(Main_Public.应用程序目录 + "EXEnorrivan.exe")
                    Me.Close()
                End If
                If gzzs IsNot Nothing Then gzzs.Dispose()

                ' Jumps past the process kill below.
                GoTo fdasds
dfsadyh:
                Panel历史版本右键.Visible = False
                Panel历史版本右键.Dispose()
                ' Kills the current process immediately, so no closing events run.
                System.Diagnostics.Process.GetCurrentProcess.Kill()


            Else
                ' With no update pending, the handoff file from an earlier update is deleted.
                If System.IO.File.Exists(Main_Public.应用程序目录 + "Hnorrivan.apk") Then

                    System.IO.File.Delete(Main_Public.应用程序目录 + "Hnorrivan.apk")

                End If

            End If
fdasds:

        Catch ex As Exception
            ' Any unexpected failure is logged. 网页内容 is cleared below only when the method is not
            ' left through Exit Sub.
            Main_Public.写错误日志(ex)
        End Try

        网页内容 = ""
    End Sub

    ''' <summary>
    ''' Normalizes both paths to absolute form, then tests whether the target begins with the base
    ''' directory plus one separator, ignoring case. For example, C:\App\_Update_ matches
    ''' C:\App\_Update_\a.txt but not C:\App\_Update_X\a.txt, and C:\App\_Update_\..\x.exe fails
    ''' once ".." is resolved.
    ''' </summary>
    Private Function 位于目录内(ByVal 基目录 As String, ByVal 路径 As String) As Boolean
        Dim 基 As String = Path.GetFullPath(基目录).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim 全 As String = Path.GetFullPath(路径)
        Return 全.StartsWith(基, StringComparison.OrdinalIgnoreCase)
    End Function

End Class
