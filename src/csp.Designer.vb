<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_导入本地产品图片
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
        Me.Button1开始导入图片 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1产品ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1产品图片地址 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1进度 = New System.Windows.Forms.PictureBox()
        Me.Label1标题 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1进度, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1开始导入图片
        '
        Me.Button1开始导入图片.BackgroundImage = Global.norrivan.My.Resources.Resources.ExplorerBar_TaskButtonBg
        Me.Button1开始导入图片.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始导入图片.Enabled = False
        Me.Button1开始导入图片.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1开始导入图片.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1开始导入图片.Location = New System.Drawing.Point(100, 265)
        Me.Button1开始导入图片.Name = "Button1开始导入图片"
        Me.Button1开始导入图片.Size = New System.Drawing.Size(156, 53)
        Me.Button1开始导入图片.TabIndex = 0
        Me.Button1开始导入图片.Text = "开始导入图片"
        Me.Button1开始导入图片.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1产品ID, Me.Column1产品图片地址})
        Me.DataGridView1.Location = New System.Drawing.Point(13, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.Size = New System.Drawing.Size(326, 179)
        Me.DataGridView1.TabIndex = 1
        '
        'Column1产品ID
        '
        Me.Column1产品ID.HeaderText = "产品ID"
        Me.Column1产品ID.Name = "Column1产品ID"
        Me.Column1产品ID.ReadOnly = True
        Me.Column1产品ID.Width = 70
        '
        'Column1产品图片地址
        '
        Me.Column1产品图片地址.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1产品图片地址.HeaderText = "产品图片地址"
        Me.Column1产品图片地址.Name = "Column1产品图片地址"
        Me.Column1产品图片地址.ReadOnly = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.PictureBox1进度)
        Me.Panel1.Controls.Add(Me.Label1标题)
        Me.Panel1.Controls.Add(Me.Button1开始导入图片)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(353, 323)
        Me.Panel1.TabIndex = 2
        '
        'PictureBox1进度
        '
        Me.PictureBox1进度.Image = Global.norrivan.My.Resources.Resources.ProgressBar2
        Me.PictureBox1进度.Location = New System.Drawing.Point(15, 243)
        Me.PictureBox1进度.Name = "PictureBox1进度"
        Me.PictureBox1进度.Size = New System.Drawing.Size(326, 16)
        Me.PictureBox1进度.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1进度.TabIndex = 3
        Me.PictureBox1进度.TabStop = False
        '
        'Label1标题
        '
        Me.Label1标题.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1标题.Location = New System.Drawing.Point(13, 194)
        Me.Label1标题.Name = "Label1标题"
        Me.Label1标题.Size = New System.Drawing.Size(326, 46)
        Me.Label1标题.TabIndex = 2
        Me.Label1标题.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Form2_导入本地产品图片
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.Piano_bg
        Me.ClientSize = New System.Drawing.Size(353, 323)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2_导入本地产品图片"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "导入本地产品图片"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1进度, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1开始导入图片 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1标题 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1进度 As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Column1产品ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1产品图片地址 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
