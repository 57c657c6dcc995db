' 授权/注册状态：Form1_Load（加密锁、授权状态文件）与 更新（联网检查）计算出的状态放在这里，
' 其他窗体的注册检查读同一份状态。没有任何默认值表示已注册。
Public Module 注册状态模块
    Public MachineCode As String = ""
    Public MachineCodeSuffix As String
    Public IsRegistered As Boolean
    Public RegisterFlag As String
    Public RegStatusText As String
    Public LicenseType As String
    Public LicenseDaysLeft As String
    Public LicenseFlag As Boolean
    Public StatUrl As String
    Public ExpiryAlert As Boolean
    Public wl_serial_key As String = ""

    Public ReadOnly Property 程序注册成功 As Boolean
        Get
            Return IsRegistered
        End Get
    End Property
    Public ReadOnly Property 注册码 As String
        Get
            Return RegisterFlag
        End Get
    End Property
    Public ReadOnly Property 注册密码 As String
        Get
            Return RegisterFlag
        End Get
    End Property
    Public ReadOnly Property 错误文字 As String
        Get
            Return RegisterFlag
        End Get
    End Property
End Module

Partial Public Class Main_Public
    Public Shared 授权标识 As String = ""
    Public Shared 锁授权标识 As String = ""
    Public Shared 锁授权有效 As Boolean
    Public Shared 已注册 As Boolean
    Public Shared 剩余天数 As Integer
    Public Shared 离线模式 As Boolean
    Public Shared 注册参数1 As String
    Public Shared 注册参数2 As String
    Public Shared 注册参数3 As String
    Public Shared 更新状态 As String = ""
    Public Shared 自定义名称, 公告文字, 教程网址, 网盘新版本, 更新日期, 更新包MD5, 更新包网址, 下载网址, 管理员用户名, 管理员密码, 软件更新包, 公告网址, 群号码, 群链接, 生效设备序号, 强制更新旧版本, 自定义注册码, 公告显示, 无权限公告, 版本标签设置, 欢迎标题, 禁用声音, 禁用滚轮, 禁用中键 As String
    Public Shared ReadOnly Property 机器码 As String
        Get
            Return MachineCode
        End Get
    End Property
    Public Shared Function 深层解密(ByVal 文本 As Object, ByVal 密钥 As Object) As String
        Return 原文(文本, 密钥)
    End Function
    Public Shared Function 深层加密(ByVal 文本 As Object, ByVal 密钥 As Object) As String
        Return 原文(文本, 密钥)
    End Function
    Public Shared Function 授权码(ByVal 种子 As Object) As String
        Return 原文(种子)
    End Function
    Public Shared Function 网页到文本(ByVal 左 As String, ByVal 右 As String, ByVal 文本 As String) As String
        Return 取中间文本(左, 右, 文本)
    End Function
    Public Shared Function 读取网页(ByVal 网址 As String) As String
        Return 网页文本(网址)
    End Function
    Public Shared Function 获取网页源码(ByVal 网址 As String) As String
        Return 网页文本(网址)
    End Function
    Public Shared Sub 复制文件夹(ByVal 来源 As String, ByVal 目标 As String)
        下载文件(来源, 目标)
    End Sub
End Class

Partial Public Class sys注册信息
    Public Shared 单机注册码, 企业注册码, 云并发注册码 As String
    Public Shared 单机申请码, 企业申请码, 云并发申请码, 公告, 显示文字公告高度, 更多版本, 更多版本详情, Q1 As String
    Public Shared ReadOnly Property 程序是否注册 As String
        Get
            Return CStr(程序注册成功)
        End Get
    End Property
    Public Shared ReadOnly Property 机器码 As String
        Get
            Return MachineCode
        End Get
    End Property
    Public Shared Sub 打开网页(ByVal 网址 As String)
        打开链接(网址)
    End Sub
    Public Shared Sub 多文件展示设置框(ByVal 句柄 As IntPtr)
        窗口句柄调用(句柄)
    End Sub
    Public Shared Sub 窗体居中(ByVal 窗体 As Form)
        窗体.Location = New Point((Screen.PrimaryScreen.WorkingArea.Width - 窗体.Width) \ 2, (Screen.PrimaryScreen.WorkingArea.Height - 窗体.Height) \ 2)
    End Sub
End Class

Namespace CommonTools
    Partial Public Class Utility
        Public Shared Function Encrypt(ByVal 文本 As Object, ByVal 密钥 As Object) As String
            Return 原文(文本, 密钥)
        End Function
        Public Shared Function Decrypt(ByVal 文本 As Object, ByVal 密钥 As Object) As String
            Return 原文(文本, 密钥)
        End Function
        Public Shared Function MakeKey(ByVal 种子 As Object) As String
            Return 原文(种子)
        End Function
        Public Shared ReadOnly Property RegisterCode As String
            Get
                Return LicenseType
            End Get
        End Property
        Public Shared ReadOnly Property RegisterCheckCode As String
            Get
                Return RegisterFlag
            End Get
        End Property
    End Class
End Namespace
