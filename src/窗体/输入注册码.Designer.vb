<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 输入注册码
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
        Me.TextBox1机器码 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1注册码 = New System.Windows.Forms.TextBox()
        Me.Button1确定 = New System.Windows.Forms.Button()
        Me.Button1取消 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "机器码："
        '
        'TextBox1机器码
        '
        Me.TextBox1机器码.Location = New System.Drawing.Point(80, 20)
        Me.TextBox1机器码.Name = "TextBox1机器码"
        Me.TextBox1机器码.ReadOnly = True
        Me.TextBox1机器码.Size = New System.Drawing.Size(300, 21)
        Me.TextBox1机器码.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "注册码："
        '
        'TextBox1注册码
        '
        Me.TextBox1注册码.Location = New System.Drawing.Point(80, 54)
        Me.TextBox1注册码.Name = "TextBox1注册码"
        Me.TextBox1注册码.Size = New System.Drawing.Size(300, 21)
        Me.TextBox1注册码.TabIndex = 1
        '
        'Button1确定
        '
        Me.Button1确定.Location = New System.Drawing.Point(224, 92)
        Me.Button1确定.Name = "Button1确定"
        Me.Button1确定.Size = New System.Drawing.Size(75, 25)
        Me.Button1确定.Text = "确定"
        Me.Button1确定.UseVisualStyleBackColor = True
        '
        'Button1取消
        '
        Me.Button1取消.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1取消.Location = New System.Drawing.Point(305, 92)
        Me.Button1取消.Name = "Button1取消"
        Me.Button1取消.Size = New System.Drawing.Size(75, 25)
        Me.Button1取消.Text = "取消"
        Me.Button1取消.UseVisualStyleBackColor = True
        '
        '输入注册码
        '
        Me.AcceptButton = Me.Button1确定
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button1取消
        Me.ClientSize = New System.Drawing.Size(400, 130)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1机器码)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox1注册码)
        Me.Controls.Add(Me.Button1确定)
        Me.Controls.Add(Me.Button1取消)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "输入注册码"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "输入注册码"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1机器码 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1注册码 As System.Windows.Forms.TextBox
    Friend WithEvents Button1确定 As System.Windows.Forms.Button
    Friend WithEvents Button1取消 As System.Windows.Forms.Button
End Class
