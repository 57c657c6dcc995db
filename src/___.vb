' Part of a Windows Forms form class, holding its disposal logic, two timers and form-level state.
' The state includes flags, record IDs and file paths that the rest of the class reads and sets.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container is released only on explicit disposal, and the Nothing
            ' check covers a form with no designer components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this sits in Finally, the base form is still disposed even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的

    Friend WithEvents Timer1打印 As System.Windows.Forms.Timer
    Friend WithEvents Timer1选择商品提示 As System.Windows.Forms.Timer

    Private 已发生数据更改 As Boolean = False
    Public 状态 As Integer = 1
    Public 查看详细 As Boolean = False
    Public 查看详细ID As Integer = 0
    Public 报警入库 As Boolean = False
    Public 报警入库id As Integer = 0
    ''' <summary>
    ''' The three cache paths point into the 缓存 folder under the startup directory and are fixed
    ''' when each instance is created.
    ''' </summary>
    Dim 缓存文件_入库单 As String = Application.StartupPath & "\缓存\入库单.tmp"
    Dim 缓存文件_出库单 As String = Application.StartupPath & "\缓存\出库单.tmp"
    Dim 缓存文件_采购单 As String = Application.StartupPath & "\缓存\采购单.tmp"
    Dim 不是新单 As Boolean = False
    Dim 不是新单ID As Integer = 0
    Dim 获取数据后不自动更新 As Boolean = False
    Dim 不命名qty As Boolean = False
    Dim 上次选择的商品编码 As String = ""
    Dim 单据产品种类 As Integer = 0
    Dim 已将客户单位数量转换为货品单位 As Boolean = False
    Dim 货品单位 As String = ""
    Dim 是否付款 As Integer = 0
    ''' <summary>
    ''' This path is taken from 系统与服务器.系统设置.数据库 at construction, so later changes to that setting
    ''' don't affect an open form.
    ''' </summary>
    Dim 更改单据设置保存路径 As String = 系统与服务器.系统设置.数据库 & "\个人设置\入库单_更改.ini"
    Dim 静默保存数据库_入库 As Boolean = False
    Dim 识别条码锁定 As Boolean = False
    Dim 无法动态改变列 As Boolean = False

    ''' <summary>
    ''' Field initializers run before this body, so every path above is already set when
    ''' InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
