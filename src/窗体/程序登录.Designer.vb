<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 程序登录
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1用户名 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1密码 = New System.Windows.Forms.TextBox()
        Me.Button1登录 = New System.Windows.Forms.Button()
        Me.Button1取消 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "用户名："
        '
        'ComboBox1用户名
        '
        Me.ComboBox1用户名.Location = New System.Drawing.Point(90, 24)
        Me.ComboBox1用户名.Name = "ComboBox1用户名"
        Me.ComboBox1用户名.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox1用户名.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "密  码："
        '
        'TextBox1密码
        '
        Me.TextBox1密码.Location = New System.Drawing.Point(90, 58)
        Me.TextBox1密码.Name = "TextBox1密码"
        Me.TextBox1密码.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox1密码.Size = New System.Drawing.Size(160, 21)
        Me.TextBox1密码.TabIndex = 3
        '
        'Button1登录
        '
        Me.Button1登录.Location = New System.Drawing.Point(90, 96)
        Me.Button1登录.Name = "Button1登录"
        Me.Button1登录.Size = New System.Drawing.Size(75, 25)
        Me.Button1登录.TabIndex = 4
        Me.Button1登录.Text = "登录"
        Me.Button1登录.UseVisualStyleBackColor = True
        '
        'Button1取消
        '
        Me.Button1取消.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1取消.Location = New System.Drawing.Point(175, 96)
        Me.Button1取消.Name = "Button1取消"
        Me.Button1取消.Size = New System.Drawing.Size(75, 25)
        Me.Button1取消.TabIndex = 5
        Me.Button1取消.Text = "取消"
        Me.Button1取消.UseVisualStyleBackColor = True
        '
        '程序登录
        '
        Me.AcceptButton = Me.Button1登录
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button1取消
        Me.ClientSize = New System.Drawing.Size(290, 145)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox1用户名)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox1密码)
        Me.Controls.Add(Me.Button1登录)
        Me.Controls.Add(Me.Button1取消)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "程序登录"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "用户登录"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1用户名 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1密码 As System.Windows.Forms.TextBox
    Friend WithEvents Button1登录 As System.Windows.Forms.Button
    Friend WithEvents Button1取消 As System.Windows.Forms.Button
End Class
