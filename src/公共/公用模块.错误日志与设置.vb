' 公用：错误处理 和 公用模块 的错误日志、设置文件、路径和格式部分（其他成员在别的文件）。
Namespace Global.公用
    ''' <summary>
    ''' The code is inside namespace Global.公用, so calls are written norrivan.… to reach the members
    ''' they forward to.
    ''' </summary>
    Public Module 错误处理
        Public Sub 记录异常(ByVal ex As Object)
            norrivan.写入错误日志(ex)
        End Sub
        Public Sub 记录Sql(ByVal sql As String)
            ' This logs SQL text with no exception. "" goes in the exception position and the SQL
            ' goes in as the second argument.
            norrivan.写入错误日志("", sql)
        End Sub
    End Module

    Partial Public Module 公用模块
        Public Sub 记录错误(ByVal ex As Object)
            norrivan.写入错误日志(ex)
        End Sub
        ''' <summary>
        ''' 读INI项 and 写INI项 pass through to norrivan.读取INI and norrivan.写入INI.
        ''' </summary>
        Public Function 读INI项(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
            Return norrivan.读取INI(节, 键, 默认值, 文件)
        End Function
        Public Sub 写INI项(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
            norrivan.写入INI(节, 键, 值, 文件)
        End Sub
        Public ReadOnly Property 配置文件位置 As String
            Get
                Return norrivan.配置文件路径()
            End Get
        End Property
        Public ReadOnly Property 启动目录 As String
            Get
                ' The startup directory comes from norrivan.程序目录, not from Application.StartupPath
                ' or 程序路径模块.程序路径.
                Return norrivan.程序目录
            End Get
        End Property
        Public ReadOnly Property 列重命名文件 As String
            Get
                Return norrivan.文件重命名列
            End Get
        End Property
        Public ReadOnly Property 金额格式串 As String
            Get
                Return norrivan.数字格式模块.金额格式
            End Get
        End Property
        ''' <summary>
        ''' 合计金额格式串 uses the same format string as 金额格式串; there is no separate totals format.
        ''' </summary>
        Public ReadOnly Property 合计金额格式串 As String
            Get
                Return norrivan.数字格式模块.金额格式
            End Get
        End Property
        Public Function 金额文本(ByVal 数 As Object) As String
            Return norrivan.格式化金额(数)
        End Function
    End Module
End Namespace
