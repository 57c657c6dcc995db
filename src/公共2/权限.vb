' 权限与当前用户：登录（程序登录，或 Form1_Load 的自动登录）从用户表读出各项权限字符串放进 Perm*，
' 检查权限按这些字符串判断。权限字符串按位置用逗号分隔（查看,添加,修改,删除），空字段表示没有该权限。
Public Module 权限模块
    ''' <summary>
    ''' Module fields are process-wide: one login state is shared by every form and replaced by each
    ''' new login.
    ''' </summary>
    Public IsLoggedIn As Boolean
    Public ExitRequested As Boolean
    Public CurrentUserName As String = ""
    ''' <summary>
    ''' Each Perm* field holds one permission string for its area, which 检查权限 reads position by
    ''' position.
    ''' </summary>
    Public PermEmployee As String = ""
    Public PermCompany As String = ""
    Public PermCategory As String = ""
    Public PermSupplier As String = ""
    Public PermGoods As String = ""
    Public PermStockIn As String = ""
    Public PermStockOut As String = ""
    Public PermSummary As String = ""
    Public PermSettings As String = ""
    Public PermProfit As String = ""
    ' 登录时可能设置的其他用户信息。
    Public usertype As String = ""
    Public All_User_num As String = ""
    Public User_num As String = ""
    Public User_Passwd As String = ""
    Public 用户权限表示 As String = ""
    Public 公司人员 As String = ""
    Public users As String = ""

    ''' <summary>
    ''' Fields are counted from 0, and any non-blank text grants the level. Example: with 权限 1,1,,1,
    ''' level 2 gives False (blank field), level 3 gives True, and level 4 gives False because 4 is
    ''' not below the four fields, with AndAlso stopping before the index. A negative level passes
    ''' the length test and then throws IndexOutOfRangeException.
    ''' </summary>
    Public Function 检查权限(ByVal 级别 As Object, ByVal 权限 As Object) As Boolean
        Dim 字段() As String = CStr(权限).Split(","c)
        ' Trim makes a field that holds only spaces count as no permission.
        Return CInt(级别) < 字段.Length AndAlso 字段(CInt(级别)).Trim <> ""
    End Function
    ''' <summary>
    ''' This function and the six after it return 检查权限's result unchanged.
    ''' </summary>
    Public Function HasPermission(ByVal 级别 As Object, ByVal 权限 As Object) As Boolean
        Return 检查权限(级别, 权限)
    End Function
    Public Function 判断_用户权限(ByVal 级别 As Object, ByVal 权限 As Object) As Boolean
        Return 检查权限(级别, 权限)
    End Function
    Public Function 判断权限任意(ByVal 级别 As Object, ByVal 权限 As Object) As Boolean
        Return 检查权限(级别, 权限)
    End Function
    Public Function 权限检测(ByVal 级别 As Object, ByVal 权限 As Object) As Boolean
        Return 检查权限(级别, 权限)
    End Function
    Public Function 有权限(ByVal 级别 As Object, ByVal 权限 As Object) As Boolean
        Return 检查权限(级别, 权限)
    End Function
    Public Function 判断用户权限(ByVal 级别 As Object, ByVal 权限 As Object) As Boolean
        Return 检查权限(级别, 权限)
    End Function
    Public Function sn(ByVal 级别 As Object, ByVal 权限 As Object) As Boolean
        Return 检查权限(级别, 权限)
    End Function

    ''' <summary>
    ''' 当前登录用户帐号, 登录用户 and 用户编号 all return CurrentUserName.
    ''' </summary>
    Public ReadOnly Property 当前登录用户帐号 As String
        Get
            Return CurrentUserName
        End Get
    End Property
    Public ReadOnly Property 登录用户 As String
        Get
            Return CurrentUserName
        End Get
    End Property
    Public ReadOnly Property 用户编号 As String
        Get
            Return CurrentUserName
        End Get
    End Property
    ''' <summary>
    ''' Returns the PermProfit permission string itself, not a number.
    ''' </summary>
    Public ReadOnly Property 用户级别 As String
        Get
            Return PermProfit
        End Get
    End Property

    ' 各功能对应的权限字符串。
    Public ReadOnly Property 进出帐汇总权限 As String
        Get
            Return PermSummary
        End Get
    End Property
    ''' <summary>
    ''' 入库单权限, 入库操作员, 采购入库权限 and 其他单据权限 return PermStockIn, while 出库单权限, 出库操作员 and 采购退货权限 return
    ''' PermStockOut.
    ''' </summary>
    Public ReadOnly Property 入库单权限 As String
        Get
            Return PermStockIn
        End Get
    End Property
    Public ReadOnly Property 出库单权限 As String
        Get
            Return PermStockOut
        End Get
    End Property
    Public ReadOnly Property 入库操作员 As String
        Get
            Return PermStockIn
        End Get
    End Property
    Public ReadOnly Property 出库操作员 As String
        Get
            Return PermStockOut
        End Get
    End Property
    Public ReadOnly Property 采购入库权限 As String
        Get
            Return PermStockIn
        End Get
    End Property
    Public ReadOnly Property 采购退货权限 As String
        Get
            Return PermStockOut
        End Get
    End Property
    Public ReadOnly Property 其他单据权限 As String
        Get
            Return PermStockIn
        End Get
    End Property
    Public ReadOnly Property 商品管理权限 As String
        Get
            Return PermGoods
        End Get
    End Property
    Public ReadOnly Property Shared_Level As String
        Get
            Return PermGoods
        End Get
    End Property
    Public ReadOnly Property 分类管理权限 As String
        Get
            Return PermCategory
        End Get
    End Property
    ''' <summary>
    ''' Returns PermGoods, a permission string, not CurrentUserName.
    ''' </summary>
    Public ReadOnly Property 登录名 As String
        Get
            Return PermGoods
        End Get
    End Property
    Public ReadOnly Property _窗体列表_产品分类 As String
        Get
            Return PermCategory
        End Get
    End Property
    Public ReadOnly Property _窗体列表_供应商管理 As String
        Get
            Return PermSupplier
        End Get
    End Property
    Public ReadOnly Property _窗体列表_公司资料 As String
        Get
            Return PermCompany
        End Get
    End Property
    Public ReadOnly Property _窗体列表_员工信息 As String
        Get
            Return PermEmployee
        End Get
    End Property
    Public ReadOnly Property _窗体列表_入库管理 As String
        Get
            Return PermStockIn
        End Get
    End Property
    Public ReadOnly Property _窗体列表_产品信息 As String
        Get
            Return PermGoods
        End Get
    End Property
    Public ReadOnly Property _窗体列表_出仓管理 As String
        Get
            Return PermStockOut
        End Get
    End Property

    ' 权限级别：查看 0，添加 1，修改 2，删除 3。
    Public Enum 必备权限
        增加数据 = 1
        修改数据 = 2
        删除数据 = 3
    End Enum
