Imports System.Text.RegularExpressions
' 文本、日期、文件、网页、打开网址、窗口句柄的小工具（各概念一个实现，其余写法一行转交）。
Public Module 文本工具模块
    ' 网页：真实请求；没有网络时抛出异常，由调用处处理。
    Public Function 网页文本(ByVal 网址 As String) As String
        ' Each call creates and disposes its own WebClient, so no connection state is shared
        ' between calls.
        Using 客户端 As New System.Net.WebClient
            客户端.Encoding = System.Text.Encoding.UTF8
            Return 客户端.DownloadString(网址)
        End Using
    End Function
    ''' <summary>
    ''' Any existing file at 目标 is overwritten, and download errors reach the caller as exceptions.
    ''' </summary>
    Public Sub 下载文件(ByVal 来源 As String, ByVal 目标 As String)
        Using 客户端 As New System.Net.WebClient
            客户端.DownloadFile(来源, 目标)
        End Using
    End Sub
    Public Function GetWebText(ByVal 网址 As String) As String
        Return 网页文本(网址)
    End Function

    ' 两个标记之间的文本，同 取设置值。
    Public Function 取中间文本(ByVal 左 As String, ByVal 右 As String, ByVal 文本 As String) As String
        Return 取设置值(左, 右, 文本)
    End Function
    Public Function GetBetween(ByVal 左 As String, ByVal 右 As String, ByVal 文本 As String) As String
        Return 取中间文本(左, 右, 文本)
    End Function
    Public Function 匹配中间文本(ByVal 左 As String, ByVal 右 As String, ByVal 文本 As String) As MatchCollection
        ' Lookbehind and lookahead keep the markers out of each match, Regex.Escape makes the
        ' markers literal, and the lazy [\s\S]*? crosses line breaks and stops at the first right
        ' marker. Example: [1][2] with the markers [ and ] gives two matches, 1 and 2.
        Return Regex.Matches(文本, "(?<=" & Regex.Escape(左) & ")[\s\S]*?(?=" & Regex.Escape(右) & ")")
    End Function

    ' 全角数字、字母、符号转半角。
    Public Function 全角转半角(ByVal 字符 As Char) As Char
        ' 12288 is the ideographic space U+3000, which becomes an ordinary space.
        If AscW(字符) = 12288 Then Return " "c
        ' Code points 65281 to 65374 are the full-width forms of ! through ~, and subtracting
        ' 65248 gives ASCII 33 to 126; for example, full-width A (65313) becomes 65, A. Everything
        ' else is returned as it is.
        If AscW(字符) > 65280 AndAlso AscW(字符) < 65375 Then Return ChrW(AscW(字符) - 65248)
        Return 字符
    End Function
    Public Function GetSingleCharacter(ByVal 字符 As Char) As Char
        Return 全角转半角(字符)
    End Function
    Public Function 半角数字(ByVal 字符 As Char) As Char
        Return 全角转半角(字符)
    End Function

    ' 用系统关联的程序打开网址。
    Public Sub 打开链接(ByVal 网址 As String)
        ' Exceptions from Process.Start, such as when no program is associated with the address,
        ' are not caught here and reach the caller.
        Process.Start(网址)
    End Sub
    Public Sub 打开网站(ByVal 网址 As String)
        打开链接(网址)
    End Sub
    Public Sub 网络连接(ByVal 网址 As String)
        打开链接(网址)
    End Sub
    Public Sub 打开网址(ByVal 网址 As String)
        打开链接(网址)
    End Sub
    Public ReadOnly Property 网站 As String
        Get
            Return ""
        End Get
    End Property
    Public ReadOnly Property 使用教程网址 As String
        Get
            Return Main_Public.教程网址
        End Get
    End Property

    ' 对窗口句柄的 Windows API 调用（置顶、锁定重绘、隐藏标题栏等）：本平台没有这些 API，不做任何事。
    Public Sub 窗口句柄调用(ByVal 句柄 As IntPtr)
    End Sub
    ''' <summary>
    ''' This Sub and the five after it pass only the handle to 窗口句柄调用, so they behave exactly like
    ''' that call.
    ''' </summary>
    Public Sub MinimizeApp(ByVal 句柄 As IntPtr)
        窗口句柄调用(句柄)
    End Sub
    Public Sub mh(ByVal 句柄 As IntPtr)
        窗口句柄调用(句柄)
    End Sub
    Public Sub 增加窗体(ByVal 句柄 As IntPtr)
        窗口句柄调用(句柄)
    End Sub
    Public Sub api_LockWindowUpdate(ByVal 句柄 As IntPtr)
        窗口句柄调用(句柄)
    End Sub
    Public Sub 操作窗体隐藏FORM标题栏(ByVal 句柄 As IntPtr)
        窗口句柄调用(句柄)
    End Sub
    Public Sub 窗口置顶(ByVal 句柄 As IntPtr)
        窗口句柄调用(句柄)
    End Sub

    ' 日期
    Public Function 月初日期(ByVal 日期 As String) As Date
        ' CDate parses with the current culture and throws InvalidCastException on text it cannot
        ' read; the time part is dropped.
        Dim d As Date = CDate(日期)
        Return New Date(d.Year, d.Month, 1)
    End Function
    Public Function 月末日期(ByVal 日期 As String) As Date
        Dim d As Date = CDate(日期)
        ' Date.DaysInMonth accounts for month length and leap years, so February of a leap year
        ' ends on day 29.
        Return New Date(d.Year, d.Month, Date.DaysInMonth(d.Year, d.Month))
    End Function
    ' 农历月日。
    Public Function ConvertDate(ByVal 日期 As Date) As String
        Dim 农历 As New System.Globalization.ChineseLunisolarCalendar
        Dim 月 As Integer = 农历.GetMonth(日期)
        Dim 闰月 As Integer = 农历.GetLeapMonth(农历.GetYear(日期))
        ' In a lunar leap year, GetMonth counts from 1 to 13 and GetLeapMonth gives the position
        ' of the inserted month; lowering every month from that position by one restores the usual
        ' numbering. Example: with leap month 5, positions 5 and 6 print as 4 and 5, so the leap
        ' month prints like the month it repeats, without a leap marker. Dates outside the
        ' calendar's supported range throw.
        If 闰月 > 0 AndAlso 月 >= 闰月 Then 月 -= 1
        Return "农历" & 月 & "月" & 农历.GetDayOfMonth(日期) & "日"
    End Function

    ' 文件
    Public Function 文件列表(ByVal 目录 As String) As ArrayList
        ' Returns top-level files only, as full paths; a missing directory throws
        ' DirectoryNotFoundException.
        Return New ArrayList(IO.Directory.GetFiles(目录))
    End Function
    Public Function 获取文件列表(ByVal 目录 As String) As ArrayList
        Return 文件列表(目录)
    End Function
    Public Function GetFilesFromDir(ByVal 目录 As String) As ArrayList
        Return 文件列表(目录)
    End Function
    Public Function 读取文件自动按行分号(ByVal 路径 As String) As ArrayList
        ' Splits on line breaks only, one element per line, and decodes the file with the system's
        ' default encoding.
        Return New ArrayList(IO.File.ReadAllLines(路径, System.Text.Encoding.Default))
    End Function

    ' 其他文本
    Public ReadOnly Property 自定义换行 As String
        Get
            Return vbCrLf
        End Get
    End Property
    Public Function 禁用特殊符号2(ByVal 文本 As String) As String
        ' Deletes every ' " % ; < > & | and backslash; the doubled quote inside the VB literal
        ' stands for one quote character. Example: a'b;c becomes abc.
        Return Regex.Replace(文本, "['""%;<>&|\\]", "")
    End Function
    Public Function 是否数字(ByVal 文本 As Object) As Boolean
        Return IsNumeric(文本)
    End Function
    Public Function 计算价格(ByVal 价格 As Single, ByVal 规则 As String) As String
        ' The result is 价格.ToString() in the current culture, and 计算四级价格 and 计算三级价格 return the
        ' same.
        Return 价格.ToString()
    End Function
    Public Function 计算四级价格(ByVal 价格 As Single, ByVal 规则 As String) As String
        Return 计算价格(价格, 规则)
    End Function
    Public Function 计算三级价格(ByVal 价格 As Single, ByVal 规则 As String) As String
        Return 计算价格(价格, 规则)
    End Function

    ' 汉字拼音首字母（GB2312 区位）。
    Public Function PY(ByVal 文本 As String) As String
        Dim 结果 As New System.Text.StringBuilder
        Dim 编码 As System.Text.Encoding = System.Text.Encoding.GetEncoding("GB2312")
        ' 界 holds 24 ascending boundaries that split the two-byte codes into 23 half-open ranges,
        ' and range i gives letter i of 字母; 字母 has no I, U or V.
        Dim 界 As Integer() = {45217, 45253, 45761, 46318, 46826, 47010, 47297, 47614, 48119, 49062, 49324, 49896, 50371, 50614, 50622, 50906, 51387, 51446, 52218, 52698, 52980, 53689, 54481, 55290}
        Dim 字母 As String = "ABCDEFGHJKLMNOPQRSTWXYZ"
        For Each c As Char In 文本
            Dim b As Byte() = 编码.GetBytes(c.ToString)
            ' Characters that encode to a single byte, including ASCII and any character GB2312
            ' cannot encode, are appended unchanged.
            If b.Length < 2 Then
                结果.Append(c)
                Continue For
            End If
            ' Lead byte times 256 plus trail byte. For example, the bytes 176 and 161 give 176 ×
            ' 256 + 161 = 45217, the first boundary, so that character yields A.
            Dim 码 As Integer = b(0) * 256 + b(1)
            Dim 首 As String = ""
            ' A code below the first boundary, or at or above the last one, matches no range; 首
            ' then stays empty and nothing is appended, so the result can be shorter than the
            ' input.
            For i As Integer = 0 To 字母.Length - 1
                If 码 >= 界(i) AndAlso 码 < 界(i + 1) Then 首 = 字母(i)
            Next
            结果.Append(首)
        Next
        Return 结果.ToString
    End Function
End Module

Partial Public Class GetInfo
    ' 收集到的机器信息文本。
    Private Shared madeinfo As String = ""
End Class
