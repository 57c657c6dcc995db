<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 程序升级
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1立即升级 = New System.Windows.Forms.Button()
        Me.Button1暂不升级 = New System.Windows.Forms.Button()
        Me.Button2转到网盘升级 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(416, 200)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "发现新版本"
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.TabIndex = 0
        '
        'Button1立即升级
        '
        Me.Button1立即升级.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1立即升级.Location = New System.Drawing.Point(110, 222)
        Me.Button1立即升级.Name = "Button1立即升级"
        Me.Button1立即升级.Size = New System.Drawing.Size(75, 25)
        Me.Button1立即升级.Text = "立即升级"
        Me.Button1立即升级.UseVisualStyleBackColor = True
        '
        'Button1暂不升级
        '
        Me.Button1暂不升级.Location = New System.Drawing.Point(191, 222)
        Me.Button1暂不升级.Name = "Button1暂不升级"
        Me.Button1暂不升级.Size = New System.Drawing.Size(75, 25)
        Me.Button1暂不升级.Text = "暂不升级"
        Me.Button1暂不升级.UseVisualStyleBackColor = True
        '
        'Button2转到网盘升级
        '
        Me.Button2转到网盘升级.Location = New System.Drawing.Point(272, 222)
        Me.Button2转到网盘升级.Name = "Button2转到网盘升级"
        Me.Button2转到网盘升级.Size = New System.Drawing.Size(100, 25)
        Me.Button2转到网盘升级.Text = "转到网盘升级"
        Me.Button2转到网盘升级.UseVisualStyleBackColor = True
        '
        '程序升级
        '
        Me.AcceptButton = Me.Button1立即升级
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 258)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1立即升级)
        Me.Controls.Add(Me.Button1暂不升级)
        Me.Controls.Add(Me.Button2转到网盘升级)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "程序升级"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "程序升级"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1立即升级 As System.Windows.Forms.Button
    Friend WithEvents Button1暂不升级 As System.Windows.Forms.Button
    Friend WithEvents Button2转到网盘升级 As System.Windows.Forms.Button
End Class
