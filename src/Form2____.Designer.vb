<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_领料人
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1姓名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1排序 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1修改 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column1删除 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column1ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1确定保存 = New System.Windows.Forms.Button()
        Me.TextBox排序 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox姓名 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Controls.Add(Me.Button1确定保存)
        Me.Panel1.Controls.Add(Me.TextBox排序)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TextBox姓名)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 354)
        Me.Panel1.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1姓名, Me.Column1排序, Me.Column1修改, Me.Column1删除, Me.Column1ID})
        Me.DataGridView1.Location = New System.Drawing.Point(14, 44)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(504, 298)
        Me.DataGridView1.TabIndex = 5
        '
        'Column1姓名
        '
        Me.Column1姓名.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1姓名.HeaderText = "姓名"
        Me.Column1姓名.Name = "Column1姓名"
        Me.Column1姓名.ReadOnly = True
        '
        'Column1排序
        '
        Me.Column1排序.HeaderText = "排序"
        Me.Column1排序.Name = "Column1排序"
        Me.Column1排序.ReadOnly = True
        Me.Column1排序.Width = 70
        '
        'Column1修改
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.NullValue = "修改"
        Me.Column1修改.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column1修改.HeaderText = "修改"
        Me.Column1修改.Name = "Column1修改"
        Me.Column1修改.ReadOnly = True
        Me.Column1修改.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1修改.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column1修改.Text = "修改"
        Me.Column1修改.Width = 60
        '
        'Column1删除
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.NullValue = "删除"
        Me.Column1删除.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column1删除.HeaderText = "删除"
        Me.Column1删除.Name = "Column1删除"
        Me.Column1删除.ReadOnly = True
        Me.Column1删除.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1删除.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column1删除.Text = "删除"
        Me.Column1删除.Width = 60
        '
        'Column1ID
        '
        Me.Column1ID.HeaderText = "ID"
        Me.Column1ID.Name = "Column1ID"
        Me.Column1ID.ReadOnly = True
        Me.Column1ID.Visible = False
        '
        'Button1确定保存
        '
        Me.Button1确定保存.BackgroundImage = My.Resources.Resources._22w1_有背景_1_
        Me.Button1确定保存.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定保存.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定保存.ForeColor = System.Drawing.Color.White
        Me.Button1确定保存.Image = My.Resources.Resources.保存
        Me.Button1确定保存.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定保存.Location = New System.Drawing.Point(359, 16)
        Me.Button1确定保存.Name = "Button1确定保存"
        Me.Button1确定保存.Size = New System.Drawing.Size(96, 23)
        Me.Button1确定保存.TabIndex = 4
        Me.Button1确定保存.Text = "确定保存"
        Me.Button1确定保存.UseVisualStyleBackColor = True
        '
        'TextBox排序
        '
        Me.TextBox排序.Location = New System.Drawing.Point(289, 17)
        Me.TextBox排序.Name = "TextBox排序"
        Me.TextBox排序.Size = New System.Drawing.Size(50, 21)
        Me.TextBox排序.TabIndex = 3
        Me.TextBox排序.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(248, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "排序:"
        '
        'TextBox姓名
        '
        Me.TextBox姓名.Location = New System.Drawing.Point(48, 17)
        Me.TextBox姓名.Name = "TextBox姓名"
        Me.TextBox姓名.Size = New System.Drawing.Size(189, 21)
        Me.TextBox姓名.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "姓名:"
        '
        'Form2_领料人
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources._22w1__
        Me.ClientSize = New System.Drawing.Size(530, 354)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2_领料人"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "领料人设置"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBox姓名 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox排序 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1确定保存 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1姓名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1排序 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1修改 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column1删除 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column1ID As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
