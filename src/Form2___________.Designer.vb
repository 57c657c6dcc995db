<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_发票记录_添加新记录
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
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1供应商名称 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker1订货日期 = New System.Windows.Forms.DateTimePicker()
        Me.TextBox1订货金额 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker1开票日期 = New System.Windows.Forms.DateTimePicker()
        Me.TextBox1开票金额 = New System.Windows.Forms.TextBox()
        Me.TextBox1备注 = New System.Windows.Forms.TextBox()
        Me.Button1确定添加 = New System.Windows.Forms.Button()
        Me.Button1重置表单 = New System.Windows.Forms.Button()
        Me.PictureBox1选择供应商 = New System.Windows.Forms.PictureBox()
        Me.CheckBox1是否开票 = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1选择供应商, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.CheckBox1是否开票)
        Me.Panel1.Controls.Add(Me.PictureBox1选择供应商)
        Me.Panel1.Controls.Add(Me.Button1重置表单)
        Me.Panel1.Controls.Add(Me.Button1确定添加)
        Me.Panel1.Controls.Add(Me.TextBox1备注)
        Me.Panel1.Controls.Add(Me.TextBox1开票金额)
        Me.Panel1.Controls.Add(Me.DateTimePicker1开票日期)
        Me.Panel1.Controls.Add(Me.TextBox1订货金额)
        Me.Panel1.Controls.Add(Me.DateTimePicker1订货日期)
        Me.Panel1.Controls.Add(Me.TextBox1供应商名称)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(650, 426)
        Me.Panel1.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label5.Location = New System.Drawing.Point(35, 194)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 12)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "开票金额:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label4.Location = New System.Drawing.Point(35, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "开票日期:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label3.Location = New System.Drawing.Point(35, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "订货金额:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label2.Location = New System.Drawing.Point(35, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "订货日期:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.Location = New System.Drawing.Point(23, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "供应商名称:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label6.Location = New System.Drawing.Point(59, 262)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "备注:"
        '
        'TextBox1供应商名称
        '
        Me.TextBox1供应商名称.Location = New System.Drawing.Point(100, 23)
        Me.TextBox1供应商名称.Name = "TextBox1供应商名称"
        Me.TextBox1供应商名称.Size = New System.Drawing.Size(422, 21)
        Me.TextBox1供应商名称.TabIndex = 6
        '
        'DateTimePicker1订货日期
        '
        Me.DateTimePicker1订货日期.Location = New System.Drawing.Point(100, 62)
        Me.DateTimePicker1订货日期.Name = "DateTimePicker1订货日期"
        Me.DateTimePicker1订货日期.Size = New System.Drawing.Size(200, 21)
        Me.DateTimePicker1订货日期.TabIndex = 7
        '
        'TextBox1订货金额
        '
        Me.TextBox1订货金额.Location = New System.Drawing.Point(100, 107)
        Me.TextBox1订货金额.Name = "TextBox1订货金额"
        Me.TextBox1订货金额.Size = New System.Drawing.Size(200, 21)
        Me.TextBox1订货金额.TabIndex = 8
        Me.TextBox1订货金额.Text = "0"
        '
        'DateTimePicker1开票日期
        '
        Me.DateTimePicker1开票日期.Location = New System.Drawing.Point(100, 152)
        Me.DateTimePicker1开票日期.Name = "DateTimePicker1开票日期"
        Me.DateTimePicker1开票日期.Size = New System.Drawing.Size(200, 21)
        Me.DateTimePicker1开票日期.TabIndex = 9
        '
        'TextBox1开票金额
        '
        Me.TextBox1开票金额.Location = New System.Drawing.Point(100, 191)
        Me.TextBox1开票金额.Name = "TextBox1开票金额"
        Me.TextBox1开票金额.Size = New System.Drawing.Size(200, 21)
        Me.TextBox1开票金额.TabIndex = 10
        Me.TextBox1开票金额.Text = "0"
        '
        'TextBox1备注
        '
        Me.TextBox1备注.Location = New System.Drawing.Point(100, 262)
        Me.TextBox1备注.Multiline = True
        Me.TextBox1备注.Name = "TextBox1备注"
        Me.TextBox1备注.Size = New System.Drawing.Size(200, 83)
        Me.TextBox1备注.TabIndex = 11
        '
        'Button1确定添加
        '
        Me.Button1确定添加.BackgroundImage = Global.norrivan.My.Resources.Resources.按钮_蓝
        Me.Button1确定添加.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定添加.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定添加.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1确定添加.Location = New System.Drawing.Point(143, 352)
        Me.Button1确定添加.Name = "Button1确定添加"
        Me.Button1确定添加.Size = New System.Drawing.Size(148, 54)
        Me.Button1确定添加.TabIndex = 12
        Me.Button1确定添加.Text = "确定添加"
        Me.Button1确定添加.UseVisualStyleBackColor = True
        '
        'Button1重置表单
        '
        Me.Button1重置表单.BackgroundImage = Global.norrivan.My.Resources.Resources.按钮_黄
        Me.Button1重置表单.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1重置表单.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1重置表单.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1重置表单.Location = New System.Drawing.Point(297, 352)
        Me.Button1重置表单.Name = "Button1重置表单"
        Me.Button1重置表单.Size = New System.Drawing.Size(148, 54)
        Me.Button1重置表单.TabIndex = 13
        Me.Button1重置表单.Text = "重置表单"
        Me.Button1重置表单.UseVisualStyleBackColor = True
        '
        'PictureBox1选择供应商
        '
        Me.PictureBox1选择供应商.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1选择供应商.Image = Global.norrivan.My.Resources.Resources.单据_选择联系人
        Me.PictureBox1选择供应商.Location = New System.Drawing.Point(528, 23)
        Me.PictureBox1选择供应商.Name = "PictureBox1选择供应商"
        Me.PictureBox1选择供应商.Size = New System.Drawing.Size(25, 21)
        Me.PictureBox1选择供应商.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1选择供应商.TabIndex = 14
        Me.PictureBox1选择供应商.TabStop = False
        '
        'CheckBox1是否开票
        '
        Me.CheckBox1是否开票.AutoSize = True
        Me.CheckBox1是否开票.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.CheckBox1是否开票.Location = New System.Drawing.Point(100, 231)
        Me.CheckBox1是否开票.Name = "CheckBox1是否开票"
        Me.CheckBox1是否开票.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1是否开票.TabIndex = 15
        Me.CheckBox1是否开票.Text = "是否开票"
        Me.CheckBox1是否开票.UseVisualStyleBackColor = True
        '
        'Form2_发票记录_添加新记录
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.背景2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(650, 426)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2_发票记录_添加新记录"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加发票记录"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1选择供应商, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button1重置表单 As System.Windows.Forms.Button
    Friend WithEvents Button1确定添加 As System.Windows.Forms.Button
    Friend WithEvents TextBox1备注 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1开票金额 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1开票日期 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox1订货金额 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1订货日期 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox1供应商名称 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1选择供应商 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1是否开票 As System.Windows.Forms.CheckBox
End Class
