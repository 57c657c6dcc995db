' Windows Forms partial class declaring grouped panels, labels and checkboxes, each group with its
' own select-all checkbox, plus three public fields other code can read or set. The constructor
' builds the controls with InitializeComponent, calls 初始化添加操作员, then focuses TextBox1姓名; Dispose
' releases the component container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 添加操作员vb
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these controls' events; each
    ''' stays Nothing until InitializeComponent creates it.
    ''' </summary>
    Friend WithEvents CheckBox2入库2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2入库3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2出库全选 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2出库1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2出库4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2出库2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2出库3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2汇总全选 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2汇总1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2汇总4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2汇总2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2汇总3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2程序设置全选 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2程序设置1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2程序设置4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2程序设置2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2程序设置3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1利润分析 As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label

    ''' <summary>
    ''' Each new form instance starts with these public fields at False, False and 0.
    ''' </summary>
    Public 添加操作员操作数据库 As Boolean = False

    Public 员工是否修改 As Boolean = False

    Public 员工修改id As Integer = 0

    Sub New()

        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。


        '初始化
        初始化添加操作员()

        ' Runs after InitializeComponent has created the textbox, so the form first shows with
        ' focus there.
        Me.ActiveControl = TextBox1姓名
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base Dispose runs even if disposing the container throws.
        Try
            ' The container is only disposed on an explicit Dispose call, not from the finalizer,
            ' and only if it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
