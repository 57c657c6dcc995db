' Builds a registration window from the values held in sys注册信息. On load it shows up to three
' registration tiers (单机, 企业, 云并发), each as a button whose text and height come from that tier's
' 注册码. The buttons are stacked downward, and a tier is hidden when its codes are empty. It also
' optionally shows an announcement page and enlarges the window. The click handlers open a web
' page formed by appending 机器码 to the tier's 申请码, or open the code-entry dialog.
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Web

Public Class 程序注册

    ''' <summary>
    ''' The nested Try blocks have empty catches, so a failure at any step silently skips all layout
    ''' that follows it.
    ''' </summary>
    Private Sub 程序注册_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Try
                sys注册信息.多文件展示设置框(Me.Handle)

                '如果已注册成功，则不显示“输入注册码”
                If sys注册信息.程序是否注册 <> "True" Then
                    Panel2本地.Visible = True
                    LinkLabel1输入注册码.Visible = True
                End If


                ' The labels and buttons are blanked first so that slots left hidden carry no
                ' designer text.
                LinkLabel1.Text = ""
                LinkLabel2.Text = ""
                LinkLabel3.Text = ""

                Button2注册1.Text = ""
                Button2注册2.Text = ""
                Button2注册3.Text = ""

                '如果都为空，就隐藏
                If sys注册信息.单机注册码 <> "" And sys注册信息.单机申请码 <> "" Then
                    ' "&&&" marks line breaks, and the converted text is written back into
                    ' sys注册信息, so later readers see CRLFs instead.
                    sys注册信息.单机注册码 = sys注册信息.单机注册码.Replace("&&&", VB.Chr(13) + VB.Chr(10))
                    Button2注册1.Text = sys注册信息.单机注册码
                    Dim i As Int32 = 1
                    Dim rr() As String = sys注册信息.单机注册码.Split(New String() {"" + VB.Chr(13) + VB.Chr(10) + ""}, StringSplitOptions.None)
                    i = rr.Length
                    If i < 1 Then i = 1
                    ' Each line gets 23 px; for example, "a&&&b&&&c" splits into 3 parts, giving a
                    ' height of 69 px.
                    Button2注册1.Height = i * 23
                    LinkLabel1.Visible = False
                    ' Button2注册2 is moved 5 px below this button only when this tier is shown;
                    ' otherwise it keeps its designer position.
                    Button2注册2.Top = Button2注册1.Top + Button2注册1.Height + 5
                Else
                    LinkLabel1.Visible = False
                    Button2注册1.Visible = False
                End If

                If sys注册信息.企业注册码 <> "" And sys注册信息.企业申请码 <> "" Then
                    sys注册信息.企业注册码 = sys注册信息.企业注册码.Replace("&&&", VB.Chr(13) + VB.Chr(10))
                    Button2注册2.Text = sys注册信息.企业注册码
                    Dim i As Int32 = 1
                    Dim rr() As String = sys注册信息.企业注册码.Split(New String() {"" + VB.Chr(13) + VB.Chr(10) + ""}, StringSplitOptions.None)
                    i = rr.Length
                    If i < 1 Then i = 1
                    Button2注册2.Height = i * 23
                    LinkLabel2.Visible = False
                    ' The same stacking rule places Button2注册3 under Button2注册2.
                    Button2注册3.Top = Button2注册2.Top + Button2注册2.Height + 5
                Else
                    LinkLabel2.Visible = False
                    Button2注册2.Visible = False
                End If

                If sys注册信息.云并发注册码 <> "" And sys注册信息.云并发申请码 <> "" Then
                    sys注册信息.云并发注册码 = sys注册信息.云并发注册码.Replace("&&&", VB.Chr(13) + VB.Chr(10))
                    Button2注册3.Text = sys注册信息.云并发注册码
                    Dim i As Int32 = 1
                    Dim rr() As String = sys注册信息.云并发注册码.Split(New String() {"" + VB.Chr(13) + VB.Chr(10) + ""}, StringSplitOptions.None)
                    i = rr.Length
                    If i < 1 Then i = 1
                    Button2注册3.Height = i * 23
                    LinkLabel3.Visible = False
                Else
                    LinkLabel3.Visible = False
                    Button2注册3.Visible = False
                End If

                If sys注册信息.公告.Trim() <> "" Then
                    ' The window grows by the announcement height plus a 10 px gap; a setting of
                    ' 120 adds 130 px and makes the browser 120 px tall.
                    Me.Height = CInt(Me.Height + (CDbl(sys注册信息.显示文字公告高度) + 10))
                    WebBrowser2企业用户.Height = CInt(sys注册信息.显示文字公告高度)
                    WebBrowser2企业用户.Navigate(sys注册信息.公告)
                    ' The window is re-centred because its height has just changed.
                    sys注册信息.窗体居中(Me)
                End If

                Me.Refresh()

                WebBrowser1.Navigate(sys注册信息.更多版本详情)
            Catch ex1 As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        Try


            sys注册信息.打开网页(sys注册信息.更多版本)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' The machine code is appended directly to the application code, so the resulting page
            ' address carries this machine's identity.
            sys注册信息.打开网页(sys注册信息.单机申请码 & sys注册信息.机器码)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked


        Try


            sys注册信息.打开网页(sys注册信息.企业申请码 & sys注册信息.机器码)


        Catch ex As Exception

        End Try


    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked


        Try


            sys注册信息.打开网页(sys注册信息.云并发申请码 & sys注册信息.机器码)


        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2注册1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2注册1.Click

        Try


            ' The button repeats its link's action, so clicking either the code text or the link
            ' opens the same page.
            sys注册信息.打开网页(sys注册信息.单机申请码 & sys注册信息.机器码)


        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2注册2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2注册2.Click

        Try


            sys注册信息.打开网页(sys注册信息.企业申请码 & sys注册信息.机器码)


        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2注册3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2注册3.Click

        Try


            sys注册信息.打开网页(sys注册信息.云并发申请码 & sys注册信息.机器码)


        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabel5联系我们_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5联系我们.LinkClicked
        Try


            sys注册信息.打开网页(sys注册信息.Q1)


        Catch ex As Exception
            ' This is the only handler that logs its exception instead of discarding it.
            sys注册信息.WriteLog(ex)
        End Try
    End Sub

    Private Sub LinkLabel1输入注册码_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1输入注册码.LinkClicked
        Try

            Dim ff22 As New Form2_输入注册码
            ' ShowDialog blocks this form until the entry dialog closes.
            ff22.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub
End Class
