''' <summary>
''' Edits the label page settings kept in the 标签页面设置 section of the file at 配置文件路径: orientation,
''' paper model, width, height and four margins. The fields 标签_宽 and 标签_高 hold the size in portrait
''' order. 设置尺寸 copies them into the width and height boxes, swapping them when landscape is
''' checked. Load reads the stored values and then sets 加载, so the paper-model handler applies
''' preset sizes only after loading. Button确定 writes everything back and closes the form.
''' </summary>
Public Class Form2_标签页面设置
    Dim 加载 As Boolean = False '自己设置
    Dim 标签_宽 As Double = 0
    Dim 标签_高 As Double = 0

    Private Sub Form2_标签页面设置_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Defaults to A3; because 加载 is still False the handler does not apply the A3 sizes, so
            ' they are set here and any stored width or height replaces them.
            ComboBox纸型.SelectedIndex = 0
            标签_宽 = 29.7
            标签_高 = 42
            ' An empty stored value keeps the designer's orientation. Any non-empty value other
            ' than 横向 selects portrait.
            If 读取配置("标签页面设置", "方向", "", 配置文件路径).ToString <> "" Then
                If 读取配置("标签页面设置", "方向", "", 配置文件路径).ToString = "横向" Then
                    RadioButton横向.Checked = True
                Else
                    RadioButton纵向.Checked = True
                End If
            End If
            If 读取配置("标签页面设置", "型号", "", 配置文件路径).ToString <> "" Then
                ' Setting ComboBox纸型.Text here can raise SelectedIndexChanged. Because 加载 is still
                ' False, that handler leaves the A3 sizes and the text boxes alone.
                If 读取配置("标签页面设置", "型号", "", 配置文件路径).ToString = "自定义" Then
                    ComboBox纸型.Text = "自定义"
                    TextBox宽度.Enabled = True
                    TextBox高度.Enabled = True
                Else
                    ComboBox纸型.Text = 读取配置("标签页面设置", "型号", "", 配置文件路径).ToString
                End If
            End If
            ' A stored value that CDbl cannot parse throws into the Catch block. The remaining
            ' settings are then not read, and 加载 stays False, so later model changes apply no
            ' preset sizes.
            If 读取配置("标签页面设置", "宽度", "", 配置文件路径).ToString <> "" Then
                TextBox宽度.Text = 读取配置("标签页面设置", "宽度", "", 配置文件路径).ToString
                标签_宽 = CDbl(TextBox宽度.Text)
            End If
            If 读取配置("标签页面设置", "高度", "", 配置文件路径).ToString <> "" Then
                TextBox高度.Text = 读取配置("标签页面设置", "高度", "", 配置文件路径).ToString
                标签_高 = CDbl(TextBox高度.Text)
            End If
            设置尺寸()
            If 读取配置("标签页面设置", "左边距", "", 配置文件路径).ToString <> "" Then
                LeftMargin.Text = 读取配置("标签页面设置", "左边距", "", 配置文件路径).ToString
            End If
            If 读取配置("标签页面设置", "下边距", "", 配置文件路径).ToString <> "" Then
                BottomMargin.Text = 读取配置("标签页面设置", "下边距", "", 配置文件路径).ToString
            End If
            If 读取配置("标签页面设置", "上边距", "", 配置文件路径).ToString <> "" Then
                TopMargin.Text = 读取配置("标签页面设置", "上边距", "", 配置文件路径).ToString
            End If
            If 读取配置("标签页面设置", "右边距", "", 配置文件路径).ToString <> "" Then
                RightMargin.Text = 读取配置("标签页面设置", "右边距", "", 配置文件路径).ToString
            End If
            加载 = True
        Catch ex As Exception
            错误提示(ex)
        End Try
    End Sub

    Private Sub Button确定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button确定.Click
        Try
            ' The orientation is written first, so it is already saved if a later conversion
            ' fails.
            If RadioButton横向.Checked Then
                写入配置("标签页面设置", "方向", "横向", 配置文件路径)
            Else
                写入配置("标签页面设置", "方向", "纵向", 配置文件路径)
            End If
            Dim 型号文本 As String = ""
            ' In landscape, typed width 30 and height 20 become 标签_宽 = 20 and 标签_高 = 30.
            ' Non-numeric text throws, and the form stays open.
            If ComboBox纸型.Text = "自定义" Then
                型号文本 = "自定义"
                ' The typed size is the label's size (stored portrait, as 设置尺寸 shows it).
                标签_宽 = CDbl(If(RadioButton横向.Checked, TextBox高度.Text, TextBox宽度.Text))
                标签_高 = CDbl(If(RadioButton横向.Checked, TextBox宽度.Text, TextBox高度.Text))
            Else
                型号文本 = ComboBox纸型.Text
            End If
            写入配置("标签页面设置", "型号", 型号文本, 配置文件路径)
            ' Only the text box changes here. The saved width and height come from 标签_宽 and 标签_高.
            If TextBox宽度.Text.Trim = "" OrElse TextBox宽度.Text.Trim = "0" Then
                TextBox宽度.Text = "自定义"
            End If
            If TextBox高度.Text.Trim = "" OrElse TextBox高度.Text.Trim = "0" Then
                TextBox高度.Text = "自定义"
            End If
            写入配置("标签页面设置", "宽度", CStr(标签_宽), 配置文件路径)
            写入配置("标签页面设置", "高度", CStr(标签_高), 配置文件路径)
            写入配置("标签页面设置", "左边距", LeftMargin.Text.Trim, 配置文件路径)
            写入配置("标签页面设置", "下边距", BottomMargin.Text.Trim, 配置文件路径)
            写入配置("标签页面设置", "上边距", TopMargin.Text.Trim, 配置文件路径)
            写入配置("标签页面设置", "右边距", RightMargin.Text.Trim, 配置文件路径)
            MsgBox("配置成功，可前往印刷页面设置")
            Me.Close()
        Catch ex As Exception
            错误提示(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The boxes are enabled only for 自定义. For any other model text besides A3, A4 and A5, the
    ''' previous sizes are kept and shown again.
    ''' </summary>
    Private Sub ComboBox纸型_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox纸型.SelectedIndexChanged
        Try
            If 加载 = True Then '这个放到一个加载值后.否则自己点自己就执行
                TextBox宽度.Enabled = False
                TextBox高度.Enabled = False
                If ComboBox纸型.Text = "自定义" Then
                    TextBox宽度.Enabled = True
                    TextBox高度.Enabled = True
                ElseIf ComboBox纸型.Text = "A3" Then
                    标签_宽 = 29.7
                    标签_高 = 42
                ElseIf ComboBox纸型.Text = "A4" Then
                    标签_宽 = 21
                    标签_高 = 29.7
                ElseIf ComboBox纸型.Text = "A5" Then
                    标签_宽 = 14.8
                    标签_高 = 21
                End If
                设置尺寸()
            End If
        Catch ex As Exception
            错误提示(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler. It only re-displays the same portrait-ordered size in
    ''' the new orientation and leaves the fields unchanged.
    ''' </summary>
    Private Sub RadioButton纵向_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton纵向.Click, RadioButton横向.Click
        Try
            设置尺寸()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Assigning a Double to Text relies on implicit conversion. Any error here is swallowed, so
    ''' the boxes keep their old text.
    ''' </summary>
    Public Sub 设置尺寸()
        Try
            If RadioButton横向.Checked = False Then '不勾选状态
                TextBox宽度.Text = 标签_宽
                TextBox高度.Text = 标签_高
            Else
                TextBox宽度.Text = 标签_高
                TextBox高度.Text = 标签_宽
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button取消_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button取消.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' sender is late-bound, so one handler serves all four margin boxes. A blank margin becomes 0,
    ''' so the saved value is never empty.
    ''' </summary>
    Private Sub TextBox边距_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TopMargin.Leave, BottomMargin.Leave, LeftMargin.Leave, RightMargin.Leave
        Try
            If sender.Text = "" Then
                sender.Text = "0"
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A blank width or height shows a message and returns focus to that box, so the user must
    ''' enter a value before moving on.
    ''' </summary>
    Private Sub TextBox宽度_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox宽度.Leave, TextBox高度.Leave
        Try
            If sender.Text = "" Then
                MsgBox("请输入值")
                sender.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