End Module

Public Class 所有系统设置
    ''' <summary>
    ''' Equals 必备权限.增加数据, so 检查权限(添加新信息, …) tests the add field at position 1.
    ''' </summary>
    Public Const 添加新信息 As Integer = 1
End Class

Public Class 首页
    Public Class 可用品牌
        ''' <summary>
        ''' 0 is the view position, which has no member in 必备权限.
        ''' </summary>
        Public Const 视图产品 As Integer = 0
    End Class
End Class

Partial Public Class Form1
    Private ReadOnly Property 当前用户 As String
        Get
            ' Form1's 当前用户 is the PermSettings permission string, while Form2_盘点修改库存's 当前用户 is the
            ' user name, so the same name means different things in each class.
            Return PermSettings
        End Get
    End Property
End Class

Partial Public Class Form2_盘点修改库存
    Private ReadOnly Property 当前用户 As String
        Get
            Return CurrentUserName
        End Get
    End Property
End Class

Partial Public Class 产品分类
    Private ReadOnly Property 当前权限 As String
        Get
            Return PermCategory
        End Get
    End Property
End Class

Partial Public Class 公司资料
    Private ReadOnly Property 当前权限 As String
        Get
            Return PermCompany
        End Get
    End Property
End Class

Partial Public Class 公共模块
    Public Shared Function 检查权限(ByVal 级别 As Object, ByVal 权限 As Object) As Boolean
        ' Qualified with 权限模块 because inside 公共模块 the bare name would bind to this same shared
        ' function, which would then call itself.
        Return 权限模块.检查权限(级别, 权限)
    End Function
    Public Shared ReadOnly Property 当前用户权限 As String
        Get
            Return PermGoods
        End Get
    End Property
End Class

Partial Public Class 函数类
    Public Shared Function 是否系统用户验证(ByVal 级别 As Object, ByVal 权限 As Object) As Boolean
        Return 检查权限(级别, 权限)
    End Function
End Class

Partial Public Class DataUse
    Public Shared Function QX控制(ByVal 级别 As Object, ByVal 权限 As Object) As Boolean
        Return 检查权限(级别, 权限)
    End Function
    Public Shared ReadOnly Property 操作员权限 As String
        Get
            Return PermEmployee
        End Get
    End Property
End Class

Namespace 模块
    Partial Public Class 程序模块
        Public Shared Function 权限检查(ByVal 级别 As Object, ByVal 权限 As Object) As Boolean
            Return 权限模块.检查权限(级别, 权限)
        End Function
        Public Shared ReadOnly Property 当前用户 As String
            Get
                ' 程序模块.当前用户 returns PermCategory, a permission string, not the user name.
                Return PermCategory
            End Get
        End Property
    End Class
End Namespace

Partial Public Class HQ信息数据管理
    Public Shared ReadOnly Property 登录身份 As String
        Get
            Return CurrentUserName
        End Get
    End Property
End Class
