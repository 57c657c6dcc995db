<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_批量导入出入库商品信息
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
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1自定义6 = New System.Windows.Forms.Label()
        Me.Label1自定义5 = New System.Windows.Forms.Label()
        Me.Label1自定义4 = New System.Windows.Forms.Label()
        Me.Label1自定义3 = New System.Windows.Forms.Label()
        Me.Label1自定义2 = New System.Windows.Forms.Label()
        Me.Label1自定义1 = New System.Windows.Forms.Label()
        Me.Label1规格 = New System.Windows.Forms.Label()
        Me.Label1商品编码 = New System.Windows.Forms.Label()
        Me.ComboBox1自定义6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1自定义5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1自定义4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1自定义3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1自定义2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1自定义1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1规格 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1商品编码 = New System.Windows.Forms.ComboBox()
        Me.Label1单位 = New System.Windows.Forms.Label()
        Me.Label1商品名称 = New System.Windows.Forms.Label()
        Me.ComboBox1单位 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1商品名称 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1条码 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1出库价 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1入库价 = New System.Windows.Forms.ComboBox()
        Me.Label1条码 = New System.Windows.Forms.Label()
        Me.Label1出库价 = New System.Windows.Forms.Label()
        Me.ComboBox1备注 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1单价 = New System.Windows.Forms.ComboBox()
        Me.Label1备注 = New System.Windows.Forms.Label()
        Me.ComboBox1助记码 = New System.Windows.Forms.ComboBox()
        Me.Label1单价 = New System.Windows.Forms.Label()
        Me.Label1入库价 = New System.Windows.Forms.Label()
        Me.Label1助记码 = New System.Windows.Forms.Label()
        Me.CheckBox1第一行为标题 = New System.Windows.Forms.CheckBox()
        Me.Button1重新读取 = New System.Windows.Forms.Button()
        Me.ComboBox1表名 = New System.Windows.Forms.ComboBox()
        Me.Label1表名 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Button1确定导入 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1雷达效果 = New System.Windows.Forms.PictureBox()
        Me.DataGridView2批量导入 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.删除选中ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1数量 = New System.Windows.Forms.ComboBox()
        Me.Label1数量 = New System.Windows.Forms.Label()
        Me.ComboBox1商品ID = New System.Windows.Forms.ComboBox()
        Me.Label1商品ID = New System.Windows.Forms.Label()
        Me.Button1选择Excel文件 = New System.Windows.Forms.Button()
        Me.TextBox1Excel地址 = New System.Windows.Forms.TextBox()
        Me.Label11111 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ComboBox1条件前 = New System.Windows.Forms.ComboBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1雷达效果, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2批量导入, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.CheckBox1第一行为标题)
        Me.Panel1.Controls.Add(Me.Button1重新读取)
        Me.Panel1.Controls.Add(Me.ComboBox1表名)
        Me.Panel1.Controls.Add(Me.Label1表名)
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Controls.Add(Me.Button1确定导入)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Button1选择Excel文件)
        Me.Panel1.Controls.Add(Me.TextBox1Excel地址)
        Me.Panel1.Controls.Add(Me.Label11111)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1208, 608)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.Label1自定义6)
        Me.Panel2.Controls.Add(Me.Label1自定义5)
        Me.Panel2.Controls.Add(Me.Label1自定义4)
        Me.Panel2.Controls.Add(Me.Label1自定义3)
        Me.Panel2.Controls.Add(Me.Label1自定义2)
        Me.Panel2.Controls.Add(Me.Label1自定义1)
        Me.Panel2.Controls.Add(Me.Label1规格)
        Me.Panel2.Controls.Add(Me.Label1商品编码)
        Me.Panel2.Controls.Add(Me.ComboBox1自定义6)
        Me.Panel2.Controls.Add(Me.ComboBox1自定义5)
        Me.Panel2.Controls.Add(Me.ComboBox1自定义4)
        Me.Panel2.Controls.Add(Me.ComboBox1自定义3)
        Me.Panel2.Controls.Add(Me.ComboBox1自定义2)
        Me.Panel2.Controls.Add(Me.ComboBox1自定义1)
        Me.Panel2.Controls.Add(Me.ComboBox1规格)
        Me.Panel2.Controls.Add(Me.ComboBox1商品编码)
        Me.Panel2.Controls.Add(Me.Label1单位)
        Me.Panel2.Controls.Add(Me.Label1商品名称)
        Me.Panel2.Controls.Add(Me.ComboBox1单位)
        Me.Panel2.Controls.Add(Me.ComboBox1商品名称)
        Me.Panel2.Controls.Add(Me.ComboBox1条码)
        Me.Panel2.Controls.Add(Me.ComboBox1出库价)
        Me.Panel2.Controls.Add(Me.ComboBox1入库价)
        Me.Panel2.Controls.Add(Me.Label1条码)
        Me.Panel2.Controls.Add(Me.Label1出库价)
        Me.Panel2.Controls.Add(Me.ComboBox1备注)
        Me.Panel2.Controls.Add(Me.ComboBox1单价)
        Me.Panel2.Controls.Add(Me.Label1备注)
        Me.Panel2.Controls.Add(Me.ComboBox1助记码)
        Me.Panel2.Controls.Add(Me.Label1单价)
        Me.Panel2.Controls.Add(Me.Label1入库价)
        Me.Panel2.Controls.Add(Me.Label1助记码)
        Me.Panel2.Location = New System.Drawing.Point(968, 11)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1172, 93)
        Me.Panel2.TabIndex = 6
        Me.Panel2.Visible = False
        '
        'Label1自定义6
        '
        Me.Label1自定义6.AutoSize = True
        Me.Label1自定义6.Location = New System.Drawing.Point(971, 67)
        Me.Label1自定义6.Name = "Label1自定义6"
        Me.Label1自定义6.Size = New System.Drawing.Size(59, 12)
        Me.Label1自定义6.TabIndex = 0
        Me.Label1自定义6.Text = "自定义6："
        Me.Label1自定义6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1自定义5
        '
        Me.Label1自定义5.AutoSize = True
        Me.Label1自定义5.Location = New System.Drawing.Point(782, 67)
        Me.Label1自定义5.Name = "Label1自定义5"
        Me.Label1自定义5.Size = New System.Drawing.Size(59, 12)
        Me.Label1自定义5.TabIndex = 0
        Me.Label1自定义5.Text = "自定义5："
        Me.Label1自定义5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1自定义4
        '
        Me.Label1自定义4.AutoSize = True
        Me.Label1自定义4.Location = New System.Drawing.Point(592, 67)
        Me.Label1自定义4.Name = "Label1自定义4"
        Me.Label1自定义4.Size = New System.Drawing.Size(59, 12)
        Me.Label1自定义4.TabIndex = 0
        Me.Label1自定义4.Text = "自定义4："
        Me.Label1自定义4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1自定义3
        '
        Me.Label1自定义3.AutoSize = True
        Me.Label1自定义3.Location = New System.Drawing.Point(402, 67)
        Me.Label1自定义3.Name = "Label1自定义3"
        Me.Label1自定义3.Size = New System.Drawing.Size(59, 12)
        Me.Label1自定义3.TabIndex = 0
        Me.Label1自定义3.Text = "自定义3："
        Me.Label1自定义3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1自定义2
        '
        Me.Label1自定义2.AutoSize = True
        Me.Label1自定义2.Location = New System.Drawing.Point(214, 67)
        Me.Label1自定义2.Name = "Label1自定义2"
        Me.Label1自定义2.Size = New System.Drawing.Size(59, 12)
        Me.Label1自定义2.TabIndex = 0
        Me.Label1自定义2.Text = "自定义2："
        Me.Label1自定义2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1自定义1
        '
        Me.Label1自定义1.AutoSize = True
        Me.Label1自定义1.Location = New System.Drawing.Point(18, 67)
        Me.Label1自定义1.Name = "Label1自定义1"
        Me.Label1自定义1.Size = New System.Drawing.Size(59, 12)
        Me.Label1自定义1.TabIndex = 0
        Me.Label1自定义1.Text = "自定义1："
        Me.Label1自定义1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1规格
        '
        Me.Label1规格.AutoSize = True
        Me.Label1规格.Location = New System.Drawing.Point(36, 38)
        Me.Label1规格.Name = "Label1规格"
        Me.Label1规格.Size = New System.Drawing.Size(41, 12)
        Me.Label1规格.TabIndex = 0
        Me.Label1规格.Text = "规格："
        '
        'Label1商品编码
        '
        Me.Label1商品编码.AutoSize = True
        Me.Label1商品编码.Location = New System.Drawing.Point(12, 13)
        Me.Label1商品编码.Name = "Label1商品编码"
        Me.Label1商品编码.Size = New System.Drawing.Size(65, 12)
        Me.Label1商品编码.TabIndex = 0
        Me.Label1商品编码.Text = "商品编码："
        '
        'ComboBox1自定义6
        '
        Me.ComboBox1自定义6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1自定义6.FormattingEnabled = True
        Me.ComboBox1自定义6.Location = New System.Drawing.Point(1032, 63)
        Me.ComboBox1自定义6.Name = "ComboBox1自定义6"
        Me.ComboBox1自定义6.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1自定义6.TabIndex = 1
        '
        'ComboBox1自定义5
        '
        Me.ComboBox1自定义5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1自定义5.FormattingEnabled = True
        Me.ComboBox1自定义5.Location = New System.Drawing.Point(842, 63)
        Me.ComboBox1自定义5.Name = "ComboBox1自定义5"
        Me.ComboBox1自定义5.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1自定义5.TabIndex = 1
        '
        'ComboBox1自定义4
        '
        Me.ComboBox1自定义4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1自定义4.FormattingEnabled = True
        Me.ComboBox1自定义4.Location = New System.Drawing.Point(652, 63)
        Me.ComboBox1自定义4.Name = "ComboBox1自定义4"
        Me.ComboBox1自定义4.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1自定义4.TabIndex = 1
        '
        'ComboBox1自定义3
        '
        Me.ComboBox1自定义3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1自定义3.FormattingEnabled = True
        Me.ComboBox1自定义3.Location = New System.Drawing.Point(462, 63)
        Me.ComboBox1自定义3.Name = "ComboBox1自定义3"
        Me.ComboBox1自定义3.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1自定义3.TabIndex = 1
        '
        'ComboBox1自定义2
        '
        Me.ComboBox1自定义2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1自定义2.FormattingEnabled = True
        Me.ComboBox1自定义2.Location = New System.Drawing.Point(277, 63)
        Me.ComboBox1自定义2.Name = "ComboBox1自定义2"
        Me.ComboBox1自定义2.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1自定义2.TabIndex = 1
        '
        'ComboBox1自定义1
        '
        Me.ComboBox1自定义1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1自定义1.FormattingEnabled = True
        Me.ComboBox1自定义1.Location = New System.Drawing.Point(82, 63)
        Me.ComboBox1自定义1.Name = "ComboBox1自定义1"
        Me.ComboBox1自定义1.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1自定义1.TabIndex = 1
        '
        'ComboBox1规格
        '
        Me.ComboBox1规格.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1规格.FormattingEnabled = True
        Me.ComboBox1规格.Location = New System.Drawing.Point(82, 35)
        Me.ComboBox1规格.Name = "ComboBox1规格"
        Me.ComboBox1规格.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1规格.TabIndex = 1
        '
        'ComboBox1商品编码
        '
        Me.ComboBox1商品编码.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1商品编码.FormattingEnabled = True
        Me.ComboBox1商品编码.Location = New System.Drawing.Point(82, 9)
        Me.ComboBox1商品编码.Name = "ComboBox1商品编码"
        Me.ComboBox1商品编码.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1商品编码.TabIndex = 1
        '
        'Label1单位
        '
        Me.Label1单位.AutoSize = True
        Me.Label1单位.Location = New System.Drawing.Point(232, 38)
        Me.Label1单位.Name = "Label1单位"
        Me.Label1单位.Size = New System.Drawing.Size(41, 12)
        Me.Label1单位.TabIndex = 0
        Me.Label1单位.Text = "单位："
        '
        'Label1商品名称
        '
        Me.Label1商品名称.AutoSize = True
        Me.Label1商品名称.Location = New System.Drawing.Point(208, 13)
        Me.Label1商品名称.Name = "Label1商品名称"
        Me.Label1商品名称.Size = New System.Drawing.Size(65, 12)
        Me.Label1商品名称.TabIndex = 0
        Me.Label1商品名称.Text = "商品名称："
        '
        'ComboBox1单位
        '
        Me.ComboBox1单位.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1单位.FormattingEnabled = True
        Me.ComboBox1单位.Location = New System.Drawing.Point(277, 35)
        Me.ComboBox1单位.Name = "ComboBox1单位"
        Me.ComboBox1单位.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1单位.TabIndex = 1
        '
        'ComboBox1商品名称
        '
        Me.ComboBox1商品名称.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1商品名称.FormattingEnabled = True
        Me.ComboBox1商品名称.Location = New System.Drawing.Point(277, 9)
        Me.ComboBox1商品名称.Name = "ComboBox1商品名称"
        Me.ComboBox1商品名称.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1商品名称.TabIndex = 1
        '
        'ComboBox1条码
        '
        Me.ComboBox1条码.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1条码.FormattingEnabled = True
        Me.ComboBox1条码.Location = New System.Drawing.Point(1032, 9)
        Me.ComboBox1条码.Name = "ComboBox1条码"
        Me.ComboBox1条码.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1条码.TabIndex = 1
        '
        'ComboBox1出库价
        '
        Me.ComboBox1出库价.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1出库价.FormattingEnabled = True
        Me.ComboBox1出库价.Location = New System.Drawing.Point(842, 9)
        Me.ComboBox1出库价.Name = "ComboBox1出库价"
        Me.ComboBox1出库价.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1出库价.TabIndex = 1
        '
        'ComboBox1入库价
        '
        Me.ComboBox1入库价.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1入库价.FormattingEnabled = True
        Me.ComboBox1入库价.Location = New System.Drawing.Point(652, 9)
        Me.ComboBox1入库价.Name = "ComboBox1入库价"
        Me.ComboBox1入库价.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1入库价.TabIndex = 1
        '
        'Label1条码
        '
        Me.Label1条码.AutoSize = True
        Me.Label1条码.Location = New System.Drawing.Point(989, 13)
        Me.Label1条码.Name = "Label1条码"
        Me.Label1条码.Size = New System.Drawing.Size(41, 12)
        Me.Label1条码.TabIndex = 0
        Me.Label1条码.Text = "条码："
        '
        'Label1出库价
        '
        Me.Label1出库价.AutoSize = True
        Me.Label1出库价.Location = New System.Drawing.Point(788, 13)
        Me.Label1出库价.Name = "Label1出库价"
        Me.Label1出库价.Size = New System.Drawing.Size(53, 12)
        Me.Label1出库价.TabIndex = 0
        Me.Label1出库价.Text = "出库价："
        '
        'ComboBox1备注
        '
        Me.ComboBox1备注.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1备注.FormattingEnabled = True
        Me.ComboBox1备注.Location = New System.Drawing.Point(652, 35)
        Me.ComboBox1备注.Name = "ComboBox1备注"
        Me.ComboBox1备注.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1备注.TabIndex = 1
        '
        'ComboBox1单价
        '
        Me.ComboBox1单价.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1单价.FormattingEnabled = True
        Me.ComboBox1单价.Location = New System.Drawing.Point(462, 35)
        Me.ComboBox1单价.Name = "ComboBox1单价"
        Me.ComboBox1单价.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1单价.TabIndex = 1
        '
        'Label1备注
        '
        Me.Label1备注.AutoSize = True
        Me.Label1备注.Location = New System.Drawing.Point(610, 38)
        Me.Label1备注.Name = "Label1备注"
        Me.Label1备注.Size = New System.Drawing.Size(41, 12)
        Me.Label1备注.TabIndex = 0
        Me.Label1备注.Text = "备注："
        '
        'ComboBox1助记码
        '
        Me.ComboBox1助记码.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1助记码.FormattingEnabled = True
        Me.ComboBox1助记码.Location = New System.Drawing.Point(462, 9)
        Me.ComboBox1助记码.Name = "ComboBox1助记码"
        Me.ComboBox1助记码.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1助记码.TabIndex = 1
        '
        'Label1单价
        '
        Me.Label1单价.AutoSize = True
        Me.Label1单价.Location = New System.Drawing.Point(420, 38)
        Me.Label1单价.Name = "Label1单价"
        Me.Label1单价.Size = New System.Drawing.Size(41, 12)
        Me.Label1单价.TabIndex = 0
        Me.Label1单价.Text = "单价："
        '
        'Label1入库价
        '
        Me.Label1入库价.AutoSize = True
        Me.Label1入库价.Location = New System.Drawing.Point(598, 13)
        Me.Label1入库价.Name = "Label1入库价"
        Me.Label1入库价.Size = New System.Drawing.Size(53, 12)
        Me.Label1入库价.TabIndex = 0
        Me.Label1入库价.Text = "入库价："
        '
        'Label1助记码
        '
        Me.Label1助记码.AutoSize = True
        Me.Label1助记码.Location = New System.Drawing.Point(408, 13)
        Me.Label1助记码.Name = "Label1助记码"
        Me.Label1助记码.Size = New System.Drawing.Size(53, 12)
        Me.Label1助记码.TabIndex = 0
        Me.Label1助记码.Text = "助记码："
        '
        'CheckBox1第一行为标题
        '
        Me.CheckBox1第一行为标题.AutoSize = True
        Me.CheckBox1第一行为标题.Location = New System.Drawing.Point(410, 45)
        Me.CheckBox1第一行为标题.Name = "CheckBox1第一行为标题"
        Me.CheckBox1第一行为标题.Size = New System.Drawing.Size(162, 16)
        Me.CheckBox1第一行为标题.TabIndex = 15
        Me.CheckBox1第一行为标题.Text = "第一行为标题（字段行）"
        Me.CheckBox1第一行为标题.UseVisualStyleBackColor = True
        '
        'Button1重新读取
        '
        Me.Button1重新读取.BackgroundImage = Global.norrivan.My.Resources.Resources.白色交易按钮
        Me.Button1重新读取.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1重新读取.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1重新读取.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1重新读取.Location = New System.Drawing.Point(281, 40)
        Me.Button1重新读取.Name = "Button1重新读取"
        Me.Button1重新读取.Size = New System.Drawing.Size(106, 23)
        Me.Button1重新读取.TabIndex = 14
        Me.Button1重新读取.Text = "重新读取"
        Me.Button1重新读取.UseVisualStyleBackColor = True
        '
        'ComboBox1表名
        '
        Me.ComboBox1表名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1表名.FormattingEnabled = True
        Me.ComboBox1表名.Location = New System.Drawing.Point(77, 41)
        Me.ComboBox1表名.Name = "ComboBox1表名"
        Me.ComboBox1表名.Size = New System.Drawing.Size(198, 20)
        Me.ComboBox1表名.TabIndex = 8
        '
        'Label1表名
        '
        Me.Label1表名.AutoSize = True
        Me.Label1表名.Location = New System.Drawing.Point(36, 44)
        Me.Label1表名.Name = "Label1表名"
        Me.Label1表名.Size = New System.Drawing.Size(35, 12)
        Me.Label1表名.TabIndex = 7
        Me.Label1表名.Text = "表名："
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 527)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(1181, 16)
        Me.ProgressBar1.TabIndex = 6
        '
        'Button1确定导入
        '
        Me.Button1确定导入.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1确定导入.BackgroundImage = Global.norrivan.My.Resources.Resources.橙色按扭
        Me.Button1确定导入.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定导入.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定导入.ForeColor = System.Drawing.Color.White
        Me.Button1确定导入.Location = New System.Drawing.Point(512, 547)
        Me.Button1确定导入.Name = "Button1确定导入"
        Me.Button1确定导入.Size = New System.Drawing.Size(184, 53)
        Me.Button1确定导入.TabIndex = 5
        Me.Button1确定导入.Text = "确定导入"
        Me.Button1确定导入.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.PictureBox1雷达效果)
        Me.GroupBox2.Controls.Add(Me.DataGridView2批量导入)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 125)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1184, 399)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "数据行"
        '
        'PictureBox1雷达效果
        '
        Me.PictureBox1雷达效果.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1雷达效果.Image = Global.norrivan.My.Resources.Resources.雷达效果
        Me.PictureBox1雷达效果.Location = New System.Drawing.Point(563, 76)
        Me.PictureBox1雷达效果.Name = "PictureBox1雷达效果"
        Me.PictureBox1雷达效果.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1雷达效果.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1雷达效果.TabIndex = 6
        Me.PictureBox1雷达效果.TabStop = False
        Me.PictureBox1雷达效果.Visible = False
        '
        'DataGridView2批量导入
        '
        Me.DataGridView2批量导入.AllowUserToAddRows = False
        Me.DataGridView2批量导入.AllowUserToDeleteRows = False
        Me.DataGridView2批量导入.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2批量导入.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2批量导入.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView2批量导入.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2批量导入.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView2批量导入.Name = "DataGridView2批量导入"
        Me.DataGridView2批量导入.ReadOnly = True
        Me.DataGridView2批量导入.RowTemplate.Height = 23
        Me.DataGridView2批量导入.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2批量导入.Size = New System.Drawing.Size(1178, 379)
        Me.DataGridView2批量导入.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.删除选中ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(181, 26)
        '
        '删除选中ToolStripMenuItem
        '
        Me.删除选中ToolStripMenuItem.Name = "删除选中ToolStripMenuItem"
        Me.删除选中ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.删除选中ToolStripMenuItem.Text = "删除选中"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ComboBox1条件前)
        Me.GroupBox1.Controls.Add(Me.ComboBox1数量)
        Me.GroupBox1.Controls.Add(Me.Label1数量)
        Me.GroupBox1.Controls.Add(Me.ComboBox1商品ID)
        Me.GroupBox1.Controls.Add(Me.Label1商品ID)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1184, 49)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "字段行(参数)"
        '
        'ComboBox1数量
        '
        Me.ComboBox1数量.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1数量.FormattingEnabled = True
        Me.ComboBox1数量.Location = New System.Drawing.Point(326, 18)
        Me.ComboBox1数量.Name = "ComboBox1数量"
        Me.ComboBox1数量.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1数量.TabIndex = 5
        '
        'Label1数量
        '
        Me.Label1数量.AutoSize = True
        Me.Label1数量.Location = New System.Drawing.Point(249, 21)
        Me.Label1数量.Name = "Label1数量"
        Me.Label1数量.Size = New System.Drawing.Size(71, 12)
        Me.Label1数量.TabIndex = 4
        Me.Label1数量.Text = "商品数量行："
        '
        'ComboBox1商品ID
        '
        Me.ComboBox1商品ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1商品ID.FormattingEnabled = True
        Me.ComboBox1商品ID.Location = New System.Drawing.Point(108, 18)
        Me.ComboBox1商品ID.Name = "ComboBox1商品ID"
        Me.ComboBox1商品ID.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1商品ID.TabIndex = 3
        '
        'Label1商品ID
        '
        Me.Label1商品ID.AutoSize = True
        Me.Label1商品ID.Location = New System.Drawing.Point(91, 22)
        Me.Label1商品ID.Name = "Label1商品ID"
        Me.Label1商品ID.Size = New System.Drawing.Size(11, 12)
        Me.Label1商品ID.TabIndex = 2
        Me.Label1商品ID.Text = "行"
        '
        'Button1选择Excel文件
        '
        Me.Button1选择Excel文件.BackgroundImage = Global.norrivan.My.Resources.Resources.橙色按扭
        Me.Button1选择Excel文件.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1选择Excel文件.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1选择Excel文件.ForeColor = System.Drawing.Color.White
        Me.Button1选择Excel文件.Location = New System.Drawing.Point(788, 12)
        Me.Button1选择Excel文件.Name = "Button1选择Excel文件"
        Me.Button1选择Excel文件.Size = New System.Drawing.Size(135, 23)
        Me.Button1选择Excel文件.TabIndex = 2
        Me.Button1选择Excel文件.Text = "选择Excel文件"
        Me.Button1选择Excel文件.UseVisualStyleBackColor = True
        '
        'TextBox1Excel地址
        '
        Me.TextBox1Excel地址.Location = New System.Drawing.Point(77, 13)
        Me.TextBox1Excel地址.Name = "TextBox1Excel地址"
        Me.TextBox1Excel地址.Size = New System.Drawing.Size(701, 21)
        Me.TextBox1Excel地址.TabIndex = 1
        '
        'Label11111
        '
        Me.Label11111.AutoSize = True
        Me.Label11111.Location = New System.Drawing.Point(12, 16)
        Me.Label11111.Name = "Label11111"
        Me.Label11111.Size = New System.Drawing.Size(59, 12)
        Me.Label11111.TabIndex = 0
        Me.Label11111.Text = "文件地址："
        '
        'Timer1
        '
        '
        'ComboBox1条件前
        '
        Me.ComboBox1条件前.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1条件前.FormattingEnabled = True
        Me.ComboBox1条件前.Items.AddRange(New Object() {"=", "<>", "开头", "包含"})
        Me.ComboBox1条件前.Location = New System.Drawing.Point(7, 18)
        Me.ComboBox1条件前.Name = "ComboBox1条件前"
        Me.ComboBox1条件前.Size = New System.Drawing.Size(78, 20)
        Me.ComboBox1条件前.TabIndex = 6
        '
        'Form2_批量导入出入库商品信息
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.背景
        Me.ClientSize = New System.Drawing.Size(1208, 608)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form2_批量导入出入库商品信息"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "从Excel导入入库单商品信息"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1雷达效果, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2批量导入, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1选择Excel文件 As System.Windows.Forms.Button
    Friend WithEvents TextBox1Excel地址 As System.Windows.Forms.TextBox
    Friend WithEvents Label11111 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1确定导入 As System.Windows.Forms.Button
    Friend WithEvents DataGridView2批量导入 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1商品编码 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1商品编码 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1商品ID As System.Windows.Forms.ComboBox
    Friend WithEvents Label1商品ID As System.Windows.Forms.Label
    Friend WithEvents ComboBox1数量 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1数量 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1助记码 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1商品名称 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1助记码 As System.Windows.Forms.Label
    Friend WithEvents Label1商品名称 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1出库价 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1入库价 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1入库价 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1出库价 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1条码 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1条码 As System.Windows.Forms.Label
    Friend WithEvents Label1规格 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1规格 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1单位 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1单位 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1单价 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1单价 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1备注 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1备注 As System.Windows.Forms.Label
    Friend WithEvents Label1自定义6 As System.Windows.Forms.Label
    Friend WithEvents Label1自定义5 As System.Windows.Forms.Label
    Friend WithEvents Label1自定义4 As System.Windows.Forms.Label
    Friend WithEvents Label1自定义3 As System.Windows.Forms.Label
    Friend WithEvents Label1自定义2 As System.Windows.Forms.Label
    Friend WithEvents Label1自定义1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1自定义6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1自定义5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1自定义4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1自定义3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1自定义2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1自定义1 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1雷达效果 As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1表名 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1表名 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1第一行为标题 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1重新读取 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 删除选中ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox1条件前 As System.Windows.Forms.ComboBox
End Class
