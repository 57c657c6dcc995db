<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_更新主机IP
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
        Me.TextBox1主机IP = New System.Windows.Forms.TextBox()
        Me.Button1确定 = New System.Windows.Forms.Button()
        Me.Button1取消 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "主机IP："
        '
        'TextBox1主机IP
        '
        Me.TextBox1主机IP.Location = New System.Drawing.Point(80, 20)
        Me.TextBox1主机IP.Name = "TextBox1主机IP"
        Me.TextBox1主机IP.Size = New System.Drawing.Size(180, 21)
        Me.TextBox1主机IP.TabIndex = 0
        '
        'Button1确定
        '
        Me.Button1确定.Location = New System.Drawing.Point(104, 56)
        Me.Button1确定.Name = "Button1确定"
        Me.Button1确定.Size = New System.Drawing.Size(75, 25)
        Me.Button1确定.Text = "确定"
        Me.Button1确定.UseVisualStyleBackColor = True
        '
        'Button1取消
        '
        Me.Button1取消.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1取消.Location = New System.Drawing.Point(185, 56)
        Me.Button1取消.Name = "Button1取消"
        Me.Button1取消.Size = New System.Drawing.Size(75, 25)
        Me.Button1取消.Text = "取消"
        Me.Button1取消.UseVisualStyleBackColor = True
        '
        'Form2_更新主机IP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(280, 95)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2_更新主机IP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "更新主机IP"
        Me.AcceptButton = Me.Button1确定
        Me.CancelButton = Me.Button1取消
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1主机IP)
        Me.Controls.Add(Me.Button1确定)
        Me.Controls.Add(Me.Button1取消)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1主机IP As System.Windows.Forms.TextBox
    Friend WithEvents Button1确定 As System.Windows.Forms.Button
    Friend WithEvents Button1取消 As System.Windows.Forms.Button
End Class
