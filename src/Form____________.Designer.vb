<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_出入库单_批量导入产品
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1开始导入 = New System.Windows.Forms.Button()
        Me.ComboBox1搜索字段 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Button1保存返回 = New System.Windows.Forms.Button()
        Me.Label未成功添加产品 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.Label未成功添加产品)
        Me.Panel1.Controls.Add(Me.Button1保存返回)
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.ListBox2)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Button1开始导入)
        Me.Panel1.Controls.Add(Me.ComboBox1搜索字段)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(492, 542)
        Me.Panel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("黑体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(198, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "选择要修改或删除的产品"
        '
        'Button1开始导入
        '
        Me.Button1开始导入.BackgroundImage = Global.norrivan.My.Resources.Resources_内置文件._06_删除
        Me.Button1开始导入.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始导入.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1开始导入.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1开始导入.Image = Global.norrivan.My.Resources.Resources_内置文件._06_删除
        Me.Button1开始导入.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1开始导入.Location = New System.Drawing.Point(88, 484)
        Me.Button1开始导入.Name = "Button1开始导入"
        Me.Button1开始导入.Size = New System.Drawing.Size(155, 49)
        Me.Button1开始导入.TabIndex = 3
        Me.Button1开始导入.Text = "开始导入(&S)"
        Me.Button1开始导入.UseVisualStyleBackColor = True
        '
        'ComboBox1搜索字段
        '
        Me.ComboBox1搜索字段.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1搜索字段.FormattingEnabled = True
        Me.ComboBox1搜索字段.Items.AddRange(New Object() {"名 称", "品 号", "条 码", "规 格"})
        Me.ComboBox1搜索字段.Location = New System.Drawing.Point(58, 458)
        Me.ComboBox1搜索字段.Name = "ComboBox1搜索字段"
        Me.ComboBox1搜索字段.Size = New System.Drawing.Size(165, 20)
        Me.ComboBox1搜索字段.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 461)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "搜索列:"
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 12
        Me.ListBox2.Location = New System.Drawing.Point(337, 24)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(143, 412)
        Me.ListBox2.TabIndex = 5
        Me.ListBox2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(229, 461)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "搜索结果列表:"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 440)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(468, 12)
        Me.ProgressBar1.TabIndex = 7
        '
        'Button1保存返回
        '
        Me.Button1保存返回.BackgroundImage = Global.norrivan.My.Resources.Resources_内置文件._0_定单_保存
        Me.Button1保存返回.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1保存返回.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1保存返回.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1保存返回.Image = Global.norrivan.My.Resources.Resources_内置文件._0_定单_保存
        Me.Button1保存返回.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1保存返回.Location = New System.Drawing.Point(249, 484)
        Me.Button1保存返回.Name = "Button1保存返回"
        Me.Button1保存返回.Size = New System.Drawing.Size(155, 49)
        Me.Button1保存返回.TabIndex = 8
        Me.Button1保存返回.Text = "确定(&Q)"
        Me.Button1保存返回.UseVisualStyleBackColor = True
        '
        'Label未成功添加产品
        '
        Me.Label未成功添加产品.AutoSize = True
        Me.Label未成功添加产品.Location = New System.Drawing.Point(335, 9)
        Me.Label未成功添加产品.Name = "Label未成功添加产品"
        Me.Label未成功添加产品.Size = New System.Drawing.Size(89, 12)
        Me.Label未成功添加产品.TabIndex = 9
        Me.Label未成功添加产品.Text = "未成功添加产品:"
        Me.Label未成功添加产品.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 24)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(328, 412)
        Me.TextBox1.TabIndex = 10
        '
        'Form_出入库单_批量导入产品
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources_内置文件.过滤器
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(492, 542)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_出入库单_批量导入产品"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "批量导入产品"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1开始导入 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1搜索字段 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button1保存返回 As System.Windows.Forms.Button
    Friend WithEvents Label未成功添加产品 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
