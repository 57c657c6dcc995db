<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_标签页面设置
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox高度 = New System.Windows.Forms.TextBox
        Me.TextBox宽度 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox纸型 = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton纵向 = New System.Windows.Forms.RadioButton
        Me.RadioButton横向 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.RightMargin = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.BottomMargin = New System.Windows.Forms.TextBox
        Me.LeftMargin = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TopMargin = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button确定 = New System.Windows.Forms.Button
        Me.Button取消 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBox高度)
        Me.GroupBox1.Controls.Add(Me.TextBox宽度)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBox纸型)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(408, 119)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "纸张大小"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(172, 82)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "毫米"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(172, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "毫米"
        '
        'TextBox高度
        '
        Me.TextBox高度.Enabled = False
        Me.TextBox高度.Location = New System.Drawing.Point(64, 78)
        Me.TextBox高度.Name = "TextBox高度"
        Me.TextBox高度.Size = New System.Drawing.Size(100, 21)
        Me.TextBox高度.TabIndex = 3
        '
        'TextBox宽度
        '
        Me.TextBox宽度.Enabled = False
        Me.TextBox宽度.Location = New System.Drawing.Point(64, 51)
        Me.TextBox宽度.Name = "TextBox宽度"
        Me.TextBox宽度.Size = New System.Drawing.Size(100, 21)
        Me.TextBox宽度.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "高度："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "宽度："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "纸型："
        '
        'ComboBox纸型
        '
        Me.ComboBox纸型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox纸型.FormattingEnabled = True
        Me.ComboBox纸型.Items.AddRange(New Object() {"A3", "A4", "A5", "自定义"})
        Me.ComboBox纸型.Location = New System.Drawing.Point(64, 21)
        Me.ComboBox纸型.Name = "ComboBox纸型"
        Me.ComboBox纸型.Size = New System.Drawing.Size(233, 20)
        Me.ComboBox纸型.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton纵向)
        Me.GroupBox2.Controls.Add(Me.RadioButton横向)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 137)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(408, 48)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "方向"
        '
        'RadioButton纵向
        '
        Me.RadioButton纵向.AutoSize = True
        Me.RadioButton纵向.Location = New System.Drawing.Point(268, 23)
        Me.RadioButton纵向.Name = "RadioButton纵向"
        Me.RadioButton纵向.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton纵向.TabIndex = 2
        Me.RadioButton纵向.TabStop = True
        Me.RadioButton纵向.Text = "纵向"
        Me.RadioButton纵向.UseVisualStyleBackColor = True
        '
        'RadioButton横向
        '
        Me.RadioButton横向.AutoSize = True
        Me.RadioButton横向.Location = New System.Drawing.Point(45, 23)
        Me.RadioButton横向.Name = "RadioButton横向"
        Me.RadioButton横向.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton横向.TabIndex = 1
        Me.RadioButton横向.TabStop = True
        Me.RadioButton横向.Text = "横向"
        Me.RadioButton横向.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.RightMargin)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.BottomMargin)
        Me.GroupBox3.Controls.Add(Me.LeftMargin)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.TopMargin)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 191)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(408, 100)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "边距"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(362, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "毫米"
        '
        'RightMargin
        '
        Me.RightMargin.Location = New System.Drawing.Point(294, 63)
        Me.RightMargin.Name = "RightMargin"
        Me.RightMargin.Size = New System.Drawing.Size(63, 21)
        Me.RightMargin.TabIndex = 43
        Me.RightMargin.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(266, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "右："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(362, 30)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "毫米"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(110, 67)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "毫米"
        '
        'BottomMargin
        '
        Me.BottomMargin.Location = New System.Drawing.Point(42, 63)
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Size = New System.Drawing.Size(63, 21)
        Me.BottomMargin.TabIndex = 37
        Me.BottomMargin.Text = "0"
        '
        'LeftMargin
        '
        Me.LeftMargin.Location = New System.Drawing.Point(294, 26)
        Me.LeftMargin.Name = "LeftMargin"
        Me.LeftMargin.Size = New System.Drawing.Size(63, 21)
        Me.LeftMargin.TabIndex = 40
        Me.LeftMargin.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.Location = New System.Drawing.Point(266, 30)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "左："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "下："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(110, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "毫米"
        '
        'TopMargin
        '
        Me.TopMargin.Location = New System.Drawing.Point(42, 25)
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Size = New System.Drawing.Size(63, 21)
        Me.TopMargin.TabIndex = 34
        Me.TopMargin.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "上："
        '
        'Button确定
        '
        Me.Button确定.Image = My.Resources.Resources.More
        Me.Button确定.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button确定.Location = New System.Drawing.Point(99, 307)
        Me.Button确定.Name = "Button确定"
        Me.Button确定.Size = New System.Drawing.Size(114, 35)
        Me.Button确定.TabIndex = 4
        Me.Button确定.Text = "确认设置"
        Me.Button确定.UseVisualStyleBackColor = True
        '
        'Button取消
        '
        Me.Button取消.Image = My.Resources.Resources.删除
        Me.Button取消.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button取消.Location = New System.Drawing.Point(219, 307)
        Me.Button取消.Name = "Button取消"
        Me.Button取消.Size = New System.Drawing.Size(114, 35)
        Me.Button取消.TabIndex = 4
        Me.Button取消.Text = "取消设置"
        Me.Button取消.UseVisualStyleBackColor = True
        '
        'Form2_标签页面设置
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 354)
        Me.Controls.Add(Me.Button取消)
        Me.Controls.Add(Me.Button确定)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2_标签页面设置"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "标签页面设置"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox纸型 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox高度 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox宽度 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BottomMargin As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TopMargin As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents RightMargin As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LeftMargin As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button确定 As System.Windows.Forms.Button
    Friend WithEvents Button取消 As System.Windows.Forms.Button
    Friend WithEvents RadioButton纵向 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton横向 As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
