' 提示：消息显示在控件旁（气泡提示，并把焦点放到该控件）；没有控件时（消息, True, 1, 1）显示在托盘。
Public Module 提示模块

    ''' <summary>
    ''' One ToolTip instance serves every control-anchored message for the life of the process.
    ''' </summary>
    Private ReadOnly 气泡 As New ToolTip
    ''' <summary>
    ''' Created on the first message that has no Control, then reused for every later tray message.
    ''' </summary>
    Private 托盘图标 As NotifyIcon

    ''' <summary>
    ''' Picks the target purely by type: a Control gets a balloon under it, while Nothing, a string
    ''' or any other object falls through to the tray.
    ''' </summary>
    Public Sub 显示控件提示(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        If TypeOf 控件 Is Control Then
            ' The balloon is placed at x 0 and y equal to the control's height, just under its
            ' bottom-left corner, and hides after 3000 ms.
            Dim c As Control = CType(控件, Control)
            气泡.Show(消息, c, 0, c.Height, 3000)
            ' Focus follows the balloon so typing goes to that control; Control.Focus returns
            ' False without error when the control cannot take focus.
            c.Focus()
        Else
            ' The icon and its exit handler are set up only once, and later calls go straight to
            ' showing the balloon.
            If 托盘图标 Is Nothing Then
                托盘图标 = New NotifyIcon With {.Icon = SystemIcons.Information}
                ' 程序退出时收起托盘图标；Mono 在进程结束时终结未释放的 NotifyIcon 会崩溃，所以不留给终结器。
                GC.SuppressFinalize(托盘图标)
                ' Registered inside the Nothing check, so exactly one ApplicationExit handler
                ' exists, and it disposes the single shared icon.
                AddHandler Application.ApplicationExit, Sub() 托盘图标.Dispose()
            End If
            托盘图标.Visible = True
            托盘图标.ShowBalloonTip(3000, Application.ProductName, 消息, ToolTipIcon.Info)
        End If
    End Sub

    ''' <summary>
    ''' This Sub and every Sub below through 消息盒子 pass all four arguments unchanged to 显示控件提示, so
    ''' each behaves the same whatever its name suggests.
    ''' </summary>
    Public Sub 设置单行信息(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    Public Sub 测试报错(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    ''' <summary>
    ''' Shows no modal box; the same balloon-or-tray routing applies.
    ''' </summary>
    Public Sub MaxMessageBox(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    Public Sub 文本提示语自动消失语音提示语(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    Public Sub 显示提示(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    Public Sub 消息提示(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    Public Sub 提示并定位焦点(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    Public Sub SeekAndFocus(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    Public Sub 显示说明(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    Public Sub 提示输入(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    Public Sub 显示信息(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    Public Sub fx(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    Public Sub 显示气泡(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    Public Sub 显示按钮气泡(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    ''' <summary>
    ''' Tray balloons still use the Info icon; no warning styling is applied.
    ''' </summary>
    Public Sub wWarningBox(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    ''' <summary>
    ''' A Control argument still gets the control balloon; only a non-Control goes to the tray.
    ''' </summary>
    Public Sub 显示托盘提示(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    ''' <summary>
    ''' Uses the same Info icon as every other message.
    ''' </summary>
    Public Sub 显示错误提示(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    Public Sub 提示框(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub
    Public Sub 消息盒子(ByVal 消息 As String, Optional ByVal 控件 As Object = Nothing, Optional ByVal 参数1 As Object = Nothing, Optional ByVal 参数2 As Object = Nothing)
        显示控件提示(消息, 控件, 参数1, 参数2)
    End Sub

    ' 输入框里的提示文字（输入等于或包含它时按空处理）
    Public ReadOnly Property 初始化提示文字 As String
        Get
            ' Each placeholder is a fixed literal, so editing one of these texts changes which
            ' input counts as the placeholder.
            Return "请输入商品名称"
        End Get
    End Property
    Public ReadOnly Property 商品可以为空占位符 As String
        Get
            Return "商品可以为空"
        End Get
    End Property
    Public ReadOnly Property 编号名称关键词 As String
        Get
            Return "编号、名称关键词"
        End Get
    End Property
    Public ReadOnly Property 单位编号名称关键词 As String
        Get
            Return "单位编号、名称关键词"
        End Get
    End Property
    Public ReadOnly Property 下面提示文本_搜索时输入搜索对象 As String
        Get
            Return "搜索时输入搜索对象"
        End Get
    End Property

End Module
