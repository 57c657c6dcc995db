<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 产品分类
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
        Me.components = New System.ComponentModel.Container
        Me.Panel1父 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TreeView1产品分类 = New System.Windows.Forms.TreeView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.修改选中ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.删除选中ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除全部ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TextBox1产品分类名称 = New System.Windows.Forms.TextBox
        Me.ComboBox1产品分类属于 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1产品分类_确定添加 = New System.Windows.Forms.Button
        Me.Label2属于分类 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1客户分类 = New System.Windows.Forms.Button
        Me.Button1供应商分类 = New System.Windows.Forms.Button
        Me.Button1产品规格 = New System.Windows.Forms.Button
        Me.Button1产品单位 = New System.Windows.Forms.Button
        Me.Button1产品分类 = New System.Windows.Forms.Button
        Me.Panel1父.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1父
        '
        Me.Panel1父.BackColor = System.Drawing.Color.Transparent
        Me.Panel1父.Controls.Add(Me.Panel2)
        Me.Panel1父.Controls.Add(Me.Panel1)
        Me.Panel1父.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1父.Location = New System.Drawing.Point(0, 0)
        Me.Panel1父.Name = "Panel1父"
        Me.Panel1父.Size = New System.Drawing.Size(502, 394)
        Me.Panel1父.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TreeView1产品分类)
        Me.Panel2.Controls.Add(Me.TextBox1产品分类名称)
        Me.Panel2.Controls.Add(Me.ComboBox1产品分类属于)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Button1产品分类_确定添加)
        Me.Panel2.Controls.Add(Me.Label2属于分类)
        Me.Panel2.Location = New System.Drawing.Point(4, 39)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(495, 352)
        Me.Panel2.TabIndex = 1
        '
        'TreeView1产品分类
        '
        Me.TreeView1产品分类.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TreeView1产品分类.Location = New System.Drawing.Point(9, 31)
        Me.TreeView1产品分类.Name = "TreeView1产品分类"
        Me.TreeView1产品分类.Size = New System.Drawing.Size(474, 312)
        Me.TreeView1产品分类.TabIndex = 6
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.修改选中ToolStripMenuItem, Me.ToolStripMenuItem1, Me.删除选中ToolStripMenuItem, Me.删除全部ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(125, 76)
        '
        '修改选中ToolStripMenuItem
        '
        Me.修改选中ToolStripMenuItem.Image = Global.norrivan.My.Resources.Resources.Edit
        Me.修改选中ToolStripMenuItem.Name = "修改选中ToolStripMenuItem"
        Me.修改选中ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.修改选中ToolStripMenuItem.Text = "修改选中(&W)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(121, 6)
        '
        '删除选中ToolStripMenuItem
        '
        Me.删除选中ToolStripMenuItem.Image = Global.norrivan.My.Resources.Resources.Close
        Me.删除选中ToolStripMenuItem.Name = "删除选中ToolStripMenuItem"
        Me.删除选中ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.删除选中ToolStripMenuItem.Text = "删除选中(&X)"
        '
        '删除全部ToolStripMenuItem
        '
        Me.删除全部ToolStripMenuItem.Image = Global.norrivan.My.Resources.Resources.删除
        Me.删除全部ToolStripMenuItem.Name = "删除全部ToolStripMenuItem"
        Me.删除全部ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.删除全部ToolStripMenuItem.Text = "删除全部(&Y)"
        '
        'TextBox1产品分类名称
        '
        Me.TextBox1产品分类名称.Location = New System.Drawing.Point(72, 5)
        Me.TextBox1产品分类名称.Name = "TextBox1产品分类名称"
        Me.TextBox1产品分类名称.Size = New System.Drawing.Size(118, 21)
        Me.TextBox1产品分类名称.TabIndex = 2
        '
        'ComboBox1产品分类属于
        '
        Me.ComboBox1产品分类属于.DropDownHeight = 306
        Me.ComboBox1产品分类属于.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1产品分类属于.FormattingEnabled = True
        Me.ComboBox1产品分类属于.IntegralHeight = False
        Me.ComboBox1产品分类属于.Location = New System.Drawing.Point(261, 5)
        Me.ComboBox1产品分类属于.Name = "ComboBox1产品分类属于"
        Me.ComboBox1产品分类属于.Size = New System.Drawing.Size(110, 20)
        Me.ComboBox1产品分类属于.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "分类名称:"
        '
        'Button1产品分类_确定添加
        '
        Me.Button1产品分类_确定添加.BackgroundImage = Global.norrivan.My.Resources.Resources.BlueButtonBlank55x16
        Me.Button1产品分类_确定添加.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1产品分类_确定添加.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1产品分类_确定添加.ForeColor = System.Drawing.Color.White
        Me.Button1产品分类_确定添加.Image = Global.norrivan.My.Resources.Resources.Save
        Me.Button1产品分类_确定添加.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1产品分类_确定添加.Location = New System.Drawing.Point(377, 3)
        Me.Button1产品分类_确定添加.Name = "Button1产品分类_确定添加"
        Me.Button1产品分类_确定添加.Size = New System.Drawing.Size(106, 23)
        Me.Button1产品分类_确定添加.TabIndex = 5
        Me.Button1产品分类_确定添加.Text = "确定添加"
        Me.Button1产品分类_确定添加.UseVisualStyleBackColor = True
        '
        'Label2属于分类
        '
        Me.Label2属于分类.AutoSize = True
        Me.Label2属于分类.Location = New System.Drawing.Point(196, 8)
        Me.Label2属于分类.Name = "Label2属于分类"
        Me.Label2属于分类.Size = New System.Drawing.Size(59, 12)
        Me.Label2属于分类.TabIndex = 4
        Me.Label2属于分类.Text = "属于分类:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1客户分类)
        Me.Panel1.Controls.Add(Me.Button1供应商分类)
        Me.Panel1.Controls.Add(Me.Button1产品规格)
        Me.Panel1.Controls.Add(Me.Button1产品单位)
        Me.Panel1.Controls.Add(Me.Button1产品分类)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(496, 30)
        Me.Panel1.TabIndex = 0
        '
        'Button1客户分类
        '
        Me.Button1客户分类.BackgroundImage = Global.norrivan.My.Resources.Resources.BlueButtonBlank100x27
        Me.Button1客户分类.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1客户分类.FlatAppearance.BorderSize = 0
        Me.Button1客户分类.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1客户分类.ForeColor = System.Drawing.Color.White
        Me.Button1客户分类.Location = New System.Drawing.Point(325, 3)
        Me.Button1客户分类.Name = "Button1客户分类"
        Me.Button1客户分类.Size = New System.Drawing.Size(75, 27)
        Me.Button1客户分类.TabIndex = 0
        Me.Button1客户分类.Text = "客户分类"
        Me.Button1客户分类.UseVisualStyleBackColor = True
        '
        'Button1供应商分类
        '
        Me.Button1供应商分类.BackgroundImage = Global.norrivan.My.Resources.Resources.BlueButtonBlank100x27
        Me.Button1供应商分类.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1供应商分类.FlatAppearance.BorderSize = 0
        Me.Button1供应商分类.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1供应商分类.ForeColor = System.Drawing.Color.White
        Me.Button1供应商分类.Location = New System.Drawing.Point(244, 3)
        Me.Button1供应商分类.Name = "Button1供应商分类"
        Me.Button1供应商分类.Size = New System.Drawing.Size(75, 27)
        Me.Button1供应商分类.TabIndex = 0
        Me.Button1供应商分类.Text = "供应商分类"
        Me.Button1供应商分类.UseVisualStyleBackColor = True
        '
        'Button1产品规格
        '
        Me.Button1产品规格.BackgroundImage = Global.norrivan.My.Resources.Resources.BlueButtonBlank100x27
        Me.Button1产品规格.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1产品规格.FlatAppearance.BorderSize = 0
        Me.Button1产品规格.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1产品规格.ForeColor = System.Drawing.Color.White
        Me.Button1产品规格.Location = New System.Drawing.Point(163, 3)
        Me.Button1产品规格.Name = "Button1产品规格"
        Me.Button1产品规格.Size = New System.Drawing.Size(75, 27)
        Me.Button1产品规格.TabIndex = 0
        Me.Button1产品规格.Text = "产品规格"
        Me.Button1产品规格.UseVisualStyleBackColor = True
        '
        'Button1产品单位
        '
        Me.Button1产品单位.BackgroundImage = Global.norrivan.My.Resources.Resources.BlueButtonBlank100x27
        Me.Button1产品单位.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1产品单位.FlatAppearance.BorderSize = 0
        Me.Button1产品单位.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1产品单位.ForeColor = System.Drawing.Color.White
        Me.Button1产品单位.Location = New System.Drawing.Point(82, 3)
        Me.Button1产品单位.Name = "Button1产品单位"
        Me.Button1产品单位.Size = New System.Drawing.Size(75, 27)
        Me.Button1产品单位.TabIndex = 0
        Me.Button1产品单位.Text = "产品单位"
        Me.Button1产品单位.UseVisualStyleBackColor = True
        '
        'Button1产品分类
        '
        Me.Button1产品分类.BackgroundImage = Global.norrivan.My.Resources.Resources.BlueButtonyellow100x27
        Me.Button1产品分类.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1产品分类.FlatAppearance.BorderSize = 0
        Me.Button1产品分类.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1产品分类.ForeColor = System.Drawing.Color.White
        Me.Button1产品分类.Location = New System.Drawing.Point(1, 3)
        Me.Button1产品分类.Name = "Button1产品分类"
        Me.Button1产品分类.Size = New System.Drawing.Size(75, 27)
        Me.Button1产品分类.TabIndex = 0
        Me.Button1产品分类.Text = "产品分类"
        Me.Button1产品分类.UseVisualStyleBackColor = True
        '
        '产品分类
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.DialogBG
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(502, 394)
        Me.Controls.Add(Me.Panel1父)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "产品分类"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "产品分类"
        Me.Panel1父.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1父 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1产品分类 As System.Windows.Forms.Button
    Friend WithEvents Button1产品单位 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1产品分类_确定添加 As System.Windows.Forms.Button
    Friend WithEvents Label2属于分类 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1产品分类属于 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1产品分类名称 As System.Windows.Forms.TextBox
    Friend WithEvents TreeView1产品分类 As System.Windows.Forms.TreeView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 修改选中ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除选中ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1产品规格 As System.Windows.Forms.Button
    Friend WithEvents Button1供应商分类 As System.Windows.Forms.Button
    Friend WithEvents Button1客户分类 As System.Windows.Forms.Button
    Friend WithEvents 删除全部ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
