' Declares the instance state of Form1: a designer component container, many private flags,
' counters, strings and fixed-size byte buffers, and public Boolean flags that other code can
' read. The constructor builds the controls through InitializeComponent. Dispose releases the
' component container before the base form.
Imports System.Management
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Security
Imports System.Data.SqlClient
Imports System.Web.HttpUtility

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private 组件容器 As System.ComponentModel.IContainer

    Dim ECypAHVaEm As Boolean = False

    Dim DvLp85Fnyu As String = ""
    Dim w9rptV43hF As Integer = 0
    '读取数据库时 用到的缓存（暂时只解密获取出商品的关键信息）
    Dim JHup9bgEGa As String = ""
    Dim MKIpRhSVnT As String = ""

    Dim tRwpwnIn2F As String = "FLG" & "T14"

    Dim zp1p1SnOnM As UInteger = 0
    Dim I8wp6Y3PhT As UInteger = 0
    Dim LZHpi4yMZ1 As Integer = 0
    Dim fUcppBGmh6 As Integer = 0
    Dim Fpip3xeWuT As Integer = 0
    ''' <summary>
    ''' Byte buffers are sized by upper bound, so each holds one more element than the number shown;
    ''' for example nM6pJgxxaY(15) has 16 bytes, indices 0 to 15.
    ''' </summary>
    Dim nM6pJgxxaY(15) As Byte
    Dim k53pCslMZF(7) As Byte
    Dim BeopG2yLRR(308) As Byte
    Dim XOfpX65IFN(63) As Byte
    Dim YtqpyPR8SE(19) As Byte
    Dim LNApoC4LaQ(127) As Byte
    Dim qlepbWJ6Tb(15) As Byte
    Dim UqHpfYdD97(1023) As Byte
    Dim s2mpOKQgxp(139) As Byte
    Dim fC0p2rcAf8(339) As Byte

    Dim JKhpdnQvE0(139) As Byte
    Dim qSiprTuaj0(339) As Byte
    Dim EYBpuSWtLy As String = ""
    Dim FaXpI1Rn69 As String = ""
    Dim khYpEJ78Zm As String = "http://203.0.113.10:4016/index.html"

    ''' <summary>
    ''' These public flags all start False; nothing here sets them, so other code must.
    ''' </summary>
    Public 加密锁 As Boolean = False
    Public 开发商代码 As String = ""
    Public 硬件序列号 As String = ""
    Public 加密锁验证成功 As Boolean = False
    Public 加密锁验证成功1 As Boolean = False
    Public 加密锁验证成功2 As Boolean = False
    Public 加密锁验证成功3 As Boolean = False
    Public 加密锁验证成功4 As Boolean = False
    Public 加密锁验证成功5 As Boolean = False

    Dim VNYpVP8GBO As String = ""
    Dim PIlpaniciG As String = ""
    ''' <summary>
    ''' Both paths are built from Application.StartupPath when field initializers run, which is
    ''' before the constructor body, so they stay fixed for the life of the form.
    ''' </summary>
    Dim fQrplWJu4I As String = Application.StartupPath & "\Soft\开发\报表\跨库进货单导出.xls"
    Dim SQ5p5ppTlC As String = Application.StartupPath & "\Soft\开发\报表\跨库退货单导出.xls"

    Dim mtHpTsgbC5 As Boolean = False
    Dim AI2p7fYxlQ As Boolean = False

    ''选择序列号
    Dim y7opjk3LSR As String = ""

    Dim 出入库模式 As Integer = 0
    '添加商品明细时转换为大写的序列号
    Dim lXrpMG0Umw As String = ""
    '仪器
    Dim YQwpn7Zqr8 As Boolean = False '出货
    Dim UQtpYkdnp9 As Boolean = False '点钞
    '数据备份恢复
    Dim TTipNPhqyN As Boolean = False
    Dim pffpcl7XBF As Boolean = True '判断开发商
    '手动打印后往文本写入单据生成规则
    Dim Gmapvvbvln As String = ""
    ''' <summary>
    ''' The page counter starts at 1 while the total starts at 0, so page numbers are one-based.
    ''' </summary>
    Dim 入库当前页 As Integer = 1
    Dim 入库总页数 As Integer = 0
    Dim HIOpPYKZCC As Boolean = True
    '跨库
    Dim aaspxDGA5d As String = ""
    Dim JLFpFulqkB As String = ""
    ''导出导入单据
    Dim XQKpQyoBpi As Boolean = False
    Dim m2Dp4CvWp5 As Boolean = False
    Dim M25pDh7Lmc As Integer = 1
    Dim eu1pZXXKOL As Integer = 0
    '导入单据前选择一个仓库
    Dim kSqpLAxF1b As String = ""
    Dim gVZpenZA3r As Boolean = False
    Dim nZZp0IHOWi As Boolean = False
    Dim UBZpk8GWbD As Boolean = False
    Dim zLNpW1Au3O As String = ""
    Dim VrZpq8oBml As String = ""
    Dim xIupsbE23I As String = ""
    Dim uYJpmxrvgc As String = ""
    Dim Y0fpBmYGr6 As Boolean = False
    Dim J8npzLiRk5 As Boolean = False
    Dim nRZ3SKxS2s As Integer = 0

    ''' <summary>
    ''' The field initializers above have already run by the time InitializeComponent builds the
    ''' designer controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws. When
        ' disposing is False, only the base call happens.
        Try
            If disposing AndAlso 组件容器 IsNot Nothing Then
                组件容器.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
