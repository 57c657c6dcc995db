' API 的设置开关（程序设置 写入 [系统设置] 同名键），启动时从设置文件读出；以及地址类设置（隐藏，未给出）。
Partial Public Class API
    ''' <summary>
    ''' Each switch is True only when the text read for its key equals True; any other text gives
    ''' False. These initializers run once, when API's shared fields are first set up, so later
    ''' edits to the settings file are not seen unless code assigns the fields again.
    ''' </summary>
    Public Shared 蝴蝶小鸟 As Boolean = (ReadINI("系统设置", "蝴蝶小鸟", "", INI文件路径) = "True")
    Public Shared 允许产品库存为负数出库 As Boolean = (ReadINI("系统设置", "允许产品库存为负数出库", "", INI文件路径) = "True")
    Public Shared 库存小数 As Boolean = (ReadINI("系统设置", "允许库存小数", "", INI文件路径) = "True")
    Public Shared 商品过期提示 As Boolean = (ReadINI("系统设置", "商品过期提示", "", INI文件路径) = "True")
    ''' <summary>
    ''' Read from the key 按仓管员加载数据, not from a key of its own name; 入库单.订单归属用户 exposes it.
    ''' </summary>
    Public Shared 菜单隐藏没操作权限 As Boolean = (ReadINI("系统设置", "按仓管员加载数据", "", INI文件路径) = "True")
    Public Shared 保存图片到本地 As Boolean = (ReadINI("系统设置", "保存图片到本地", "", INI文件路径) = "True")
    Public Shared 程序升级状态 As Boolean = (ReadINI("系统设置", "程序升级提示", "", INI文件路径) = "True")
    Public Shared 主机IP As String = ReadINI("系统设置", "主机IP", "", INI文件路径)
    ''' <summary>
    ''' These three are not read from the settings file here; they keep their initial text unless
    ''' code assigns them.
    ''' </summary>
    Public Shared 主机模式 As String = ""
    Public Shared 数据库下载地址 As String = ""
    Public Shared 数据库文件下载地址 As String = ""
End Class

' 这些窗体里读的设置与状态，转交给上面的设置和授权状态。
Partial Public Class Form1
    Private ReadOnly Property 小鸟插件 As Boolean
        Get
            Return API.蝴蝶小鸟
        End Get
    End Property
    Private ReadOnly Property 过期模式 As Boolean
        Get
            Return API.商品过期提示
        End Get
    End Property
End Class

Partial Public Class 入库单
    Private ReadOnly Property 订单归属用户 As Boolean
        Get
            Return API.菜单隐藏没操作权限
        End Get
    End Property
    ' Form1_Load 从公司表读出并显示的公司名称。
    Private ReadOnly Property 公司名称 As String
        Get
            ' Read on every access, so it gives whatever that label shows at the moment of the
            ' call.
            Return Form1.Label1公司名称.Text
        End Get
    End Property
End Class

Partial Public Class 添加供应商
    Private ReadOnly Property 错误 As String
        Get
            Return LicenseType
        End Get
    End Property
End Class

Partial Public Class 产品选择
    ''' <summary>
    ''' A field of its own, not linked to API.商品过期提示; it stays False unless assigned.
    ''' </summary>
    Private 显示过期提示 As Boolean
End Class
