<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 备份数据库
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
        Me.Button2还原选中数据库 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.恢复选中数据库ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除选中数据库ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Button2还原选中数据库)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(393, 421)
        Me.Panel1.TabIndex = 0
        '
        'Button2还原选中数据库
        '
        Me.Button2还原选中数据库.BackgroundImage = Global.norrivan.My.Resources.Resources.A2
        Me.Button2还原选中数据库.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2还原选中数据库.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2还原选中数据库.ForeColor = System.Drawing.Color.White
        Me.Button2还原选中数据库.Image = Global.norrivan.My.Resources.Resources.恢复
        Me.Button2还原选中数据库.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2还原选中数据库.Location = New System.Drawing.Point(206, 368)
        Me.Button2还原选中数据库.Name = "Button2还原选中数据库"
        Me.Button2还原选中数据库.Size = New System.Drawing.Size(172, 45)
        Me.Button2还原选中数据库.TabIndex = 3
        Me.Button2还原选中数据库.Text = "还原选中数据库"
        Me.Button2还原选中数据库.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = Global.norrivan.My.Resources.Resources.A1
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Image = Global.norrivan.My.Resources.Resources.恢复
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(18, 368)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(182, 45)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "刷新数据库列表"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(366, 350)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "备份数据库"
        '
        'ListBox1
        '
        Me.ListBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(6, 20)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(351, 316)
        Me.ListBox1.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.恢复选中数据库ToolStripMenuItem, Me.删除选中数据库ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(191, 56)
        '
        '恢复选中数据库ToolStripMenuItem
        '
        Me.恢复选中数据库ToolStripMenuItem.Font = New System.Drawing.Font("Microsoft YaHei UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.恢复选中数据库ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.恢复选中数据库ToolStripMenuItem.Image = Global.norrivan.My.Resources.Resources.恢复
        Me.恢复选中数据库ToolStripMenuItem.Name = "恢复选中数据库ToolStripMenuItem"
        Me.恢复选中数据库ToolStripMenuItem.Size = New System.Drawing.Size(190, 26)
        Me.恢复选中数据库ToolStripMenuItem.Text = "还原选中数据库"
        '
        '删除选中数据库ToolStripMenuItem
        '
        Me.删除选中数据库ToolStripMenuItem.Image = Global.norrivan.My.Resources.Resources.删除
        Me.删除选中数据库ToolStripMenuItem.Name = "删除选中数据库ToolStripMenuItem"
        Me.删除选中数据库ToolStripMenuItem.Size = New System.Drawing.Size(190, 26)
        Me.删除选中数据库ToolStripMenuItem.Text = "删除选中数据库"
        '
        '备份数据库
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.背景
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(393, 421)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "备份数据库"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "备份数据库"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button2还原选中数据库 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 删除选中数据库ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 恢复选中数据库ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
