<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 选择供应商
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
        Me.Panel1父 = New System.Windows.Forms.Panel
        Me.Button1关闭窗口 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button1确定 = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1供应商名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1供应商id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1汇总 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ComboBox1分类 = New System.Windows.Forms.ComboBox
        Me.TextBox1供应商名称 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1父.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1父
        '
        Me.Panel1父.BackColor = System.Drawing.Color.Transparent
        Me.Panel1父.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1父.Controls.Add(Me.Button1关闭窗口)
        Me.Panel1父.Controls.Add(Me.Label2)
        Me.Panel1父.Controls.Add(Me.Button1确定)
        Me.Panel1父.Controls.Add(Me.DataGridView1)
        Me.Panel1父.Controls.Add(Me.ComboBox1分类)
        Me.Panel1父.Controls.Add(Me.TextBox1供应商名称)
        Me.Panel1父.Controls.Add(Me.Label1)
        Me.Panel1父.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1父.Location = New System.Drawing.Point(0, 0)
        Me.Panel1父.Name = "Panel1父"
        Me.Panel1父.Size = New System.Drawing.Size(380, 226)
        Me.Panel1父.TabIndex = 0
        '
        'Button1关闭窗口
        '
        Me.Button1关闭窗口.BackgroundImage = Global.norrivan.My.Resources.Resources.关闭按钮
        Me.Button1关闭窗口.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1关闭窗口.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1关闭窗口.ForeColor = System.Drawing.Color.White
        Me.Button1关闭窗口.Location = New System.Drawing.Point(306, 3)
        Me.Button1关闭窗口.Name = "Button1关闭窗口"
        Me.Button1关闭窗口.Size = New System.Drawing.Size(69, 23)
        Me.Button1关闭窗口.TabIndex = 7
        Me.Button1关闭窗口.Text = "关闭"
        Me.Button1关闭窗口.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(86, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "双击选中供应商，点确定标记"
        '
        'Button1确定
        '
        Me.Button1确定.BackgroundImage = Global.norrivan.My.Resources.Resources.确定和取消按钮
        Me.Button1确定.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定.ForeColor = System.Drawing.Color.White
        Me.Button1确定.Location = New System.Drawing.Point(306, 199)
        Me.Button1确定.Name = "Button1确定"
        Me.Button1确定.Size = New System.Drawing.Size(69, 23)
        Me.Button1确定.TabIndex = 5
        Me.Button1确定.Text = "确定"
        Me.Button1确定.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1供应商名称, Me.Column1供应商id, Me.Column1汇总})
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(372, 190)
        Me.DataGridView1.TabIndex = 3
        '
        'Column1供应商名称
        '
        Me.Column1供应商名称.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1供应商名称.HeaderText = "供应商名称"
        Me.Column1供应商名称.Name = "Column1供应商名称"
        Me.Column1供应商名称.ReadOnly = True
        '
        'Column1供应商id
        '
        Me.Column1供应商id.HeaderText = "供应商id"
        Me.Column1供应商id.Name = "Column1供应商id"
        Me.Column1供应商id.ReadOnly = True
        Me.Column1供应商id.Visible = False
        '
        'Column1汇总
        '
        Me.Column1汇总.HeaderText = "汇总"
        Me.Column1汇总.Name = "汇总"
        Me.Column1汇总.ReadOnly = True
        Me.Column1汇总.Visible = False
        '
        'ComboBox1分类
        '
        Me.ComboBox1分类.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1分类.FormattingEnabled = True
        Me.ComboBox1分类.Location = New System.Drawing.Point(183, 201)
        Me.ComboBox1分类.Name = "ComboBox1分类"
        Me.ComboBox1分类.Size = New System.Drawing.Size(118, 20)
        Me.ComboBox1分类.TabIndex = 2
        '
        'TextBox1供应商名称
        '
        Me.TextBox1供应商名称.ForeColor = System.Drawing.Color.DarkGray
        Me.TextBox1供应商名称.Location = New System.Drawing.Point(65, 200)
        Me.TextBox1供应商名称.Name = "TextBox1供应商名称"
        Me.TextBox1供应商名称.Size = New System.Drawing.Size(115, 21)
        Me.TextBox1供应商名称.TabIndex = 1
        Me.TextBox1供应商名称.Tag = "请输入供应商名称"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 203)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "供应商名称"
        '
        '选择供应商
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(380, 226)
        Me.Controls.Add(Me.Panel1父)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "选择供应商"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "选择供应商"
        Me.Panel1父.ResumeLayout(False)
        Me.Panel1父.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1父 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1分类 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1供应商名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1供应商名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1供应商id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1汇总 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1确定 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1关闭窗口 As System.Windows.Forms.Button
End Class
