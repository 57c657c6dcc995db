' 公用 命名空间里的 公用模块：这里只放权限、下拉框、字符串表、图片、文本和网址部分，
' 每个成员一行转交给对应概念的实现（错误日志、设置、路径、格式部分在 公共/公用模块.错误日志与设置.vb）。
Namespace Global.公用
    Partial Public Module 公用模块
        ''' <summary>
        ''' True when the comma-separated field at position 级别 in 权限 is non-blank, as decided by
        ''' 权限模块.检查权限.
        ''' </summary>
        Public Function 检查权限级别(ByVal 级别 As Object, ByVal 权限 As Object) As Boolean
            Return norrivan.检查权限(级别, 权限)
        End Function
        Public ReadOnly Property 供应商权限码 As String
            Get
                ' Returns the current login's PermSupplier string itself, not a yes or no; pass it
                ' to 检查权限级别 together with a level.
                Return norrivan.PermSupplier
            End Get
        End Property
        Public ReadOnly Property 商品权限码 As String
            Get
                Return norrivan.PermGoods
            End Get
        End Property
        ''' <summary>
        ''' Appends to 下拉框 without clearing it; 分类下拉模块.加载分类下拉项 normalises 种类 and builds the indented
        ''' tree.
        ''' </summary>
        Public Sub 载入分类下拉(ByVal 下拉框 As ComboBox, ByVal 上级 As Integer, ByVal 种类 As String)
            norrivan.加载分类下拉项(下拉框, 上级, 种类)
        End Sub
        Public Function 取表文本(ByVal 编号 As Integer) As String
            Return norrivan.表文本(编号)
        End Function
        ''' <summary>
        ''' Example: full-width １ (code 65297) becomes 65297 - 65248 = 49, the ASCII digit 1.
        ''' </summary>
        Public Function 转半角(ByVal 字符 As Char) As Char
            Return norrivan.全角转半角(字符)
        End Function
        Public Function 截取中间文本(ByVal 左 As String, ByVal 右 As String, ByVal 文本 As String) As String
            Return norrivan.取中间文本(左, 右, 文本)
        End Function
        Public Function 是数字(ByVal 文本 As Object) As Boolean
            Return norrivan.是否数字(文本)
        End Function
        ''' <summary>
        ''' Nothing or DBNull gives Nothing rather than an exception.
        ''' </summary>
        Public Function 字节成图片(ByVal 字节 As Object) As Image
            Return norrivan.字节转图片(字节)
        End Function
        Public Sub 打开网页(ByVal 网址 As String)
            norrivan.打开链接(网址)
        End Sub
        ' 模板下载网址（隐藏，未给出）。
        Public ReadOnly Property 模板下载地址 As String
            Get
                Return ""
            End Get
        End Property
        Public ReadOnly Property 程序文件夹 As String
            Get
                Return norrivan.程序文件("")
            End Get
        End Property
        Public ReadOnly Property 允许负库存 As Boolean
            Get
                ' Read through on every access, so it follows any later assignment to
                ' API.允许产品库存为负数出库; 库存用小数 below works the same way.
                Return norrivan.API.允许产品库存为负数出库
            End Get
        End Property
        Public ReadOnly Property 库存用小数 As Boolean
            Get
                Return norrivan.API.库存小数
            End Get
        End Property
    End Module
End Namespace

Namespace Global.数据库访问
    Friend Module 数据库命令
        ''' <summary>
        ''' Friend module, visible only inside this assembly; each member passes its SQL text or
        ''' read straight to 公用函数.
        ''' </summary>
        Public Function 取数据表(ByVal sql As String) As DataTable
            Return 公用函数.获取数据表(sql)
        End Function
        Public Function 运行语句(ByVal sql As String) As Boolean
            Return 公用函数.执行Sql(sql)
        End Function
        Public ReadOnly Property 数据库种类 As String
            Get
                Return 公用函数.数据库类型
            End Get
        End Property
    End Module
End Namespace
