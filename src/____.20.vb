' On load, the form reads a value from the INI settings file and, if it is not empty, shows it in
' LinkLabeldiyname, hides Label3 and LinkLabel1, and loads a picture from the program folder if
' the file exists. It then writes today's date and weekday into Label1日期. Clicking LinkLabel1
' opens a web address.
Imports System.Windows.Forms
Public Class 系统启动

    Private Sub 系统启动_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            fs.Text = ""
            ' LinkLabeldiyname starts hidden, so it appears only when the INI value is non-empty.
            LinkLabeldiyname.Visible = False
            Try
                ' Errors while reading the INI file or loading the image are swallowed here, so
                ' the date label is still filled in below.
                If 读取INI(StringTable.GetString(18632), StringTable.GetString(18648), "", 配置文件).ToString <> "" Then
                    LinkLabeldiyname.Visible = True
                    LinkLabeldiyname.Text = 读取INI(StringTable.GetString(18632), StringTable.GetString(18648), "", 配置文件).ToString
                    Label3.Visible = False
                    LinkLabel1.Visible = False
                    Try
                        If My.Computer.FileSystem.FileExists(程序目录 & StringTable.GetString(37062)) Then
                            PictureBox1.BackgroundImage = Nothing
                            PictureBox1.BackgroundImage = Image.FromFile(程序目录 & StringTable.GetString(37062))
                        End If
                    Catch ex As Exception

                    End Try
                End If
            Catch ex As Exception

            End Try
            ' The implicit conversion to String adds no zero padding, so March stays "3".
            Dim nian As String = Now.Year
            Dim yue As String = Now.Month
            Dim ri As String = Now.Day
            Dim t As String = ""
            ' DayOfWeek runs from Sunday as 0 to Saturday as 6, and each value picks one weekday
            ' string.
            Select Case Now.DayOfWeek
                Case 0
                    t = StringTable.GetString(37660)
                Case 1
                    t = StringTable.GetString(37666)
                Case 2
                    t = StringTable.GetString(37672)
                Case 3
                    t = StringTable.GetString(37678)
                Case 4
                    t = StringTable.GetString(37684)
                Case 5
                    t = StringTable.GetString(37690)
                Case 6
                    t = StringTable.GetString(37696)
            End Select
            Label1日期.Text = StringTable.GetString(1980) & nian & StringTable.GetString(21978) & yue & StringTable.GetString(21978) & ri & StringTable.GetString(37716) & t

        Catch ex As Exception
            记录错误(ex)
        End Try

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Any failure while opening the address is silently ignored.
        Try
            打开网址(StringTable.GetString(142200))
        Catch ex As Exception

        End Try
    End Sub

End Class
