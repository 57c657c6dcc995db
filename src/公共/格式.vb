' 数字和日期格式：金额格式、数量格式是 程序设置 存在设置文件 [系统设置] 里的值（没有保存时为 "0.00"），表格按下面的名字读取。
Public Module 数字格式模块

    ''' <summary>
    ''' Loaded when the module is first touched; later edits to 设置.ini take effect only after
    ''' 获取金额默认格式 or 获取数量默认格式 runs.
    ''' </summary>
    Public 金额格式 As String = 读取INI("系统设置", "金额格式", "0.00", 配置文件路径)
    Public 数量格式 As String = 读取INI("系统设置", "数量格式", "0.00", 配置文件路径)
    ''' <summary>
    ''' Staging values: ApplyFormatSetting copies FormatSetting into 数量格式, and ApplyAmountFormat
    ''' copies AmountFormat into 金额格式, so assign these first; if applied while still Nothing, the
    ''' format becomes Nothing, which Double.ToString treats as the general format.
    ''' </summary>
    Public FormatSetting As String
    Public AmountFormat As String

    Public Sub 获取金额默认格式()
        金额格式 = 读取INI("系统设置", "金额格式", "0.00", 配置文件路径)
    End Sub
    Public Sub 获取数量默认格式()
        数量格式 = 读取INI("系统设置", "数量格式", "0.00", 配置文件路径)
    End Sub
    ''' <summary>
    ''' Copies into the quantity format, not the amount format.
    ''' </summary>
    Public Sub ApplyFormatSetting()
        数量格式 = FormatSetting
    End Sub
    Public Sub ApplyAmountFormat()
        金额格式 = AmountFormat
    End Sub

    ' 金额格式的其他名字
    Public ReadOnly Property FM金额我修改 As String
        Get
            ' This property and the amount aliases after it through 精确到小数 read 金额格式 on each
            ' access, so they reflect the latest reload or Apply.
            Return 金额格式
        End Get
    End Property
    Public ReadOnly Property 金额小数格式 As String
        Get
            Return 金额格式
        End Get
    End Property
    Public ReadOnly Property accountingmoneystr As String
        Get
            Return 金额格式
        End Get
    End Property
    Public ReadOnly Property 格式化_金额 As String
        Get
            Return 金额格式
        End Get
    End Property
    Public ReadOnly Property 金额小数总位数字符 As String
        Get
            Return 金额格式
        End Get
    End Property
    Public ReadOnly Property 金额列格式 As String
        Get
            Return 金额格式
        End Get
    End Property
    Public ReadOnly Property 金额显示格式 As String
        Get
            Return 金额格式
        End Get
    End Property
    Public ReadOnly Property zxw2xs As String
        Get
            Return 金额格式
        End Get
    End Property
    Public ReadOnly Property pricestr As String
        Get
            Return 金额格式
        End Get
    End Property
    Public ReadOnly Property 金额数量ToString As String
        Get
            Return 金额格式
        End Get
    End Property
    Public ReadOnly Property 小数点 As String
        Get
            Return 金额格式
        End Get
    End Property
    Public ReadOnly Property Val小数点 As String
        Get
            Return 金额格式
        End Get
    End Property
    Public ReadOnly Property 精确到小数 As String
        Get
            Return 金额格式
        End Get
    End Property
    ' 数量格式的其他名字
    Public ReadOnly Property FM数量我修改 As String
        Get
            ' The quantity aliases through 长度数量ToString likewise read 数量格式 live.
            Return 数量格式
        End Get
    End Property
    Public ReadOnly Property 数量小数总位数字符 As String
        Get
            Return 数量格式
        End Get
    End Property
    Public ReadOnly Property 数量小数格式 As String
        Get
            Return 数量格式
        End Get
    End Property
    Public ReadOnly Property 数量显示格式 As String
        Get
            Return 数量格式
        End Get
    End Property
    Public ReadOnly Property 格式化_数量 As String
        Get
            Return 数量格式
        End Get
    End Property
    Public ReadOnly Property 小数显示格式 As String
        Get
            Return 数量格式
        End Get
    End Property
    Public ReadOnly Property 数量列格式 As String
        Get
            Return 数量格式
        End Get
    End Property
    Public ReadOnly Property 长度数量ToString As String
        Get
            Return 数量格式
        End Get
    End Property
    ' 空单元格显示的文字
    Public ReadOnly Property FM金额空 As String
        Get
            Return ""
        End Get
    End Property
    Public ReadOnly Property FM数量空 As String
        Get
            Return ""
        End Get
    End Property

    ' 库存是否允许小数（程序设置 的 允许库存小数）
    Public ReadOnly Property 进行小数判断 As Boolean
        Get
            ' Reads the file on every access; CBool accepts True or False in any letter case and
            ' numeric text such as 1 or 0, and throws InvalidCastException for other text.
            Return CBool(读取INI("系统设置", "允许库存小数", "False", 配置文件路径))
        End Get
    End Property

    ' SQL 里的日期界定符：Access 用 #，SQL 数据库用 '（程序设置 存的 数据库类型）
    Public ReadOnly Property 日期界定符 As String
        Get
            ' A stored value of SQL yields a single quote; Access, a missing key or another value
            ' yields #.
            Return If(读取INI("系统设置", "数据库类型", "Access", 配置文件路径) = "SQL", "'", "#")
        End Get
    End Property
    Public ReadOnly Property 库存表库存日期字符 As String
        Get
            Return 日期界定符
        End Get
    End Property
    Public ReadOnly Property 单引号 As String
        Get
            Return "'"
        End Get
    End Property
    Public ReadOnly Property 日期格式字符 As String
        Get
            ' Custom .NET date pattern: a four-digit year, then month (MM, not mm, which means
            ' minutes) and day, each two digits, joined by dashes.
            Return "yyyy-MM-dd"
        End Get
    End Property

    ' 按金额格式把数字变成文字
    Public Function 格式化金额(ByVal 数 As Object) As String
        ' CDbl accepts numbers or numeric text parsed with the current culture; with 金额格式 0.00,
        ' 3.456 gives 3.46 and 1234.5 gives 1234.50.
        Return CDbl(数).ToString(金额格式)
    End Function
    Public Function 金额格式化(ByVal 数 As Object) As String
        ' This wrapper and the next two only format; 四舍五入 returns text, not a rounded number.
        Return 格式化金额(数)
    End Function
    Public Function 四舍五入(ByVal 数 As Object) As String
        Return 格式化金额(数)
    End Function
    Public Function 回车都(ByVal 数 As Object) As String
        Return 格式化金额(数)
    End Function

    ' 金额的中文大写（到分）
    Public Function 金额转大写(ByVal 金额 As Double) As String
        ' The digit value is the index into this string, so 数字(0) is 零 and 数字(9) is 玖.
        Const 数字 As String = "零壹贰叁肆伍陆柒捌玖"
        ' Unit for each digit position counted from the right of the cents string: index 0 is 分, 2
        ' is 元, 6 is 万 and 10 is 亿; the 14 entries cover at most 14 digits.
        Dim 单位() As String = {"分", "角", "元", "拾", "佰", "仟", "万", "拾", "佰", "仟", "亿", "拾", "佰", "仟"}
        ' Works on the absolute amount in whole cents, and Math.Round sends a half to the even
        ' neighbour; for example, 1005.5 becomes 100550.
        Dim 分 As String = CLng(Math.Round(Math.Abs(金额) * 100)).ToString
        ' Amounts that need more than 14 cent digits, that is 10^12 yuan and above, fall back to
        ' the plain number text.
        If 分.Length > 单位.Length Then Return 金额.ToString
        Dim 结果 As String = ""
        For i As Integer = 0 To 分.Length - 1
            ' 位 is the digit's position from the right and picks its unit; for 100550, 1 at 位 5
            ' gives 壹仟, the zeros at 4 and 3 add one 零, 5 at 2 gives 伍元, 5 at 1 gives 伍角, and the
            ' final 0 adds a 零 that is trimmed later, giving 壹仟零伍元伍角.
            Dim 位 As Integer = 分.Length - 1 - i
            ' Turns the digit character into 0 to 9 by subtracting the code of the character 0.
            Dim d As Integer = AscW(分(i)) - 48
            ' A zero at 元, 万 or 亿 still writes its unit after dropping pending 零s, and other zeros
            ' collapse into one 零; for 100, the string 10000 builds 壹佰, then 壹佰零, then 壹佰元, then
            ' 壹佰元零, which is trimmed to 壹佰元.
            If d <> 0 Then
                结果 &= 数字(d) & 单位(位)
            ElseIf 位 = 2 OrElse 位 = 6 OrElse 位 = 10 Then
                结果 = 结果.TrimEnd("零"c) & 单位(位)
            ElseIf Not 结果.EndsWith("零") Then
                结果 &= "零"
            End If
        Next
        结果 = 结果.TrimEnd("零"c).Replace("亿万", "亿")
        ' After trailing 零s are trimmed, 100000000 would read 壹亿万元, and the 亿万 replace turns it
        ' into 壹亿元; zero leaves an empty result, which becomes 零元.
        If 结果 = "" OrElse 结果 = "元" Then 结果 = "零元"
        If 结果.StartsWith("元") Then 结果 = 结果.Substring(1)
        ' 整 marks results that end without 角 or 分, e.g. 壹佰元整; a negative amount gets 负 in front of
        ' the same words.
        If Not 结果.EndsWith("分") AndAlso Not 结果.EndsWith("角") Then 结果 &= "整"
        Return If(金额 < 0, "负", "") & 结果
    End Function

End Module
