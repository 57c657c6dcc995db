<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_自定义出入单备注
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
        Me.Label名称1 = New System.Windows.Forms.Label()
        Me.TextBox1备注1名称 = New System.Windows.Forms.TextBox()
        Me.Label宽度1 = New System.Windows.Forms.Label()
        Me.TextBox1备注1宽度 = New System.Windows.Forms.TextBox()
        Me.Label名称2 = New System.Windows.Forms.Label()
        Me.TextBox1备注2名称 = New System.Windows.Forms.TextBox()
        Me.Label宽度2 = New System.Windows.Forms.Label()
        Me.TextBox1备注2宽度 = New System.Windows.Forms.TextBox()
        Me.Label名称3 = New System.Windows.Forms.Label()
        Me.TextBox1备注3名称 = New System.Windows.Forms.TextBox()
        Me.Label宽度3 = New System.Windows.Forms.Label()
        Me.TextBox1备注3宽度 = New System.Windows.Forms.TextBox()
        Me.Label名称4 = New System.Windows.Forms.Label()
        Me.TextBox1备注4名称 = New System.Windows.Forms.TextBox()
        Me.Label宽度4 = New System.Windows.Forms.Label()
        Me.TextBox1备注4宽度 = New System.Windows.Forms.TextBox()
        Me.Label名称5 = New System.Windows.Forms.Label()
        Me.TextBox1备注5名称 = New System.Windows.Forms.TextBox()
        Me.Label宽度5 = New System.Windows.Forms.Label()
        Me.TextBox1备注5宽度 = New System.Windows.Forms.TextBox()
        Me.Label名称6 = New System.Windows.Forms.Label()
        Me.TextBox1备注6名称 = New System.Windows.Forms.TextBox()
        Me.Label宽度6 = New System.Windows.Forms.Label()
        Me.TextBox1备注6宽度 = New System.Windows.Forms.TextBox()
        Me.Button1保存 = New System.Windows.Forms.Button()
        Me.Button1关闭 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label名称1
        '
        Me.Label名称1.AutoSize = True
        Me.Label名称1.Location = New System.Drawing.Point(15, 24)
        Me.Label名称1.Name = "Label名称1"
        Me.Label名称1.Text = "备注1名称："
        '
        'TextBox1备注1名称
        '
        Me.TextBox1备注1名称.Location = New System.Drawing.Point(95, 20)
        Me.TextBox1备注1名称.Name = "TextBox1备注1名称"
        Me.TextBox1备注1名称.Size = New System.Drawing.Size(140, 21)
        Me.TextBox1备注1名称.TabIndex = 0
        '
        'Label宽度1
        '
        Me.Label宽度1.AutoSize = True
        Me.Label宽度1.Location = New System.Drawing.Point(250, 24)
        Me.Label宽度1.Name = "Label宽度1"
        Me.Label宽度1.Text = "宽度："
        '
        'TextBox1备注1宽度
        '
        Me.TextBox1备注1宽度.Location = New System.Drawing.Point(292, 20)
        Me.TextBox1备注1宽度.Name = "TextBox1备注1宽度"
        Me.TextBox1备注1宽度.Size = New System.Drawing.Size(60, 21)
        Me.TextBox1备注1宽度.TabIndex = 1
        '
        'Label名称2
        '
        Me.Label名称2.AutoSize = True
        Me.Label名称2.Location = New System.Drawing.Point(15, 56)
        Me.Label名称2.Name = "Label名称2"
        Me.Label名称2.Text = "备注2名称："
        '
        'TextBox1备注2名称
        '
        Me.TextBox1备注2名称.Location = New System.Drawing.Point(95, 52)
        Me.TextBox1备注2名称.Name = "TextBox1备注2名称"
        Me.TextBox1备注2名称.Size = New System.Drawing.Size(140, 21)
        Me.TextBox1备注2名称.TabIndex = 2
        '
        'Label宽度2
        '
        Me.Label宽度2.AutoSize = True
        Me.Label宽度2.Location = New System.Drawing.Point(250, 56)
        Me.Label宽度2.Name = "Label宽度2"
        Me.Label宽度2.Text = "宽度："
        '
        'TextBox1备注2宽度
        '
        Me.TextBox1备注2宽度.Location = New System.Drawing.Point(292, 52)
        Me.TextBox1备注2宽度.Name = "TextBox1备注2宽度"
        Me.TextBox1备注2宽度.Size = New System.Drawing.Size(60, 21)
        Me.TextBox1备注2宽度.TabIndex = 3
        '
        'Label名称3
        '
        Me.Label名称3.AutoSize = True
        Me.Label名称3.Location = New System.Drawing.Point(15, 88)
        Me.Label名称3.Name = "Label名称3"
        Me.Label名称3.Text = "备注3名称："
        '
        'TextBox1备注3名称
        '
        Me.TextBox1备注3名称.Location = New System.Drawing.Point(95, 84)
        Me.TextBox1备注3名称.Name = "TextBox1备注3名称"
        Me.TextBox1备注3名称.Size = New System.Drawing.Size(140, 21)
        Me.TextBox1备注3名称.TabIndex = 4
        '
        'Label宽度3
        '
        Me.Label宽度3.AutoSize = True
        Me.Label宽度3.Location = New System.Drawing.Point(250, 88)
        Me.Label宽度3.Name = "Label宽度3"
        Me.Label宽度3.Text = "宽度："
        '
        'TextBox1备注3宽度
        '
        Me.TextBox1备注3宽度.Location = New System.Drawing.Point(292, 84)
        Me.TextBox1备注3宽度.Name = "TextBox1备注3宽度"
        Me.TextBox1备注3宽度.Size = New System.Drawing.Size(60, 21)
        Me.TextBox1备注3宽度.TabIndex = 5
        '
        'Label名称4
        '
        Me.Label名称4.AutoSize = True
        Me.Label名称4.Location = New System.Drawing.Point(15, 120)
        Me.Label名称4.Name = "Label名称4"
        Me.Label名称4.Text = "备注4名称："
        '
        'TextBox1备注4名称
        '
        Me.TextBox1备注4名称.Location = New System.Drawing.Point(95, 116)
        Me.TextBox1备注4名称.Name = "TextBox1备注4名称"
        Me.TextBox1备注4名称.Size = New System.Drawing.Size(140, 21)
        Me.TextBox1备注4名称.TabIndex = 6
        '
        'Label宽度4
        '
        Me.Label宽度4.AutoSize = True
        Me.Label宽度4.Location = New System.Drawing.Point(250, 120)
        Me.Label宽度4.Name = "Label宽度4"
        Me.Label宽度4.Text = "宽度："
        '
        'TextBox1备注4宽度
        '
        Me.TextBox1备注4宽度.Location = New System.Drawing.Point(292, 116)
        Me.TextBox1备注4宽度.Name = "TextBox1备注4宽度"
        Me.TextBox1备注4宽度.Size = New System.Drawing.Size(60, 21)
        Me.TextBox1备注4宽度.TabIndex = 7
        '
        'Label名称5
        '
        Me.Label名称5.AutoSize = True
        Me.Label名称5.Location = New System.Drawing.Point(15, 152)
        Me.Label名称5.Name = "Label名称5"
        Me.Label名称5.Text = "备注5名称："
        '
        'TextBox1备注5名称
        '
        Me.TextBox1备注5名称.Location = New System.Drawing.Point(95, 148)
        Me.TextBox1备注5名称.Name = "TextBox1备注5名称"
        Me.TextBox1备注5名称.Size = New System.Drawing.Size(140, 21)
        Me.TextBox1备注5名称.TabIndex = 8
        '
        'Label宽度5
        '
        Me.Label宽度5.AutoSize = True
        Me.Label宽度5.Location = New System.Drawing.Point(250, 152)
        Me.Label宽度5.Name = "Label宽度5"
        Me.Label宽度5.Text = "宽度："
        '
        'TextBox1备注5宽度
        '
        Me.TextBox1备注5宽度.Location = New System.Drawing.Point(292, 148)
        Me.TextBox1备注5宽度.Name = "TextBox1备注5宽度"
        Me.TextBox1备注5宽度.Size = New System.Drawing.Size(60, 21)
        Me.TextBox1备注5宽度.TabIndex = 9
        '
        'Label名称6
        '
        Me.Label名称6.AutoSize = True
        Me.Label名称6.Location = New System.Drawing.Point(15, 184)
        Me.Label名称6.Name = "Label名称6"
        Me.Label名称6.Text = "备注6名称："
        '
        'TextBox1备注6名称
        '
        Me.TextBox1备注6名称.Location = New System.Drawing.Point(95, 180)
        Me.TextBox1备注6名称.Name = "TextBox1备注6名称"
        Me.TextBox1备注6名称.Size = New System.Drawing.Size(140, 21)
        Me.TextBox1备注6名称.TabIndex = 10
        '
        'Label宽度6
        '
        Me.Label宽度6.AutoSize = True
        Me.Label宽度6.Location = New System.Drawing.Point(250, 184)
        Me.Label宽度6.Name = "Label宽度6"
        Me.Label宽度6.Text = "宽度："
        '
        'TextBox1备注6宽度
        '
        Me.TextBox1备注6宽度.Location = New System.Drawing.Point(292, 180)
        Me.TextBox1备注6宽度.Name = "TextBox1备注6宽度"
        Me.TextBox1备注6宽度.Size = New System.Drawing.Size(60, 21)
        Me.TextBox1备注6宽度.TabIndex = 11
        '
        'Button1保存
        '
        Me.Button1保存.Location = New System.Drawing.Point(196, 215)
        Me.Button1保存.Name = "Button1保存"
        Me.Button1保存.Size = New System.Drawing.Size(75, 25)
        Me.Button1保存.TabIndex = 12
        Me.Button1保存.Text = "保存"
        Me.Button1保存.UseVisualStyleBackColor = True
        '
        'Button1关闭
        '
        Me.Button1关闭.Location = New System.Drawing.Point(277, 215)
        Me.Button1关闭.Name = "Button1关闭"
        Me.Button1关闭.Size = New System.Drawing.Size(75, 25)
        Me.Button1关闭.TabIndex = 13
        Me.Button1关闭.Text = "关闭"
        Me.Button1关闭.UseVisualStyleBackColor = True
        '
        'Form2_自定义出入单备注
        '
        Me.AcceptButton = Me.Button1保存
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(370, 252)
        Me.Controls.Add(Me.Label名称1)
        Me.Controls.Add(Me.TextBox1备注1名称)
        Me.Controls.Add(Me.Label宽度1)
        Me.Controls.Add(Me.TextBox1备注1宽度)
        Me.Controls.Add(Me.Label名称2)
        Me.Controls.Add(Me.TextBox1备注2名称)
        Me.Controls.Add(Me.Label宽度2)
        Me.Controls.Add(Me.TextBox1备注2宽度)
        Me.Controls.Add(Me.Label名称3)
        Me.Controls.Add(Me.TextBox1备注3名称)
        Me.Controls.Add(Me.Label宽度3)
        Me.Controls.Add(Me.TextBox1备注3宽度)
        Me.Controls.Add(Me.Label名称4)
        Me.Controls.Add(Me.TextBox1备注4名称)
        Me.Controls.Add(Me.Label宽度4)
        Me.Controls.Add(Me.TextBox1备注4宽度)
        Me.Controls.Add(Me.Label名称5)
        Me.Controls.Add(Me.TextBox1备注5名称)
        Me.Controls.Add(Me.Label宽度5)
        Me.Controls.Add(Me.TextBox1备注5宽度)
        Me.Controls.Add(Me.Label名称6)
        Me.Controls.Add(Me.TextBox1备注6名称)
        Me.Controls.Add(Me.Label宽度6)
        Me.Controls.Add(Me.TextBox1备注6宽度)
        Me.Controls.Add(Me.Button1保存)
        Me.Controls.Add(Me.Button1关闭)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2_自定义出入单备注"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "自定义备注"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label名称1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注1名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label宽度1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注1宽度 As System.Windows.Forms.TextBox
    Friend WithEvents Label名称2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注2名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label宽度2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注2宽度 As System.Windows.Forms.TextBox
    Friend WithEvents Label名称3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注3名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label宽度3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注3宽度 As System.Windows.Forms.TextBox
    Friend WithEvents Label名称4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注4名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label宽度4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注4宽度 As System.Windows.Forms.TextBox
    Friend WithEvents Label名称5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注5名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label宽度5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注5宽度 As System.Windows.Forms.TextBox
    Friend WithEvents Label名称6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注6名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label宽度6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注6宽度 As System.Windows.Forms.TextBox
    Friend WithEvents Button1保存 As System.Windows.Forms.Button
    Friend WithEvents Button1关闭 As System.Windows.Forms.Button
End Class
