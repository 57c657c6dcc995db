<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_快递单打印
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_快递单打印))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel5右边 = New System.Windows.Forms.Panel()
        Me.GroupBox1收件人标签 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.LinkLabel1收件人_公司名称 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1收件人姓名 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1收件人_收件人手机 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1收件人_收件人电话 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1收件人_收件人传真 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1收件人_收件人QQ = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1收件人_收件人邮箱 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1收件人_收件公司网址 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1收件人_收件公司工厂地 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1收件人_收件公司门面地址 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1发件公司标签 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.LinkLabel1公司名称 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1公司拼音 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1公司电话 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1公司传真 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1公司邮箱 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1公司网址 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1公司联系人 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1公司联系人手机 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1公司联系人QQ = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1公司地址 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1常用标签中心 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.LinkLabel1空白标签 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1供货单位 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1购货单位 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1单据日期 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1单据号 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1订单编号 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1供应商 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1仓管员 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1送货数量 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1总额 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1进料人 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1备注 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1备注1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1备注2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1备注3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1备注4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1备注5 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1备注6 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1合同编号 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1项目名称 = New System.Windows.Forms.LinkLabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CheckBox直接打印 = New System.Windows.Forms.CheckBox()
        Me.Button1编辑模板 = New System.Windows.Forms.Button()
        Me.Button1开始打印 = New System.Windows.Forms.Button()
        Me.Button1打印预览 = New System.Windows.Forms.Button()
        Me.Button1保存模板 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.AxGRDesigner1 = New AxgrdesLib.AxGRDesigner()
        Me.Panel档 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel5右边.SuspendLayout()
        Me.GroupBox1收件人标签.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.GroupBox1发件公司标签.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.GroupBox1常用标签中心.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel5右边)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1045, 572)
        Me.Panel1.TabIndex = 0
        '
        'Panel5右边
        '
        Me.Panel5右边.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5右边.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5右边.Controls.Add(Me.GroupBox1收件人标签)
        Me.Panel5右边.Controls.Add(Me.GroupBox1发件公司标签)
        Me.Panel5右边.Controls.Add(Me.GroupBox1常用标签中心)
        Me.Panel5右边.Location = New System.Drawing.Point(907, 3)
        Me.Panel5右边.Name = "Panel5右边"
        Me.Panel5右边.Size = New System.Drawing.Size(135, 566)
        Me.Panel5右边.TabIndex = 8
        '
        'GroupBox1收件人标签
        '
        Me.GroupBox1收件人标签.Controls.Add(Me.FlowLayoutPanel3)
        Me.GroupBox1收件人标签.Location = New System.Drawing.Point(6, 358)
        Me.GroupBox1收件人标签.Name = "GroupBox1收件人标签"
        Me.GroupBox1收件人标签.Size = New System.Drawing.Size(125, 203)
        Me.GroupBox1收件人标签.TabIndex = 10
        Me.GroupBox1收件人标签.TabStop = False
        Me.GroupBox1收件人标签.Text = "收件人信息"
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.LinkLabel1收件人_公司名称)
        Me.FlowLayoutPanel3.Controls.Add(Me.LinkLabel1收件人姓名)
        Me.FlowLayoutPanel3.Controls.Add(Me.LinkLabel1收件人_收件人手机)
        Me.FlowLayoutPanel3.Controls.Add(Me.LinkLabel1收件人_收件人电话)
        Me.FlowLayoutPanel3.Controls.Add(Me.LinkLabel1收件人_收件人传真)
        Me.FlowLayoutPanel3.Controls.Add(Me.LinkLabel1收件人_收件人QQ)
        Me.FlowLayoutPanel3.Controls.Add(Me.LinkLabel1收件人_收件人邮箱)
        Me.FlowLayoutPanel3.Controls.Add(Me.LinkLabel1收件人_收件公司网址)
        Me.FlowLayoutPanel3.Controls.Add(Me.LinkLabel1收件人_收件公司工厂地)
        Me.FlowLayoutPanel3.Controls.Add(Me.LinkLabel1收件人_收件公司门面地址)
        Me.FlowLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(3, 17)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(119, 183)
        Me.FlowLayoutPanel3.TabIndex = 3
        '
        'LinkLabel1收件人_公司名称
        '
        Me.LinkLabel1收件人_公司名称.AutoSize = True
        Me.LinkLabel1收件人_公司名称.Location = New System.Drawing.Point(3, 3)
        Me.LinkLabel1收件人_公司名称.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1收件人_公司名称.Name = "LinkLabel1收件人_公司名称"
        Me.LinkLabel1收件人_公司名称.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1收件人_公司名称.TabIndex = 2
        Me.LinkLabel1收件人_公司名称.TabStop = True
        Me.LinkLabel1收件人_公司名称.Text = "公司名称"
        '
        'LinkLabel1收件人姓名
        '
        Me.LinkLabel1收件人姓名.AutoSize = True
        Me.LinkLabel1收件人姓名.Location = New System.Drawing.Point(3, 21)
        Me.LinkLabel1收件人姓名.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1收件人姓名.Name = "LinkLabel1收件人姓名"
        Me.LinkLabel1收件人姓名.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel1收件人姓名.TabIndex = 3
        Me.LinkLabel1收件人姓名.TabStop = True
        Me.LinkLabel1收件人姓名.Text = "收件人姓名"
        '
        'LinkLabel1收件人_收件人手机
        '
        Me.LinkLabel1收件人_收件人手机.AutoSize = True
        Me.LinkLabel1收件人_收件人手机.Location = New System.Drawing.Point(3, 39)
        Me.LinkLabel1收件人_收件人手机.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1收件人_收件人手机.Name = "LinkLabel1收件人_收件人手机"
        Me.LinkLabel1收件人_收件人手机.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel1收件人_收件人手机.TabIndex = 4
        Me.LinkLabel1收件人_收件人手机.TabStop = True
        Me.LinkLabel1收件人_收件人手机.Text = "收件人手机"
        '
        'LinkLabel1收件人_收件人电话
        '
        Me.LinkLabel1收件人_收件人电话.AutoSize = True
        Me.LinkLabel1收件人_收件人电话.Location = New System.Drawing.Point(3, 57)
        Me.LinkLabel1收件人_收件人电话.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1收件人_收件人电话.Name = "LinkLabel1收件人_收件人电话"
        Me.LinkLabel1收件人_收件人电话.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel1收件人_收件人电话.TabIndex = 5
        Me.LinkLabel1收件人_收件人电话.TabStop = True
        Me.LinkLabel1收件人_收件人电话.Text = "收件人电话"
        '
        'LinkLabel1收件人_收件人传真
        '
        Me.LinkLabel1收件人_收件人传真.AutoSize = True
        Me.LinkLabel1收件人_收件人传真.Location = New System.Drawing.Point(3, 75)
        Me.LinkLabel1收件人_收件人传真.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1收件人_收件人传真.Name = "LinkLabel1收件人_收件人传真"
        Me.LinkLabel1收件人_收件人传真.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel1收件人_收件人传真.TabIndex = 6
        Me.LinkLabel1收件人_收件人传真.TabStop = True
        Me.LinkLabel1收件人_收件人传真.Text = "收件人传真"
        '
        'LinkLabel1收件人_收件人QQ
        '
        Me.LinkLabel1收件人_收件人QQ.AutoSize = True
        Me.LinkLabel1收件人_收件人QQ.Location = New System.Drawing.Point(3, 93)
        Me.LinkLabel1收件人_收件人QQ.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1收件人_收件人QQ.Name = "LinkLabel1收件人_收件人QQ"
        Me.LinkLabel1收件人_收件人QQ.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1收件人_收件人QQ.TabIndex = 7
        Me.LinkLabel1收件人_收件人QQ.TabStop = True
        Me.LinkLabel1收件人_收件人QQ.Text = "收件人QQ"
        '
        'LinkLabel1收件人_收件人邮箱
        '
        Me.LinkLabel1收件人_收件人邮箱.AutoSize = True
        Me.LinkLabel1收件人_收件人邮箱.Location = New System.Drawing.Point(3, 111)
        Me.LinkLabel1收件人_收件人邮箱.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1收件人_收件人邮箱.Name = "LinkLabel1收件人_收件人邮箱"
        Me.LinkLabel1收件人_收件人邮箱.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel1收件人_收件人邮箱.TabIndex = 8
        Me.LinkLabel1收件人_收件人邮箱.TabStop = True
        Me.LinkLabel1收件人_收件人邮箱.Text = "收件人邮箱"
        '
        'LinkLabel1收件人_收件公司网址
        '
        Me.LinkLabel1收件人_收件公司网址.AutoSize = True
        Me.LinkLabel1收件人_收件公司网址.Location = New System.Drawing.Point(3, 129)
        Me.LinkLabel1收件人_收件公司网址.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1收件人_收件公司网址.Name = "LinkLabel1收件人_收件公司网址"
        Me.LinkLabel1收件人_收件公司网址.Size = New System.Drawing.Size(77, 12)
        Me.LinkLabel1收件人_收件公司网址.TabIndex = 9
        Me.LinkLabel1收件人_收件公司网址.TabStop = True
        Me.LinkLabel1收件人_收件公司网址.Text = "收件公司网址"
        '
        'LinkLabel1收件人_收件公司工厂地
        '
        Me.LinkLabel1收件人_收件公司工厂地.AutoSize = True
        Me.LinkLabel1收件人_收件公司工厂地.Location = New System.Drawing.Point(3, 147)
        Me.LinkLabel1收件人_收件公司工厂地.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1收件人_收件公司工厂地.Name = "LinkLabel1收件人_收件公司工厂地"
        Me.LinkLabel1收件人_收件公司工厂地.Size = New System.Drawing.Size(101, 12)
        Me.LinkLabel1收件人_收件公司工厂地.TabIndex = 10
        Me.LinkLabel1收件人_收件公司工厂地.TabStop = True
        Me.LinkLabel1收件人_收件公司工厂地.Text = "收件公司工厂地址"
        '
        'LinkLabel1收件人_收件公司门面地址
        '
        Me.LinkLabel1收件人_收件公司门面地址.AutoSize = True
        Me.LinkLabel1收件人_收件公司门面地址.Location = New System.Drawing.Point(3, 165)
        Me.LinkLabel1收件人_收件公司门面地址.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1收件人_收件公司门面地址.Name = "LinkLabel1收件人_收件公司门面地址"
        Me.LinkLabel1收件人_收件公司门面地址.Size = New System.Drawing.Size(101, 12)
        Me.LinkLabel1收件人_收件公司门面地址.TabIndex = 11
        Me.LinkLabel1收件人_收件公司门面地址.TabStop = True
        Me.LinkLabel1收件人_收件公司门面地址.Text = "收件公司门面地址"
        '
        'GroupBox1发件公司标签
        '
        Me.GroupBox1发件公司标签.Controls.Add(Me.FlowLayoutPanel2)
        Me.GroupBox1发件公司标签.Location = New System.Drawing.Point(3, 198)
        Me.GroupBox1发件公司标签.Name = "GroupBox1发件公司标签"
        Me.GroupBox1发件公司标签.Size = New System.Drawing.Size(128, 154)
        Me.GroupBox1发件公司标签.TabIndex = 9
        Me.GroupBox1发件公司标签.TabStop = False
        Me.GroupBox1发件公司标签.Text = "发件公司信息:"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.LinkLabel1公司名称)
        Me.FlowLayoutPanel2.Controls.Add(Me.LinkLabel1公司拼音)
        Me.FlowLayoutPanel2.Controls.Add(Me.LinkLabel1公司电话)
        Me.FlowLayoutPanel2.Controls.Add(Me.LinkLabel1公司传真)
        Me.FlowLayoutPanel2.Controls.Add(Me.LinkLabel1公司邮箱)
        Me.FlowLayoutPanel2.Controls.Add(Me.LinkLabel1公司网址)
        Me.FlowLayoutPanel2.Controls.Add(Me.LinkLabel1公司联系人)
        Me.FlowLayoutPanel2.Controls.Add(Me.LinkLabel1公司联系人手机)
        Me.FlowLayoutPanel2.Controls.Add(Me.LinkLabel1公司联系人QQ)
        Me.FlowLayoutPanel2.Controls.Add(Me.LinkLabel1公司地址)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(3, 17)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(122, 134)
        Me.FlowLayoutPanel2.TabIndex = 2
        '
        'LinkLabel1公司名称
        '
        Me.LinkLabel1公司名称.AutoSize = True
        Me.LinkLabel1公司名称.Location = New System.Drawing.Point(3, 3)
        Me.LinkLabel1公司名称.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1公司名称.Name = "LinkLabel1公司名称"
        Me.LinkLabel1公司名称.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1公司名称.TabIndex = 1
        Me.LinkLabel1公司名称.TabStop = True
        Me.LinkLabel1公司名称.Text = "公司名称"
        '
        'LinkLabel1公司拼音
        '
        Me.LinkLabel1公司拼音.AutoSize = True
        Me.LinkLabel1公司拼音.Location = New System.Drawing.Point(62, 3)
        Me.LinkLabel1公司拼音.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1公司拼音.Name = "LinkLabel1公司拼音"
        Me.LinkLabel1公司拼音.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1公司拼音.TabIndex = 1
        Me.LinkLabel1公司拼音.TabStop = True
        Me.LinkLabel1公司拼音.Text = "公司拼音"
        '
        'LinkLabel1公司电话
        '
        Me.LinkLabel1公司电话.AutoSize = True
        Me.LinkLabel1公司电话.Location = New System.Drawing.Point(3, 21)
        Me.LinkLabel1公司电话.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1公司电话.Name = "LinkLabel1公司电话"
        Me.LinkLabel1公司电话.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1公司电话.TabIndex = 1
        Me.LinkLabel1公司电话.TabStop = True
        Me.LinkLabel1公司电话.Text = "公司电话"
        '
        'LinkLabel1公司传真
        '
        Me.LinkLabel1公司传真.AutoSize = True
        Me.LinkLabel1公司传真.Location = New System.Drawing.Point(62, 21)
        Me.LinkLabel1公司传真.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1公司传真.Name = "LinkLabel1公司传真"
        Me.LinkLabel1公司传真.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1公司传真.TabIndex = 1
        Me.LinkLabel1公司传真.TabStop = True
        Me.LinkLabel1公司传真.Text = "公司传真"
        '
        'LinkLabel1公司邮箱
        '
        Me.LinkLabel1公司邮箱.AutoSize = True
        Me.LinkLabel1公司邮箱.Location = New System.Drawing.Point(3, 39)
        Me.LinkLabel1公司邮箱.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1公司邮箱.Name = "LinkLabel1公司邮箱"
        Me.LinkLabel1公司邮箱.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1公司邮箱.TabIndex = 1
        Me.LinkLabel1公司邮箱.TabStop = True
        Me.LinkLabel1公司邮箱.Text = "公司邮箱"
        '
        'LinkLabel1公司网址
        '
        Me.LinkLabel1公司网址.AutoSize = True
        Me.LinkLabel1公司网址.Location = New System.Drawing.Point(62, 39)
        Me.LinkLabel1公司网址.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1公司网址.Name = "LinkLabel1公司网址"
        Me.LinkLabel1公司网址.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1公司网址.TabIndex = 1
        Me.LinkLabel1公司网址.TabStop = True
        Me.LinkLabel1公司网址.Text = "公司网址"
        '
        'LinkLabel1公司联系人
        '
        Me.LinkLabel1公司联系人.AutoSize = True
        Me.LinkLabel1公司联系人.Location = New System.Drawing.Point(3, 57)
        Me.LinkLabel1公司联系人.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1公司联系人.Name = "LinkLabel1公司联系人"
        Me.LinkLabel1公司联系人.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel1公司联系人.TabIndex = 1
        Me.LinkLabel1公司联系人.TabStop = True
        Me.LinkLabel1公司联系人.Text = "公司联系人"
        '
        'LinkLabel1公司联系人手机
        '
        Me.LinkLabel1公司联系人手机.AutoSize = True
        Me.LinkLabel1公司联系人手机.Location = New System.Drawing.Point(3, 75)
        Me.LinkLabel1公司联系人手机.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1公司联系人手机.Name = "LinkLabel1公司联系人手机"
        Me.LinkLabel1公司联系人手机.Size = New System.Drawing.Size(89, 12)
        Me.LinkLabel1公司联系人手机.TabIndex = 1
        Me.LinkLabel1公司联系人手机.TabStop = True
        Me.LinkLabel1公司联系人手机.Text = "公司联系人手机"
        '
        'LinkLabel1公司联系人QQ
        '
        Me.LinkLabel1公司联系人QQ.AutoSize = True
        Me.LinkLabel1公司联系人QQ.Location = New System.Drawing.Point(3, 93)
        Me.LinkLabel1公司联系人QQ.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1公司联系人QQ.Name = "LinkLabel1公司联系人QQ"
        Me.LinkLabel1公司联系人QQ.Size = New System.Drawing.Size(77, 12)
        Me.LinkLabel1公司联系人QQ.TabIndex = 1
        Me.LinkLabel1公司联系人QQ.TabStop = True
        Me.LinkLabel1公司联系人QQ.Text = "公司联系人QQ"
        '
        'LinkLabel1公司地址
        '
        Me.LinkLabel1公司地址.AutoSize = True
        Me.LinkLabel1公司地址.Location = New System.Drawing.Point(3, 111)
        Me.LinkLabel1公司地址.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1公司地址.Name = "LinkLabel1公司地址"
        Me.LinkLabel1公司地址.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1公司地址.TabIndex = 1
        Me.LinkLabel1公司地址.TabStop = True
        Me.LinkLabel1公司地址.Text = "公司地址"
        '
        'GroupBox1常用标签中心
        '
        Me.GroupBox1常用标签中心.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1常用标签中心.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox1常用标签中心.Location = New System.Drawing.Point(-1, 2)
        Me.GroupBox1常用标签中心.Name = "GroupBox1常用标签中心"
        Me.GroupBox1常用标签中心.Size = New System.Drawing.Size(135, 190)
        Me.GroupBox1常用标签中心.TabIndex = 8
        Me.GroupBox1常用标签中心.TabStop = False
        Me.GroupBox1常用标签中心.Text = "常用标签中心："
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1空白标签)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1供货单位)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1购货单位)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1单据日期)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1单据号)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1订单编号)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1供应商)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1仓管员)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1送货数量)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1总额)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1进料人)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1备注)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1备注1)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1备注2)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1备注3)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1备注4)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1备注5)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1备注6)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1合同编号)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1项目名称)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 17)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(3)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(129, 170)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'LinkLabel1空白标签
        '
        Me.LinkLabel1空白标签.AutoSize = True
        Me.LinkLabel1空白标签.Location = New System.Drawing.Point(6, 6)
        Me.LinkLabel1空白标签.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1空白标签.Name = "LinkLabel1空白标签"
        Me.LinkLabel1空白标签.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1空白标签.TabIndex = 1
        Me.LinkLabel1空白标签.TabStop = True
        Me.LinkLabel1空白标签.Text = "空白标签"
        '
        'LinkLabel1供货单位
        '
        Me.LinkLabel1供货单位.AutoSize = True
        Me.LinkLabel1供货单位.Location = New System.Drawing.Point(65, 6)
        Me.LinkLabel1供货单位.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1供货单位.Name = "LinkLabel1供货单位"
        Me.LinkLabel1供货单位.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1供货单位.TabIndex = 0
        Me.LinkLabel1供货单位.TabStop = True
        Me.LinkLabel1供货单位.Text = "供货单位"
        '
        'LinkLabel1购货单位
        '
        Me.LinkLabel1购货单位.AutoSize = True
        Me.LinkLabel1购货单位.Location = New System.Drawing.Point(6, 24)
        Me.LinkLabel1购货单位.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1购货单位.Name = "LinkLabel1购货单位"
        Me.LinkLabel1购货单位.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1购货单位.TabIndex = 0
        Me.LinkLabel1购货单位.TabStop = True
        Me.LinkLabel1购货单位.Text = "购货单位"
        '
        'LinkLabel1单据日期
        '
        Me.LinkLabel1单据日期.AutoSize = True
        Me.LinkLabel1单据日期.Location = New System.Drawing.Point(65, 24)
        Me.LinkLabel1单据日期.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1单据日期.Name = "LinkLabel1单据日期"
        Me.LinkLabel1单据日期.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1单据日期.TabIndex = 0
        Me.LinkLabel1单据日期.TabStop = True
        Me.LinkLabel1单据日期.Text = "单据日期"
        '
        'LinkLabel1单据号
        '
        Me.LinkLabel1单据号.AutoSize = True
        Me.LinkLabel1单据号.Location = New System.Drawing.Point(6, 42)
        Me.LinkLabel1单据号.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1单据号.Name = "LinkLabel1单据号"
        Me.LinkLabel1单据号.Size = New System.Drawing.Size(41, 12)
        Me.LinkLabel1单据号.TabIndex = 0
        Me.LinkLabel1单据号.TabStop = True
        Me.LinkLabel1单据号.Text = "单据号"
        '
        'LinkLabel1订单编号
        '
        Me.LinkLabel1订单编号.AutoSize = True
        Me.LinkLabel1订单编号.Location = New System.Drawing.Point(53, 42)
        Me.LinkLabel1订单编号.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1订单编号.Name = "LinkLabel1订单编号"
        Me.LinkLabel1订单编号.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1订单编号.TabIndex = 0
        Me.LinkLabel1订单编号.TabStop = True
        Me.LinkLabel1订单编号.Text = "订单编号"
        '
        'LinkLabel1供应商
        '
        Me.LinkLabel1供应商.AutoSize = True
        Me.LinkLabel1供应商.Location = New System.Drawing.Point(6, 60)
        Me.LinkLabel1供应商.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1供应商.Name = "LinkLabel1供应商"
        Me.LinkLabel1供应商.Size = New System.Drawing.Size(41, 12)
        Me.LinkLabel1供应商.TabIndex = 0
        Me.LinkLabel1供应商.TabStop = True
        Me.LinkLabel1供应商.Text = "供应商"
        '
        'LinkLabel1仓管员
        '
        Me.LinkLabel1仓管员.AutoSize = True
        Me.LinkLabel1仓管员.Location = New System.Drawing.Point(53, 60)
        Me.LinkLabel1仓管员.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1仓管员.Name = "LinkLabel1仓管员"
        Me.LinkLabel1仓管员.Size = New System.Drawing.Size(41, 12)
        Me.LinkLabel1仓管员.TabIndex = 0
        Me.LinkLabel1仓管员.TabStop = True
        Me.LinkLabel1仓管员.Text = "仓管员"
        '
        'LinkLabel1送货数量
        '
        Me.LinkLabel1送货数量.AutoSize = True
        Me.LinkLabel1送货数量.Location = New System.Drawing.Point(6, 78)
        Me.LinkLabel1送货数量.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1送货数量.Name = "LinkLabel1送货数量"
        Me.LinkLabel1送货数量.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1送货数量.TabIndex = 0
        Me.LinkLabel1送货数量.TabStop = True
        Me.LinkLabel1送货数量.Text = "送货数量"
        '
        'LinkLabel1总额
        '
        Me.LinkLabel1总额.AutoSize = True
        Me.LinkLabel1总额.Location = New System.Drawing.Point(65, 78)
        Me.LinkLabel1总额.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1总额.Name = "LinkLabel1总额"
        Me.LinkLabel1总额.Size = New System.Drawing.Size(29, 12)
        Me.LinkLabel1总额.TabIndex = 0
        Me.LinkLabel1总额.TabStop = True
        Me.LinkLabel1总额.Text = "总额"
        '
        'LinkLabel1进料人
        '
        Me.LinkLabel1进料人.AutoSize = True
        Me.LinkLabel1进料人.Location = New System.Drawing.Point(6, 96)
        Me.LinkLabel1进料人.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1进料人.Name = "LinkLabel1进料人"
        Me.LinkLabel1进料人.Size = New System.Drawing.Size(41, 12)
        Me.LinkLabel1进料人.TabIndex = 0
        Me.LinkLabel1进料人.TabStop = True
        Me.LinkLabel1进料人.Text = "进料人"
        '
        'LinkLabel1备注
        '
        Me.LinkLabel1备注.AutoSize = True
        Me.LinkLabel1备注.Location = New System.Drawing.Point(53, 96)
        Me.LinkLabel1备注.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1备注.Name = "LinkLabel1备注"
        Me.LinkLabel1备注.Size = New System.Drawing.Size(29, 12)
        Me.LinkLabel1备注.TabIndex = 0
        Me.LinkLabel1备注.TabStop = True
        Me.LinkLabel1备注.Text = "备注"
        '
        'LinkLabel1备注1
        '
        Me.LinkLabel1备注1.AutoSize = True
        Me.LinkLabel1备注1.Location = New System.Drawing.Point(88, 96)
        Me.LinkLabel1备注1.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1备注1.Name = "LinkLabel1备注1"
        Me.LinkLabel1备注1.Size = New System.Drawing.Size(35, 12)
        Me.LinkLabel1备注1.TabIndex = 0
        Me.LinkLabel1备注1.TabStop = True
        Me.LinkLabel1备注1.Text = "备注1"
        '
        'LinkLabel1备注2
        '
        Me.LinkLabel1备注2.AutoSize = True
        Me.LinkLabel1备注2.Location = New System.Drawing.Point(6, 114)
        Me.LinkLabel1备注2.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1备注2.Name = "LinkLabel1备注2"
        Me.LinkLabel1备注2.Size = New System.Drawing.Size(35, 12)
        Me.LinkLabel1备注2.TabIndex = 0
        Me.LinkLabel1备注2.TabStop = True
        Me.LinkLabel1备注2.Text = "备注2"
        '
        'LinkLabel1备注3
        '
        Me.LinkLabel1备注3.AutoSize = True
        Me.LinkLabel1备注3.Location = New System.Drawing.Point(47, 114)
        Me.LinkLabel1备注3.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1备注3.Name = "LinkLabel1备注3"
        Me.LinkLabel1备注3.Size = New System.Drawing.Size(35, 12)
        Me.LinkLabel1备注3.TabIndex = 0
        Me.LinkLabel1备注3.TabStop = True
        Me.LinkLabel1备注3.Text = "备注3"
        '
        'LinkLabel1备注4
        '
        Me.LinkLabel1备注4.AutoSize = True
        Me.LinkLabel1备注4.Location = New System.Drawing.Point(88, 114)
        Me.LinkLabel1备注4.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1备注4.Name = "LinkLabel1备注4"
        Me.LinkLabel1备注4.Size = New System.Drawing.Size(35, 12)
        Me.LinkLabel1备注4.TabIndex = 0
        Me.LinkLabel1备注4.TabStop = True
        Me.LinkLabel1备注4.Text = "备注4"
        '
        'LinkLabel1备注5
        '
        Me.LinkLabel1备注5.AutoSize = True
        Me.LinkLabel1备注5.Location = New System.Drawing.Point(6, 132)
        Me.LinkLabel1备注5.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1备注5.Name = "LinkLabel1备注5"
        Me.LinkLabel1备注5.Size = New System.Drawing.Size(35, 12)
        Me.LinkLabel1备注5.TabIndex = 0
        Me.LinkLabel1备注5.TabStop = True
        Me.LinkLabel1备注5.Text = "备注5"
        '
        'LinkLabel1备注6
        '
        Me.LinkLabel1备注6.AutoSize = True
        Me.LinkLabel1备注6.Location = New System.Drawing.Point(47, 132)
        Me.LinkLabel1备注6.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1备注6.Name = "LinkLabel1备注6"
        Me.LinkLabel1备注6.Size = New System.Drawing.Size(35, 12)
        Me.LinkLabel1备注6.TabIndex = 0
        Me.LinkLabel1备注6.TabStop = True
        Me.LinkLabel1备注6.Text = "备注6"
        '
        'LinkLabel1合同编号
        '
        Me.LinkLabel1合同编号.AutoSize = True
        Me.LinkLabel1合同编号.Location = New System.Drawing.Point(6, 150)
        Me.LinkLabel1合同编号.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1合同编号.Name = "LinkLabel1合同编号"
        Me.LinkLabel1合同编号.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1合同编号.TabIndex = 0
        Me.LinkLabel1合同编号.TabStop = True
        Me.LinkLabel1合同编号.Text = "合同编号"
        '
        'LinkLabel1项目名称
        '
        Me.LinkLabel1项目名称.AutoSize = True
        Me.LinkLabel1项目名称.Location = New System.Drawing.Point(65, 150)
        Me.LinkLabel1项目名称.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1项目名称.Name = "LinkLabel1项目名称"
        Me.LinkLabel1项目名称.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1项目名称.TabIndex = 0
        Me.LinkLabel1项目名称.TabStop = True
        Me.LinkLabel1项目名称.Text = "项目名称"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackgroundImage = My.Resources.Resources.lwp_textures_16_
        Me.Panel3.Controls.Add(Me.CheckBox直接打印)
        Me.Panel3.Controls.Add(Me.Button1编辑模板)
        Me.Panel3.Controls.Add(Me.Button1开始打印)
        Me.Panel3.Controls.Add(Me.Button1打印预览)
        Me.Panel3.Controls.Add(Me.Button1保存模板)
        Me.Panel3.Location = New System.Drawing.Point(0, 519)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(901, 50)
        Me.Panel3.TabIndex = 7
        '
        'CheckBox直接打印
        '
        Me.CheckBox直接打印.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox直接打印.AutoSize = True
        Me.CheckBox直接打印.Location = New System.Drawing.Point(665, 4)
        Me.CheckBox直接打印.Name = "CheckBox直接打印"
        Me.CheckBox直接打印.Size = New System.Drawing.Size(174, 16)
        Me.CheckBox直接打印.TabIndex = 9
        Me.CheckBox直接打印.Text = "连续打印：不发出声音"
        Me.CheckBox直接打印.UseVisualStyleBackColor = True
        '
        'Button1编辑模板
        '
        Me.Button1编辑模板.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1编辑模板.BackgroundImage = My.Resources.Resources.ButtonBackground1
        Me.Button1编辑模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1编辑模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1编辑模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1编辑模板.Image = My.Resources.Resources.Settings16
        Me.Button1编辑模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1编辑模板.Location = New System.Drawing.Point(101, 4)
        Me.Button1编辑模板.Name = "Button1编辑模板"
        Me.Button1编辑模板.Size = New System.Drawing.Size(136, 42)
        Me.Button1编辑模板.TabIndex = 8
        Me.Button1编辑模板.Text = "编辑模板"
        Me.Button1编辑模板.UseVisualStyleBackColor = True
        '
        'Button1开始打印
        '
        Me.Button1开始打印.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1开始打印.BackgroundImage = My.Resources.Resources.ButtonBackground2
        Me.Button1开始打印.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始打印.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1开始打印.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1开始打印.Image = My.Resources.Resources.Print216
        Me.Button1开始打印.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1开始打印.Location = New System.Drawing.Point(512, 4)
        Me.Button1开始打印.Name = "Button1开始打印"
        Me.Button1开始打印.Size = New System.Drawing.Size(136, 42)
        Me.Button1开始打印.TabIndex = 7
        Me.Button1开始打印.Text = "开始打印"
        Me.Button1开始打印.UseVisualStyleBackColor = True
        '
        'Button1打印预览
        '
        Me.Button1打印预览.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1打印预览.BackgroundImage = My.Resources.Resources.ButtonBackground2
        Me.Button1打印预览.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1打印预览.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1打印预览.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1打印预览.Image = My.Resources.Resources.PrintPreview
        Me.Button1打印预览.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1打印预览.Location = New System.Drawing.Point(375, 4)
        Me.Button1打印预览.Name = "Button1打印预览"
        Me.Button1打印预览.Size = New System.Drawing.Size(136, 42)
        Me.Button1打印预览.TabIndex = 6
        Me.Button1打印预览.Text = "打印预览"
        Me.Button1打印预览.UseVisualStyleBackColor = True
        '
        'Button1保存模板
        '
        Me.Button1保存模板.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1保存模板.BackgroundImage = My.Resources.Resources.ButtonBackground3
        Me.Button1保存模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1保存模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1保存模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1保存模板.Image = My.Resources.Resources.Save
        Me.Button1保存模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1保存模板.Location = New System.Drawing.Point(238, 4)
        Me.Button1保存模板.Name = "Button1保存模板"
        Me.Button1保存模板.Size = New System.Drawing.Size(136, 42)
        Me.Button1保存模板.TabIndex = 5
        Me.Button1保存模板.Text = "保存模板"
        Me.Button1保存模板.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.Panel档)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.AxGRDesigner1)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(898, 514)
        Me.Panel2.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(563, 489)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(332, 21)
        Me.Panel4.TabIndex = 5
        '
        'AxGRDesigner1
        '
        Me.AxGRDesigner1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxGRDesigner1.Enabled = True
        Me.AxGRDesigner1.Location = New System.Drawing.Point(0, 0)
        Me.AxGRDesigner1.Name = "AxGRDesigner1"
        Me.AxGRDesigner1.OcxState = CType(resources.GetObject("AxGRDesigner1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGRDesigner1.Size = New System.Drawing.Size(898, 514)
        Me.AxGRDesigner1.TabIndex = 0
        '
        'Panel档
        '
        Me.Panel档.BackColor = System.Drawing.Color.White
        Me.Panel档.Location = New System.Drawing.Point(327, 220)
        Me.Panel档.Name = "Panel档"
        Me.Panel档.Size = New System.Drawing.Size(200, 29)
        Me.Panel档.TabIndex = 6
        '
        'Form_快递单打印
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1045, 572)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form_快递单打印"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "快递单打印"
        Me.Panel1.ResumeLayout(False)
        Me.Panel5右边.ResumeLayout(False)
        Me.GroupBox1收件人标签.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel3.PerformLayout()
        Me.GroupBox1发件公司标签.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.GroupBox1常用标签中心.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents AxGRDesigner1 As AxgrdesLib.AxGRDesigner
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button1编辑模板 As System.Windows.Forms.Button
    Friend WithEvents Button1开始打印 As System.Windows.Forms.Button
    Friend WithEvents Button1打印预览 As System.Windows.Forms.Button
    Friend WithEvents Button1保存模板 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox直接打印 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1常用标签中心 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel1供货单位 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1购货单位 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1单据日期 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1单据号 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1订单编号 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1供应商 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1仓管员 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1送货数量 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1总额 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1进料人 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1合同编号 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1项目名称 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1备注6 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1备注5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1备注4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1备注3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1备注2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1备注1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1备注 As System.Windows.Forms.LinkLabel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel5右边 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1发件公司标签 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel1公司名称 As System.Windows.Forms.LinkLabel
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LinkLabel1公司拼音 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1公司电话 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1公司传真 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1公司邮箱 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1公司网址 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1公司联系人 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1公司联系人手机 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1公司联系人QQ As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1公司地址 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox1收件人标签 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LinkLabel1收件人_公司名称 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1收件人姓名 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1收件人_收件人手机 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1收件人_收件人电话 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1收件人_收件人传真 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1收件人_收件人QQ As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1收件人_收件人邮箱 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1收件人_收件公司网址 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1收件人_收件公司工厂地 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1收件人_收件公司门面地址 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1空白标签 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel档 As System.Windows.Forms.Panel
End Class
