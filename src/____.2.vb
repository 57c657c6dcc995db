' Declares the fields of a Windows Forms form: a shared list of weak references, a binding source,
' four grid text columns, a picture box, and per-instance state such as page counters, SQL text
' and a report object.
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports System.Math
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 产品选择
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Being Shared, one list serves every instance of this form; WeakReference entries let a form
    ''' be garbage-collected while still listed.
    ''' </summary>
    Private Shared ArrInstances As List(Of WeakReference)
    ''' <summary>
    ''' WithEvents lets Handles clauses attach handlers to these objects' events.
    ''' </summary>
    Friend WithEvents bdsInfo As System.Windows.Forms.BindingSource
    Friend WithEvents Column1自定义3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PictureBox关闭过期提示 As System.Windows.Forms.PictureBox

    Dim 手势滑动 As Boolean
    Dim 选择分类时刷新产品列表 As Boolean
    Dim 头次加载 As Integer
    Dim 全部分类 As String
    Dim i当前页数 As Integer
    Dim i总页数 As Integer '总页数
    Dim 修改分类 As Boolean
    Dim 添加分类 As Boolean
    Dim 目前sql As String
    Dim 分类条件 As String
    Dim 是出库 As Boolean
    Dim 收集的规格 As String
    Dim quote As Boolean
    Dim iNum As Integer
    Dim 系统表名 As String
    Dim 头一行是标题 As Boolean
    Dim 即将过期商品Dt As DataSet
    Dim 过期时间未开始添加新控件 As Boolean
    Dim Report As grproLib.GridppReport

End Class
