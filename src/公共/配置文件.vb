' 设置文件：按 Windows GetPrivateProfileString / WritePrivateProfileString 的方式读写 INI 的节和键。
' 文件为 UTF-8，没有路径的文件名放在程序目录。文件、节或键不存在时返回默认值；隐藏的节或键（""）返回默认值，写入时不写。
Public Module 设置文件读写

    ''' <summary>
    ''' Returns the value from the first line that lies under a header with this section name and
    ''' whose key matches, with section and key compared case-insensitively; the whole file is read
    ''' on every call.
    ''' </summary>
    Public Function 读取INI(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        文件 = 设置文件全名(文件)
        ' An empty section or key and a missing file all return 默认值 before any reading.
        If 节 = "" OrElse 键 = "" OrElse Not IO.File.Exists(文件) Then Return 默认值
        ' Stays Nothing until the first header, so key lines above any [section] never match.
        Dim 当前节 As String = Nothing
        For Each 行 As String In IO.File.ReadAllLines(文件, System.Text.Encoding.UTF8)
            Dim t As String = 行.Trim
            ' Header text is trimmed inside the brackets, so [ 系统设置 ] matches 系统设置.
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                当前节 = t.Substring(1, t.Length - 2).Trim
            ElseIf 是该键(t, 键) AndAlso String.Equals(当前节, 节, StringComparison.OrdinalIgnoreCase) Then
                ' Example: the line 金额格式 = 0.000 with key 金额格式 leaves " = 0.000"; TrimStart and
                ' dropping the = leave " 0.000", and Trim returns 0.000.
                Return t.Substring(键.Length).TrimStart.Substring(1).Trim
            End If
        Next
        Return 默认值
    End Function

    Public Sub 写入INI(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        文件 = 设置文件全名(文件)
        ' An empty section or key writes nothing and does not create the file.
        If 节 = "" OrElse 键 = "" Then Exit Sub
        Dim 行 As New List(Of String)
        ' A missing file starts as an empty list, so the first write creates it with the section
        ' header.
        If IO.File.Exists(文件) Then 行.AddRange(IO.File.ReadAllLines(文件, System.Text.Encoding.UTF8))
        ' Holds the index after the section's last non-blank line, so a new key lands after the
        ' existing entries and before any trailing blank lines or the next header; -1 means the
        ' section was not found.
        Dim 插入处 As Integer = -1
        Dim 在节内 As Boolean = False
        For i As Integer = 0 To 行.Count - 1
            Dim t As String = 行(i).Trim
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                ' Reaching the next header after the matched section stops the search, so a
                ' same-named section further down is not examined.
                If 在节内 Then Exit For
                在节内 = String.Equals(t.Substring(1, t.Length - 2).Trim, 节, StringComparison.OrdinalIgnoreCase)
                If 在节内 Then 插入处 = i + 1
            ElseIf 在节内 AndAlso t <> "" Then
                ' An existing key line is replaced in place, using the caller's key spelling with
                ' no spaces around =, and the file is rewritten at once.
                If 是该键(t, 键) Then
                    行(i) = 键 & "=" & CStr(值)
                    IO.File.WriteAllLines(文件, 行, System.Text.Encoding.UTF8)
                    Exit Sub
                End If
                插入处 = i + 1
            End If
        Next
        ' If the section is absent, the header and key are appended at the end of the file.
        If 插入处 < 0 Then
            行.Add("[" & 节 & "]")
            行.Add(键 & "=" & CStr(值))
        Else
            行.Insert(插入处, 键 & "=" & CStr(值))
        End If
        ' Creates the parent directory if needed; every write rewrites the whole file in UTF-8.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(文件)))
        IO.File.WriteAllLines(文件, 行, System.Text.Encoding.UTF8)
    End Sub

    ' 行是不是 键=值（键本身可以以 "=" 结尾，如 "6ybNG49VH/A==150"）。
    Private Function 是该键(ByVal 行 As String, ByVal 键 As String) As Boolean
        ' The key must be followed, after optional spaces, by =, so the key 金额 does not match the
        ' line 金额格式=0.00.
        Return 行.StartsWith(键, StringComparison.OrdinalIgnoreCase) AndAlso 行.Substring(键.Length).TrimStart.StartsWith("=")
    End Function

    Private Function 设置文件全名(ByVal 文件 As String) As String
        ' Empty or rooted names pass through unchanged, and a bare name like 设置.ini resolves to
        ' the program directory.
        If 文件 = "" OrElse IO.Path.IsPathRooted(文件) Then Return 文件
        Return IO.Path.Combine(Application.StartupPath, 文件)
    End Function

    ' 取 开始 与 结束 之间的文本（结束为空时取到末尾）；没有时返回 ""。
    Public Function 取设置值(ByVal 开始 As String, ByVal 结束 As String, ByVal 文本 As String) As String
        Dim a As Integer = 文本.IndexOf(开始)
        ' An empty 开始 always returns empty text, even though IndexOf finds an empty string at 0.
        If 开始 = "" OrElse a < 0 Then Return ""
        a += 开始.Length
        ' Example: with 文本 a=1;b=2, 开始 a= and 结束 ; the result is 1; with 开始 b= no ; follows, so
        ' the result is empty, while an empty 结束 returns 2.
        Dim b As Integer = If(结束 = "", 文本.Length, 文本.IndexOf(结束, a))
        If b < 0 Then Return ""
        Return 文本.Substring(a, b - a)
    End Function

    ' 其他写法：读
    Public Function ReadIni(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        ' This reader and the ones below through 读配置 forward their arguments unchanged to 读取INI.
        Return 读取INI(节, 键, 默认值, 文件)
    End Function
    Public Function GetINI(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        Return 读取INI(节, 键, 默认值, 文件)
    End Function
    Public Function 读取配置(ByVal 节 As String, Optional ByVal 键 As String = "", Optional ByVal 默认值 As String = "", Optional ByVal 文件 As String = Nothing) As String
        ' If replaces only Nothing with the 设置.ini path; when 键 is left at its default "", the
        ' call returns 默认值, because 读取INI rejects an empty key.
        Return 读取INI(节, 键, 默认值, If(文件, 配置文件路径))
    End Function
    Public Function 正式版startup(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        Return 读取INI(节, 键, 默认值, 文件)
    End Function
    Public Function 读取配置项(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        Return 读取INI(节, 键, 默认值, 文件)
    End Function
    Public Function 读取设置(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        Return 读取INI(节, 键, 默认值, 文件)
    End Function
    Public Function 读写简用设置(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        Return 读取INI(节, 键, 默认值, 文件)
    End Function
    Public Function 读取单行信息(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        Return 读取INI(节, 键, 默认值, 文件)
    End Function
    Public Function 读取注册表(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        Return 读取INI(节, 键, 默认值, 文件)
    End Function
    Public Function 获取数据库中某一项的值(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        Return 读取INI(节, 键, 默认值, 文件)
    End Function
    Public Function 读配置(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        Return 读取INI(节, 键, 默认值, 文件)
    End Function
    ' 只给键的读法：读设置文件的 [设置] 节（取设置节点 给出节名）。
    Public Function 取设置节点(ByVal 节点 As String) As String
        ' Returns its argument unchanged.
        Return 节点
    End Function
    Public Function 读取设置文本(ByVal 键 As String, ByVal 节 As String) As String
        ' The argument order is key then section, the reverse of 读取INI; the file is always 设置.ini
        ' and the default is empty.
        Return 读取INI(节, 键, "", 简用设置文件)
    End Function
    Public Function ViewTextFx(ByVal 键 As String, ByVal 文件 As String) As String
        ' The section is fixed to 设置 and the default is empty text.
        Return 读取INI("设置", 键, "", 文件)
    End Function
    Public Function MyGetIni(ByVal 开始 As String, ByVal 结束 As String, ByVal 文本 As String) As String
        ' This is substring extraction, not an INI lookup, and so is JsonGet.
        Return 取设置值(开始, 结束, 文本)
    End Function
    Public Function JsonGet(ByVal 开始 As String, ByVal 结束 As String, ByVal 文本 As String) As String
        Return 取设置值(开始, 结束, 文本)
    End Function

    ' 其他写法：写
    Public Sub WriteIni(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    ''' <summary>
    ''' This Sub and every writer below through SqlUPDATESingle forward to 写入INI, even those whose
    ''' names mention the registry, a database or SQL.
    ''' </summary>
    Public Sub 写入配置(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Sub 写简用设置(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Sub 保存设置(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Sub 修改注册表值(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Sub IniWrite(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Sub 更新ini文件(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Sub 保存单行信息(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Sub 写入注册表(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Sub 写入数据库信息(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Sub 写ini(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Sub 写配置(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Sub 写入资料(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Sub 写ini文件(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    Public Sub SqlUPDATESingle(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub

End Module
