' Builds a stock-in slip printout and saves grid column widths when the form closes. 读取模板内容 fills
' a GB2312 text template with form fields, product data and grid rows, then loads the result into
' WebBrowser1打印 and starts Timer1. One second later the Timer1.Tick handler snapshots the rendered
' page into PictureBox1打印 and either shows a print preview or prints directly.
' PrintDocument1_PrintPage draws that picture, so it must still be set while printing runs.
' Keyboard shortcuts on the form call the print and save handlers.
Option Strict On
Option Explicit On
Imports System.Text.RegularExpressions
Imports System.Drawing.Printing

Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

#Region "**********全局**********"

    '状态 , 0=取消 , 1=保存
    Private 是否保存 As Boolean
    ''' <summary>
    ''' Compared with "P1上架" in the Timer1.Tick handler: that value shows the preview dialog, and
    ''' any other value prints directly.
    ''' </summary>
    Private 打印方式 As String
    ''' <summary>
    ''' Counts snapshot retries in the Timer1.Tick handler; it is a field, so its count persists
    ''' between ticks.
    ''' </summary>
    Private 截图重试次数 As Int32
    ''' <summary>
    ''' Settings file that receives the column widths in 入库单_FormClosing.
    ''' </summary>
    Private 设置文件路径 As String = 程序路径模块.设置文件路径

#End Region

#Region "**********自定义函数**********"

    Public Sub 读取模板内容()

        Try

            ' If the template file is absent, this stays empty and every Replace below has nothing
            ' to change.
            Dim 模板内容 As String = ""

            '模板文件存在时,读取模板内容
            If IO.File.Exists(P_Sys_Setup_Path & P_Sys_FileName_打印模板_入库单) Then

                ' Existence is checked on the default template file even when 状态 = 2 reads the
                ' supplier-specific file instead.
                If 状态 = 2 Then
                    模板内容 = My.Computer.FileSystem.ReadAllText(P_Sys_Setup_Path & "打印模板入库单供应商专用.txt", System.Text.Encoding.GetEncoding("GB2312"))
                Else
                    模板内容 = My.Computer.FileSystem.ReadAllText(P_Sys_Setup_Path & P_Sys_FileName_打印模板_入库单, System.Text.Encoding.GetEncoding("GB2312"))
                End If


            End If

            '将模板中的标签替换成实际值
            '企业标识
            模板内容 = 模板内容.Replace("企业标识", P_Sys_NetName)
            '单据编号
            模板内容 = 模板内容.Replace("单据编号", TextBox1单据编号.Text.Trim)
            '单据日期
            模板内容 = 模板内容.Replace("单据日期", CStr(DateTimePicker1单据日期.Value))
            '供应商
            模板内容 = 模板内容.Replace("供应商", TextBox1供应商.Text.Trim)
            '仓管员
            模板内容 = 模板内容.Replace("仓管员", TextBox1仓管员.Text.Trim)
            '备注 (the product remark tag 产品备注 is left for the rows)
            模板内容 = Regex.Replace(模板内容, "(?<!产品)备注", Function(m As Match) TextBox1备注.Text.Trim)


            '星期几
            模板内容 = 模板内容.Replace("创建时间星期", CStr(CInt(Now.DayOfWeek)))
            '单据总额
            ' The longer tag goes first, so "总金额" does not break "总金额大写".
            模板内容 = 模板内容.Replace("总金额大写", 金额转大写(CDbl(TextBox1总额.Text.Trim)))
            模板内容 = 模板内容.Replace("总金额", 格式化金额(CDec(TextBox1总额.Text.Trim)))
            模板内容 = 模板内容.Replace("总数量", TextBox1数量.Text.Trim)

            ' Any error while reading products is swallowed here, so the slip still renders
            ' without product data.
            Try
                Dim DTproduct As DataTable = 数据库操作.查询数据表(Sql_SelAllproduct)
                If DTproduct.Rows.Count > 0 Then
                    ' Replace changes every occurrence of a tag, so the first row fills all
                    ' matching tags and later rows find none of them.
                    For Each rp As DataRow In DTproduct.Rows
                        模板内容 = 模板内容.Replace("产品编号1", rp(F_产品资料_编号1).ToString.Trim)
                        模板内容 = 模板内容.Replace("数量单位", rp(F_产品资料_单位).ToString.Trim)
                        模板内容 = 模板内容.Replace("产品名称", rp(F_产品资料_名称).ToString.Trim)
                        模板内容 = 模板内容.Replace("产品型号", rp(F_产品资料_型号).ToString.Trim)
                        模板内容 = 模板内容.Replace("最低销售额", rp(F_产品资料_最低销售额).ToString.Trim)
                        模板内容 = 模板内容.Replace("产品售价", rp(F_产品资料_销售额).ToString.Trim)
                        模板内容 = 模板内容.Replace("产品规格", rp(F_产品资料_规格).ToString.Trim)
                        模板内容 = 模板内容.Replace("产品备注", rp(F_产品资料_备注).ToString.Trim)
                        模板内容 = 模板内容.Replace("统计库存1", rp(F_库存商品_数量).ToString.Trim)
                        模板内容 = 模板内容.Replace("库存金额", rp(F_库存商品_金额).ToString.Trim)
                    Next
                End If
            Catch ex As Exception
            End Try

            '取出产品列表模板内容
            Dim 列表模板文本 As String = 取中间文本("<列表模板开始>", "<列表模板结束>", 模板内容)

            ' The last grid row is never read; rows with a blank product name are skipped further
            ' down.
            For i As Int32 = 0 To DataGridView1.RowCount - 2

                ' An empty cell (Nothing) reads as "".
                Dim xqnumber As String = Convert.ToString(DataGridView1.Rows(i).Cells("产品编号").Value)
                Dim xqname As String = Convert.ToString(DataGridView1.Rows(i).Cells("产品名称").Value)
                Dim xqxinghao As String = Convert.ToString(DataGridView1.Rows(i).Cells("品牌").Value)
                Dim xqkucun As String = Convert.ToString(DataGridView1.Rows(i).Cells("数量").Value)
                Dim xqguige As String = Convert.ToString(DataGridView1.Rows(i).Cells("规格").Value)
                Dim xqdanwei As String = Convert.ToString(DataGridView1.Rows(i).Cells("单位").Value)
                Dim xmjiage As String = Convert.ToString(DataGridView1.Rows(i).Cells("售价").Value)
                Dim xqbeizhu As String = Convert.ToString(DataGridView1.Rows(i).Cells("备注").Value)

                ' Each row's Replace calls fill every unfilled occurrence, which at this point is
                ' the one fresh copy of the list template inserted for this row below.
                If Not xqname.Trim = "" Then
                    模板内容 = 模板内容.Replace("产品编号1", xqnumber.Trim())
                    模板内容 = 模板内容.Replace("产品名称", xqname.Trim())
                    模板内容 = 模板内容.Replace("产品型号", xqxinghao.Trim())
                    模板内容 = 模板内容.Replace("产品规格", xqguige.Trim())
                    模板内容 = 模板内容.Replace("产品数量", xqkucun.Trim())
                    模板内容 = 模板内容.Replace("数量单位", xqdanwei.Trim())
                    模板内容 = 模板内容.Replace("产品售价", xmjiage.Trim())
                    模板内容 = 模板内容.Replace("产品备注", xqbeizhu.Trim())
                    ' For each text found between the fourth-level markers, the matching "<标签...>"
                    ' tag is replaced by a price computed from this row's price. CSng throws on a
                    ' blank price, and the outer Catch ends the whole build.
                    Dim mt01 As MatchCollection = 匹配中间文本("<四级模板开始>", "<四级模板结束>", 模板内容)
                    If mt01.Count > 0 Then
                        For im As Int32 = 0 To mt01.Count - 1
                            Dim tk01 = mt01(im).Value.ToString()
                            模板内容 = 模板内容.Replace("<标签" & tk01 & ">", 计算四级价格(CSng(xmjiage.Trim()), tk01))

                        Next
                    End If
                    ' Same as above for third-level markers and "<三级标签...>" tags.
                    Dim mt2 As MatchCollection = 匹配中间文本("<三级模板开始>", "<三级模板结束>", 模板内容)
                    If mt2.Count > 0 Then
                        For im As Int32 = 0 To mt2.Count - 1
                            Dim tk02 = mt2(im).Value.ToString()
                            模板内容 = 模板内容.Replace("<三级标签" & tk02 & ">", 计算三级价格(CSng(xmjiage.Trim()), tk02))

                        Next
                    End If


                    ' The last data row gets no new list-template copy, so nothing is left for a
                    ' following row.
                    If i < DataGridView1.RowCount - 2 Then

                        ' Blocks are numbered from 1, so row i = 0 looks for the block numbered 1.
                        Dim mt As MatchCollection = 匹配中间文本("<二级模板开始" & i + 1 & ">", "<二级模板结束" & i + 1 & ">", 模板内容)

                        If mt.Count > 0 Then
                            For im As Int32 = 0 To mt.Count - 1
                                Dim tk = mt(im).Value.ToString()
                                Dim lastsjm As String = ""
                                ' CInt(True) is -1, so the bitwise And gives RowCount - 2 when i
                                ' is at least 2 and 0 otherwise. With RowCount 6 and i = 2, this
                                ' gives 4, which is not 0, so the next numbered block is appended;
                                ' for i = 0 or 1 nothing is appended.
                                If (CInt(i >= 2) And (DataGridView1.RowCount - 2)) <> 0 Then
                                    lastsjm = "<二级模板开始" & i + 2 & ">" & tk & "<二级模板结束" & i + 2 & ">"
                                End If
                                模板内容 = 模板内容.Replace("<二级模板开始" & (i + 1) & ">" & tk & "<二级模板结束" & (i + 1) & ">", 列表模板文本 & lastsjm)
                            Next
                        End If
                    Else

                    End If
                End If



            Next


            模板内容 = 模板内容.Replace("<上偏移>", "<左偏移>" & TextBox1左偏移.Text.Trim & "<上偏移>" & TextBox1上偏移.Text.Trim & "<左偏移>").Replace("UTF-8", "utf-8")
            ' Recreates the browser with the same display settings if it has been disposed, so
            ' DocumentText is never set on a disposed control.
            If WebBrowser1打印.IsDisposed Then
                WebBrowser1打印 = New WebBrowser
                WebBrowser1打印.IsWebBrowserContextMenuEnabled = False
                WebBrowser1打印.ScriptErrorsSuppressed = True
                WebBrowser1打印.ScrollBarsEnabled = False
            End If
            ' The page loads asynchronously after DocumentText is set, so the snapshot waits for
            ' Timer1's tick one second later.
            WebBrowser1打印.DocumentText = 模板内容
            Timer1.Interval = 1000
            Timer1.Enabled = True

        Catch ex As Exception
            处理异常(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the snapshot at the page origin, so the image must stay in PictureBox1打印 until
    ''' printing returns.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            e.Graphics.DrawImage(Me.PictureBox1打印.Image, 0, 0)

        Catch ex As Exception
            处理异常(ex)
        End Try

    End Sub

