' 路径和文件名：都在程序目录（Application.StartupPath）。
' 是否以分隔符结尾，按各调用处的拼接方式决定（调用处加 "\x" 的不带，直接加文件名的带）。
Public Module 程序路径模块

    ' 程序目录下的文件或子目录；名称为 "" 时即程序目录本身加分隔符。
    Public Function 程序文件(ByVal 名称 As String) As String
        ' Plain concatenation with the platform separator: 设置.ini gives StartupPath\设置.ini on
        ' Windows, and an empty name gives the directory with a trailing separator.
        Return Application.StartupPath & IO.Path.DirectorySeparatorChar & 名称
    End Function

    ' 通用设置文件（INI）
    Public Function 配置文件路径(Optional ByVal 节 As String = "") As String
        ' Every INI-path property in this module resolves here, so moving 设置.ini means changing
        ' only this name.
        Return 程序文件("设置.ini")
    End Function

    ' 配置文件：当作 String 用时是通用设置文件；也带报表数据源的几个值。
    Public ReadOnly Property 配置文件 As 配置文件类
        Get
            ' Returns a new instance on each read; it converts implicitly to the 设置.ini path
            ' wherever a String is expected.
            Return New 配置文件类
        End Get
    End Property

    ' 以分隔符结尾的程序目录
    Public ReadOnly Property DataPath As String
        Get
            ' This property and the directory properties after it through Path_数据库目录 end with a
            ' separator, so callers append a bare file name.
            Return 程序文件("")
        End Get
    End Property
    Public ReadOnly Property ShellPath As String
        Get
            Return 程序文件("")
        End Get
    End Property
    Public ReadOnly Property 返回单位文件目录 As String
        Get
            Return 程序文件("")
        End Get
    End Property
    Public ReadOnly Property System_dir As String
        Get
            Return 程序文件("")
        End Get
    End Property
    Public ReadOnly Property 程序路径 As String
        Get
            Return 程序文件("")
        End Get
    End Property
    Public ReadOnly Property pathreport As String
        Get
            Return 程序文件("")
        End Get
    End Property
    Public ReadOnly Property P_Sys_Setup_Path As String
        Get
            Return 程序文件("")
        End Get
    End Property
    Public ReadOnly Property 标签模板文件夹 As String
        Get
            Return 程序文件("")
        End Get
    End Property
    Public ReadOnly Property Path_数据库目录 As String
        Get
            Return 程序文件("")
        End Get
    End Property
    ' 图片目录（程序目录\图片\，备份时整个复制的目录）
    Public ReadOnly Property 基础设置 As String
        Get
            ' Program directory plus 图片 and a trailing separator; the next four properties return
            ' this same value.
            Return 程序文件("图片" & IO.Path.DirectorySeparatorChar)
        End Get
    End Property
    Public ReadOnly Property filepath As String
        Get
            Return 基础设置
        End Get
    End Property
    Public ReadOnly Property 私人图片 As String
        Get
            Return 基础设置
        End Get
    End Property
    Public ReadOnly Property 数据文件路径 As String
        Get
            Return 基础设置
        End Get
    End Property
    Public ReadOnly Property SQPath As String
        Get
            Return 基础设置
        End Get
    End Property
    Public ReadOnly Property 商品图片目录 As String
        Get
            ' A relative path only, without the program directory, so what it points to depends on
            ' the current directory or on what the caller puts in front of it.
            Return "图片" & IO.Path.DirectorySeparatorChar
        End Get
    End Property

    ' 不带分隔符的程序目录
    Public ReadOnly Property 程序目录 As String
        Get
            ' No trailing separator here, so callers must add one before a file name; this
            ' property and the next five return the same text.
            Return Application.StartupPath
        End Get
    End Property
    Public ReadOnly Property 运行所在目录 As String
        Get
            Return Application.StartupPath
        End Get
    End Property
    Public ReadOnly Property 运行目录 As String
        Get
            Return Application.StartupPath
        End Get
    End Property
    Public ReadOnly Property 模版文件路径 As String
        Get
            Return Application.StartupPath
        End Get
    End Property
    Public ReadOnly Property 本地图片缓存文件夹 As String
        Get
            Return Application.StartupPath
        End Get
    End Property
    Public ReadOnly Property 图片路径 As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    ' 设置文件（都交给 配置文件路径，同一个 INI 文件）
    Public ReadOnly Property IniFile As String
        Get
            ' Every property through 系统设置ini returns the same 设置.ini path, so all of them read and
            ' write one file.
            Return 配置文件路径()
        End Get
    End Property
    Public ReadOnly Property 设置文件 As String
        Get
            Return 配置文件路径()
        End Get
    End Property
    Public ReadOnly Property 简用设置文件 As String
        Get
            Return 配置文件路径()
        End Get
    End Property
    Public ReadOnly Property JS密钥 As String
        Get
            Return 配置文件路径()
        End Get
    End Property
    Public ReadOnly Property Config_ini_path As String
        Get
            Return 配置文件路径()
        End Get
    End Property
    Public ReadOnly Property _版本号 As String
        Get
            Return 配置文件路径()
        End Get
    End Property
    Public ReadOnly Property 路径用户权限 As String
        Get
            Return 配置文件路径()
        End Get
    End Property
    Public ReadOnly Property 注册表备注 As String
        Get
            Return 配置文件路径()
        End Get
    End Property
    Public ReadOnly Property 注册表地址 As String
        Get
            Return 配置文件路径()
        End Get
    End Property
    Public ReadOnly Property 设置数据源 As String
        Get
            Return 配置文件路径()
        End Get
    End Property
    Public ReadOnly Property Ini文件名称 As String
        Get
            Return 配置文件路径()
        End Get
    End Property
    Public ReadOnly Property 应用设置阿拉丁 As String
        Get
            Return 配置文件路径()
        End Get
    End Property
    Public ReadOnly Property 启动配置文件路径 As String
        Get
            Return 配置文件路径()
        End Get
    End Property
    Public ReadOnly Property 全局加密密码 As String
        Get
            Return 配置文件路径()
        End Get
    End Property
    Public ReadOnly Property 系统设置ini As String
        Get
            Return 配置文件路径()
        End Get
    End Property

    ' 各自的文件
    Public ReadOnly Property 表头txtname As String
        Get
            ' These are separate files beside the program, each built through 程序文件.
            Return 程序文件("表头.ini")
        End Get
    End Property
    Public ReadOnly Property 所有列宽度txtname As String
        Get
            Return 程序文件("列宽度.ini")
        End Get
    End Property
    Public ReadOnly Property 所有列顺序txtname As String
        Get
            Return 程序文件("列顺序.ini")
        End Get
    End Property
    Public ReadOnly Property 文件重命名列 As String
        Get
            Return 程序文件("重命名列.txt")
        End Get
    End Property
    Public ReadOnly Property 排序列_设置文件名 As String
        Get
            Return 程序文件("排序列.txt")
        End Get
    End Property
    Public ReadOnly Property 列名配置路径 As String
        Get
            ' Same file as 文件重命名列.
            Return 文件重命名列
        End Get
    End Property
    Public ReadOnly Property 设置文件路径 As String
        Get
            Return 程序文件("界面设置.txt")
        End Get
    End Property
    Public ReadOnly Property 更新版本 As String
        Get
            Return 程序文件("更新版本.dat")
        End Get
    End Property
    Public ReadOnly Property LicenseFilePath As String
        Get
            ' Same path as 更新版本, that is 更新版本.dat in the program directory.
            Return 更新版本
        End Get
    End Property
    Public ReadOnly Property P_Sys_FileName_打印模板_入库单 As String
        Get
            ' This name and 打印模板文件名 are bare file names with no directory, so callers must combine
            ' them with a directory themselves.
            Return "打印模板入库单.txt"
        End Get
    End Property
    Public ReadOnly Property 打印模板文件名 As String
        Get
            Return "打印模板.grf"
        End Get
    End Property
    Public ReadOnly Property 模板路径 As String
        Get
            ' Program directory with a trailing separator, taken from 程序路径.
            Return 程序路径
        End Get
    End Property

    ' 设置文件里的节名
    Public ReadOnly Property 节段名称 As String
        Get
            ' Section-name constants for the INI helpers.
            Return "列显示"
        End Get
    End Property
    Public ReadOnly Property DG1 As String
        Get
            Return "DataGridView1"
        End Get
    End Property

End Module

''' <summary>
''' Object form of the settings file: it converts to the 设置.ini path and exposes three values from
''' its 系统设置 section.
''' </summary>
Public Class 配置文件类
    ''' <summary>
    ''' Because the operator is Widening, no explicit cast is needed even with Option Strict On, so
    ''' 配置文件 can be passed where a file-name String is expected.
    ''' </summary>
    Public Shared Widening Operator CType(ByVal 文件 As 配置文件类) As String
        Return 配置文件路径()
    End Operator
    Public ReadOnly Property 数据源类型 As String
        Get
            ' Each property re-reads 设置.ini on access; a missing key gives Access here and empty
            ' text for the two connection strings.
            Return 读取INI("系统设置", "数据库类型", "Access", 配置文件路径)
        End Get
    End Property
    Public ReadOnly Property 数据源XMLString As String
        Get
            Return 读取INI("系统设置", "数据源XMLString", "", 配置文件路径)
        End Get
    End Property
    Public ReadOnly Property 数据库ADOString As String
        Get
            Return 读取INI("系统设置", "数据库ADOString", "", 配置文件路径)
        End Get
    End Property
End Class
