<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 供应商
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1搜索名称 = New System.Windows.Forms.TextBox()
        Me.Button1搜索 = New System.Windows.Forms.Button()
        Me.Button1添加新供应商 = New System.Windows.Forms.Button()
        Me.Button1修改 = New System.Windows.Forms.Button()
        Me.Button1删除 = New System.Windows.Forms.Button()
        Me.Button1批量导入 = New System.Windows.Forms.Button()
        Me.Button1关闭窗口 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1分类 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1联系人 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1手机 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1电话 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1QQ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1工厂地址 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TextBox1搜索名称)
        Me.Panel1.Controls.Add(Me.Button1搜索)
        Me.Panel1.Controls.Add(Me.Button1添加新供应商)
        Me.Panel1.Controls.Add(Me.Button1修改)
        Me.Panel1.Controls.Add(Me.Button1删除)
        Me.Panel1.Controls.Add(Me.Button1批量导入)
        Me.Panel1.Controls.Add(Me.Button1关闭窗口)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(760, 40)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "名称："
        '
        'TextBox1搜索名称
        '
        Me.TextBox1搜索名称.ForeColor = System.Drawing.Color.DarkGray
        Me.TextBox1搜索名称.Location = New System.Drawing.Point(55, 10)
        Me.TextBox1搜索名称.Name = "TextBox1搜索名称"
        Me.TextBox1搜索名称.Size = New System.Drawing.Size(180, 21)
        Me.TextBox1搜索名称.TabIndex = 1
        Me.TextBox1搜索名称.Tag = "供应商名称"
        '
        'Button1搜索
        '
        Me.Button1搜索.Location = New System.Drawing.Point(241, 9)
        Me.Button1搜索.Name = "Button1搜索"
        Me.Button1搜索.Size = New System.Drawing.Size(75, 23)
        Me.Button1搜索.TabIndex = 2
        Me.Button1搜索.Text = "搜索"
        Me.Button1搜索.UseVisualStyleBackColor = True
        '
        'Button1添加新供应商
        '
        Me.Button1添加新供应商.Location = New System.Drawing.Point(330, 9)
        Me.Button1添加新供应商.Name = "Button1添加新供应商"
        Me.Button1添加新供应商.Size = New System.Drawing.Size(100, 23)
        Me.Button1添加新供应商.TabIndex = 3
        Me.Button1添加新供应商.Text = "添加新供应商"
        Me.Button1添加新供应商.UseVisualStyleBackColor = True
        '
        'Button1修改
        '
        Me.Button1修改.Location = New System.Drawing.Point(436, 9)
        Me.Button1修改.Name = "Button1修改"
        Me.Button1修改.Size = New System.Drawing.Size(75, 23)
        Me.Button1修改.TabIndex = 4
        Me.Button1修改.Text = "修改"
        Me.Button1修改.UseVisualStyleBackColor = True
        '
        'Button1删除
        '
        Me.Button1删除.Location = New System.Drawing.Point(517, 9)
        Me.Button1删除.Name = "Button1删除"
        Me.Button1删除.Size = New System.Drawing.Size(75, 23)
        Me.Button1删除.TabIndex = 5
        Me.Button1删除.Text = "删除"
        Me.Button1删除.UseVisualStyleBackColor = True
        '
        'Button1批量导入
        '
        Me.Button1批量导入.Location = New System.Drawing.Point(598, 9)
        Me.Button1批量导入.Name = "Button1批量导入"
        Me.Button1批量导入.Size = New System.Drawing.Size(75, 23)
        Me.Button1批量导入.TabIndex = 6
        Me.Button1批量导入.Text = "批量导入"
        Me.Button1批量导入.UseVisualStyleBackColor = True
        '
        'Button1关闭窗口
        '
        Me.Button1关闭窗口.Location = New System.Drawing.Point(679, 9)
        Me.Button1关闭窗口.Name = "Button1关闭窗口"
        Me.Button1关闭窗口.Size = New System.Drawing.Size(75, 23)
        Me.Button1关闭窗口.TabIndex = 7
        Me.Button1关闭窗口.Text = "关闭"
        Me.Button1关闭窗口.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1id, Me.Column1名称, Me.Column1分类, Me.Column1联系人, Me.Column1手机, Me.Column1电话, Me.Column1QQ, Me.Column1工厂地址})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 40)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(760, 420)
        Me.DataGridView1.TabIndex = 1
        '
        'Column1id
        '
        Me.Column1id.DataPropertyName = "id"
        Me.Column1id.HeaderText = "id"
        Me.Column1id.Name = "Column1id"
        Me.Column1id.ReadOnly = True
        Me.Column1id.Visible = False
        '
        'Column1名称
        '
        Me.Column1名称.DataPropertyName = "名称"
        Me.Column1名称.HeaderText = "名称"
        Me.Column1名称.Name = "Column1名称"
        Me.Column1名称.ReadOnly = True
        Me.Column1名称.Width = 180
        '
        'Column1分类
        '
        Me.Column1分类.DataPropertyName = "分类名称"
        Me.Column1分类.HeaderText = "分类"
        Me.Column1分类.Name = "Column1分类"
        Me.Column1分类.ReadOnly = True
        '
        'Column1联系人
        '
        Me.Column1联系人.DataPropertyName = "联系人"
        Me.Column1联系人.HeaderText = "联系人"
        Me.Column1联系人.Name = "Column1联系人"
        Me.Column1联系人.ReadOnly = True
        '
        'Column1手机
        '
        Me.Column1手机.DataPropertyName = "手机"
        Me.Column1手机.HeaderText = "手机"
        Me.Column1手机.Name = "Column1手机"
        Me.Column1手机.ReadOnly = True
        '
        'Column1电话
        '
        Me.Column1电话.DataPropertyName = "电话"
        Me.Column1电话.HeaderText = "电话"
        Me.Column1电话.Name = "Column1电话"
        Me.Column1电话.ReadOnly = True
        '
        'Column1QQ
        '
        Me.Column1QQ.DataPropertyName = "QQ"
        Me.Column1QQ.HeaderText = "QQ"
        Me.Column1QQ.Name = "Column1QQ"
        Me.Column1QQ.ReadOnly = True
        '
        'Column1工厂地址
        '
        Me.Column1工厂地址.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1工厂地址.DataPropertyName = "工厂地址"
        Me.Column1工厂地址.HeaderText = "地址"
        Me.Column1工厂地址.Name = "Column1工厂地址"
        Me.Column1工厂地址.ReadOnly = True
        '
        '供应商
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 460)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "供应商"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "供应商管理"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1搜索名称 As System.Windows.Forms.TextBox
    Friend WithEvents Button1搜索 As System.Windows.Forms.Button
    Friend WithEvents Button1添加新供应商 As System.Windows.Forms.Button
    Friend WithEvents Button1修改 As System.Windows.Forms.Button
    Friend WithEvents Button1删除 As System.Windows.Forms.Button
    Friend WithEvents Button1批量导入 As System.Windows.Forms.Button
    Friend WithEvents Button1关闭窗口 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1分类 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1联系人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1手机 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1电话 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1QQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1工厂地址 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
