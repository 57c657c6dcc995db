' 错误日志：把异常（有 SQL 时连同 SQL）和时间写进程序目录的错误日志文件；名字表示显示错误的，同时弹出提示。
Public Module 错误日志模块

    Public ReadOnly Property 错误日志文件 As String
        Get
            ' A fixed file, 错误日志.txt, in the program directory.
            Return 程序文件("错误日志.txt")
        End Get
    End Property

    Public Sub 写入错误日志(ByVal 内容 As Object, Optional ByVal sql As String = "", Optional ByVal 显示 As Boolean = False)
        ' Timestamp, then Convert.ToString of the object; for an Exception that is its ToString,
        ' with type, message and stack trace, and Nothing becomes empty text.
        Dim 文本 As String = Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & Convert.ToString(内容)
        ' SQL, when given, goes on its own line within the same entry.
        If sql <> "" Then 文本 &= vbCrLf & "SQL: " & sql
        ' Appends in UTF-8 and creates the file if it is absent; each entry ends with CRLF, so an
        ' entry with SQL spans two lines.
        IO.File.AppendAllText(错误日志文件, 文本 & vbCrLf, System.Text.Encoding.UTF8)
        ' The box is modal and comes after the write, so the entry is already on disk when the
        ' user sees it; an Exception shows only its Message.
        If 显示 Then MsgBox(If(TypeOf 内容 Is Exception, CType(内容, Exception).Message, Convert.ToString(内容)), MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' The four parts are joined with spaces into one entry; no SQL field is used and no box is
    ''' shown.
    ''' </summary>
    Public Sub WriteLogOfSql(ByVal 窗体 As String, ByVal 操作 As String, ByVal 内容 As Object, ByVal 用户 As Object)
        写入错误日志(窗体 & " " & 操作 & " " & Convert.ToString(内容) & " " & Convert.ToString(用户))
    End Sub

    ''' <summary>
    ''' This Sub and every Sub through 错误日志记录 only log, and none of them shows a box.
    ''' </summary>
    Public Sub WriteErrorLog(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 报错(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub LogError(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 记录错误(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub DebugView(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 记录异常(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 出错处理(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub SaveLog(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 捕获异常(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 错误处理(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 测试输出错误信息(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub MyErr(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 处理异常(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub SendNewDebugMsg(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 错误报告(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub sk(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 错误信息写入记录文件(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 日志记录(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 异常上报(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 出错(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 发生错误(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 写文件日志(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub SQL异常报告(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 处理信息(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 写日志(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub WriteErr(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 日志(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub All_ShouSuoMeiRiShuJu(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub errorcatch(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 异常(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub DBBug(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 全局程序结束(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 错误写入文件(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub CatchErr(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 写错误日志(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
    Public Sub 错误日志记录(ByVal ex As Object)
        写入错误日志(ex)
    End Sub

    ' 显示错误的写法
    Public Sub 弹出错误提示(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
    ''' <summary>
    ''' Like 弹出错误提示, this Sub and the rest through ErrMsg log first and then show the modal box.
    ''' </summary>
    Public Sub ShowError(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
    Public Sub MessageException(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
    Public Sub 显示错误信息(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
    Public Sub 错误提示(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
    Public Sub MsgBoxLogErr(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
    Public Sub PubShowErr(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
    Public Sub l_msgbox(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
    Public Sub 输出错误(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
    Public Sub 错误输出(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
    Public Sub ErrMsg(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub

End Module

' 异常处理(ex) 记录异常；异常处理.错误日志.记录(ex) 经由返回的对象记录。
Public Module 异常处理模块
    ''' <summary>
    ''' Logs only when an Exception is passed and always returns a fresh object, so
    ''' 异常处理().错误日志.记录(ex) logs once while 异常处理(ex).错误日志.记录(ex) logs the same exception twice.
    ''' </summary>
    Public Function 异常处理(Optional ByVal ex As Exception = Nothing) As 异常处理对象
        If ex IsNot Nothing Then 写入错误日志(ex)
        Return New 异常处理对象
    End Function
End Module

''' <summary>
''' A stateless helper whose members let the chained call read as a path.
''' </summary>
Public Class 异常处理对象
    Public ReadOnly Property 错误日志 As 异常处理对象
        Get
            ' Returns the same instance, so the chain stays on one object.
            Return Me
        End Get
    End Property
    ''' <summary>
    ''' Accepts any object, not only an Exception, and logs it without a box.
    ''' </summary>
    Public Sub 记录(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
End Class

Partial Class Form1
    ' Form1 的 错误(ex)；添加供应商 里的 错误 是另一回事（值）。
    Public Sub 错误(ByVal ex As Object)
        写入错误日志(ex)
    End Sub
End Class
