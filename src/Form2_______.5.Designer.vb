<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_盘点修改库存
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2_盘点修改库存))
        Me.Button1确定修改库存 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox1盘点备注 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1盘点库存 = New System.Windows.Forms.TextBox()
        Me.Label1盘点库存 = New System.Windows.Forms.Label()
        Me.Label1当前库存 = New System.Windows.Forms.Label()
        Me.Label1分类 = New System.Windows.Forms.Label()
        Me.Label1标题 = New System.Windows.Forms.Label()
        Me.Buttonu关闭 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1确定修改库存
        '
        Me.Button1确定修改库存.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1确定修改库存.BackgroundImage = Global.norrivan.My.Resources.Resources.皮肤1
        Me.Button1确定修改库存.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定修改库存.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定修改库存.ForeColor = System.Drawing.Color.White
        Me.Button1确定修改库存.Image = Global.norrivan.My.Resources.Resources.箭头_向右_FILL1_wght400_GRAD0_opsz48
        Me.Button1确定修改库存.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定修改库存.Location = New System.Drawing.Point(173, 235)
        Me.Button1确定修改库存.Name = "Button1确定修改库存"
        Me.Button1确定修改库存.Size = New System.Drawing.Size(195, 50)
        Me.Button1确定修改库存.TabIndex = 0
        Me.Button1确定修改库存.Text = "确定修改盘点库存"
        Me.Button1确定修改库存.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Buttonu关闭)
        Me.Panel1.Controls.Add(Me.TextBox1盘点备注)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TextBox1盘点库存)
        Me.Panel1.Controls.Add(Me.Label1盘点库存)
        Me.Panel1.Controls.Add(Me.Label1当前库存)
        Me.Panel1.Controls.Add(Me.Label1分类)
        Me.Panel1.Controls.Add(Me.Label1标题)
        Me.Panel1.Controls.Add(Me.Button1确定修改库存)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(540, 292)
        Me.Panel1.TabIndex = 1
        '
        'TextBox1盘点备注
        '
        Me.TextBox1盘点备注.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox1盘点备注.Location = New System.Drawing.Point(118, 203)
        Me.TextBox1盘点备注.MaxLength = 50
        Me.TextBox1盘点备注.Name = "TextBox1盘点备注"
        Me.TextBox1盘点备注.Size = New System.Drawing.Size(410, 26)
        Me.TextBox1盘点备注.TabIndex = 9
        Me.TextBox1盘点备注.Text = "50个字以内"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.Label3.Location = New System.Drawing.Point(34, 206)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "盘点备注："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(34, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "当前库存："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(34, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "药品分类："
        '
        'TextBox1盘点库存
        '
        Me.TextBox1盘点库存.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox1盘点库存.Location = New System.Drawing.Point(117, 164)
        Me.TextBox1盘点库存.Name = "TextBox1盘点库存"
        Me.TextBox1盘点库存.Size = New System.Drawing.Size(100, 26)
        Me.TextBox1盘点库存.TabIndex = 5
        Me.TextBox1盘点库存.Text = "0"
        '
        'Label1盘点库存
        '
        Me.Label1盘点库存.AutoSize = True
        Me.Label1盘点库存.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.Label1盘点库存.Location = New System.Drawing.Point(34, 167)
        Me.Label1盘点库存.Name = "Label1盘点库存"
        Me.Label1盘点库存.Size = New System.Drawing.Size(80, 16)
        Me.Label1盘点库存.TabIndex = 4
        Me.Label1盘点库存.Text = "盘点库存："
        '
        'Label1当前库存
        '
        Me.Label1当前库存.AutoSize = True
        Me.Label1当前库存.ForeColor = System.Drawing.Color.Blue
        Me.Label1当前库存.Location = New System.Drawing.Point(113, 133)
        Me.Label1当前库存.Name = "Label1当前库存"
        Me.Label1当前库存.Size = New System.Drawing.Size(16, 16)
        Me.Label1当前库存.TabIndex = 3
        Me.Label1当前库存.Text = "0"
        '
        'Label1分类
        '
        Me.Label1分类.AutoSize = True
        Me.Label1分类.ForeColor = System.Drawing.Color.Blue
        Me.Label1分类.Location = New System.Drawing.Point(113, 104)
        Me.Label1分类.Name = "Label1分类"
        Me.Label1分类.Size = New System.Drawing.Size(40, 16)
        Me.Label1分类.TabIndex = 2
        Me.Label1分类.Text = "默认"
        '
        'Label1标题
        '
        Me.Label1标题.ForeColor = System.Drawing.Color.Blue
        Me.Label1标题.Location = New System.Drawing.Point(37, 9)
        Me.Label1标题.Name = "Label1标题"
        Me.Label1标题.Size = New System.Drawing.Size(479, 81)
        Me.Label1标题.TabIndex = 1
        Me.Label1标题.Text = "药品"
        '
        'Buttonu关闭
        '
        Me.Buttonu关闭.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonu关闭.BackgroundImage = Global.norrivan.My.Resources.Resources.皮肤4
        Me.Buttonu关闭.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Buttonu关闭.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Buttonu关闭.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Buttonu关闭.ForeColor = System.Drawing.Color.White
        Me.Buttonu关闭.Image = Global.norrivan.My.Resources.Resources.删除
        Me.Buttonu关闭.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Buttonu关闭.Location = New System.Drawing.Point(462, 2)
        Me.Buttonu关闭.Name = "Buttonu关闭"
        Me.Buttonu关闭.Size = New System.Drawing.Size(75, 23)
        Me.Buttonu关闭.TabIndex = 41
        Me.Buttonu关闭.Text = "关闭"
        Me.Buttonu关闭.UseVisualStyleBackColor = True
        '
        'Form2_盘点修改库存
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.背景2
        Me.ClientSize = New System.Drawing.Size(540, 292)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2_盘点修改库存"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "修改库存"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1确定修改库存 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1标题 As System.Windows.Forms.Label
    Friend WithEvents Label1分类 As System.Windows.Forms.Label
    Friend WithEvents Label1当前库存 As System.Windows.Forms.Label
    Friend WithEvents TextBox1盘点库存 As System.Windows.Forms.TextBox
    Friend WithEvents Label1盘点库存 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1盘点备注 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Buttonu关闭 As System.Windows.Forms.Button
End Class