#End Region

#Region "**********系统菜单和按钮事件**********"

    ''' <summary>
    ''' Despite its name, this handles Timer1.Tick and finishes the print started by 读取模板内容.
    ''' </summary>
    Private Sub Button1打印预览_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try

            ' Disabled first so the timer does not fire again while the preview dialog or the
            ' print job is running.
            Timer1.Enabled = False
            Dim _会话 As New WebSnap
            Dim img As Bitmap = Nothing

            '截图失败时重试
            Do
                Try

                    img = _会话.StartSnap22(WebBrowser1打印)
                    Me.Text = "高度:" & CStr(img.Width) & "宽度:" & CStr(img.Height)
                    Me.PictureBox1打印.Image = img
                    Me.PictureBox1打印.SizeMode = PictureBoxSizeMode.AutoSize
                    Exit Do
                Catch ex As Exception
                    ' Each failure waits 500 ms on the UI thread and tries again until the counter
                    ' reaches 5; after that the loop ends with img still Nothing.
                    If 截图重试次数 < 5 Then
                        截图重试次数 += 1
                        System.Threading.Thread.Sleep(500)
                        Continue Do
                    Else
                        Exit Do
                    End If
                End Try
            Loop

            ' Both branches below print through PrintDocument1, whose PrintPage handler draws the
            ' picture just captured.
            Me.PrintPreviewDialog1.Document = PrintDocument1

            If 打印方式 = "P1上架" Then

                Dim show显示预览 As DialogResult = Me.PrintPreviewDialog1.ShowDialog()

            Else
                '直接打印

                PrintDocument1.Print()

            End If


            ' Clearing and disposing happen only after ShowDialog or Print has returned, because
            ' PrintPage still needs the image until then.
            Me.PictureBox1打印.Image = Nothing
            img.Dispose()

        Catch ex As Exception

            ' Tells the print controller that printing has ended before the error is reported.
            PrintDocument1.PrintController.OnEndPrint(PrintDocument1, New PrintEventArgs)
            处理异常(ex)

        End Try


    End Sub

    Private Sub TextBox1偏移_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1左偏移.KeyPress, TextBox1上偏移.KeyPress
        Try

            ' 65296 to 65305 are the full-width digits 0 to 9; they are turned into ASCII digits
            ' before the offset box receives them, and other keys pass through unchanged.
            If e.KeyChar >= ChrW(65296) AndAlso e.KeyChar <= ChrW(65305) Then
                e.KeyChar = 全角转半角(e.KeyChar)
            End If
        Catch ex As Exception
            处理异常(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Saves the widths and returns OK to the caller when 是否保存 is set.
    ''' </summary>
    Private Sub 入库单_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            '窗体关闭时,保存列宽
            Try
                ' Each column width is written under its column name in the "产品资料_表数据栏宽度" section.
                ' This has its own Try, so a write failure does not stop DialogResult from being
                ' set.
                For i As Int32 = 0 To DataGridView1.ColumnCount - 1
                    Dim CName As String = DataGridView1.Columns(i).Name
                    写入配置("产品资料_表数据栏宽度", CName, CStr(DataGridView1.Columns(i).Width), 设置文件路径)
                Next


            Catch ex As Exception
                处理异常(ex)
            End Try

            '是否保存
            If 是否保存 Then
                Me.DialogResult = DialogResult.OK
            End If

        Catch ex As Exception
            处理异常(ex)
        End Try

    End Sub

    Private Sub 删除选中商品ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除选中商品ToolStripMenuItem.Click
        Try
            ' And evaluates both sides; deletion is refused only when 查看详细 is set and 查看详细ID is
            ' positive.
            If (查看详细 And 查看详细ID > 0) Then

                Dim form1 As New Form2_提示窗口
                form1.Label1title.Text = "查看详细状态不允许删除产品项!"
                form1.ShowDialog()

            Else
                '删除选中的产品项
                DataGridView1.Rows.RemoveAt(Me.DataGridView1.CurrentRow.Index)

            End If

        Catch ex As Exception
            处理异常(ex)
        End Try

    End Sub

    Private Sub 销售_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Disables Timer2 and moves focus to the product-selection label; any exception here is
    ''' ignored.
    ''' </summary>
    Private Sub 销售_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Timer2.Enabled = False
            Label1选择产品提示.Focus()

            SeekAndFocus("BY04204", Label1选择产品提示)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub 入库单_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Shift+P prints whatever the form's mode.
            If (e.Modifiers = System.Windows.Forms.Keys.Shift And e.KeyCode = System.Windows.Forms.Keys.P) Then

                Button1打印_Click(Nothing, Nothing)

            End If

            ' The save shortcuts are blocked in the same view-detail state that blocks deleting
            ' rows.
            If Not (查看详细 And 查看详细ID > 0) Then

                If (e.Modifiers = System.Windows.Forms.Keys.Shift And e.KeyCode = System.Windows.Forms.Keys.N) Then

                    ' The button passed as sender is the only thing that differs between the
                    ' Shift+N and Shift+S save calls.
                    Button保存_Click(Button1保存新增, Nothing)

                End If
                If (e.Modifiers = System.Windows.Forms.Keys.Shift And e.KeyCode = System.Windows.Forms.Keys.S) Then

                    Button保存_Click(Button1保存关闭, Nothing)

                End If

            End If

            ' Shift+W calls 销售_Click.
            If (e.Modifiers = System.Windows.Forms.Keys.Shift And e.KeyCode = System.Windows.Forms.Keys.W) Then

                销售_Click(Nothing, Nothing)

            End If


        Catch ex As Exception

            处理异常(ex)

        End Try

    End Sub

#End Region

End Class
