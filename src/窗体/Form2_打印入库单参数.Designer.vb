<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_打印入库单参数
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
        Me.TextBox1参数 = New System.Windows.Forms.TextBox()
        Me.Button1关闭 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "打印模板中可以使用的系统参数（参数名）："
        '
        'TextBox1参数
        '
        Me.TextBox1参数.Location = New System.Drawing.Point(12, 32)
        Me.TextBox1参数.Multiline = True
        Me.TextBox1参数.Name = "TextBox1参数"
        Me.TextBox1参数.ReadOnly = True
        Me.TextBox1参数.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1参数.Size = New System.Drawing.Size(296, 300)
        Me.TextBox1参数.TabIndex = 0
        Me.TextBox1参数.Text = "供应商" & vbCrLf & "供货单位" & vbCrLf & "购货单位" & vbCrLf & "客户名称" & vbCrLf & "日期" & vbCrLf & "单据号" & vbCrLf & "订单编号" & vbCrLf & "仓管员" & vbCrLf & "进料人" & vbCrLf & "合同编号" & vbCrLf & "项目名称" & vbCrLf & "送货数量" & vbCrLf & "总额" & vbCrLf & "付款状态" & vbCrLf & "备注" & vbCrLf & "备注1" & vbCrLf & "备注2" & vbCrLf & "备注3" & vbCrLf & "备注4" & vbCrLf & "备注5" & vbCrLf & "备注6" & vbCrLf & "应收总额" & vbCrLf & "付款金额" & vbCrLf & "付款方式" & vbCrLf & "送货地址" & vbCrLf & "密码" & vbCrLf & "开户行" & vbCrLf & "收款单号" & vbCrLf & "收款账号" & vbCrLf & "邮编" & vbCrLf & "传真"
        '
        'Button1关闭
        '
        Me.Button1关闭.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1关闭.Location = New System.Drawing.Point(233, 342)
        Me.Button1关闭.Name = "Button1关闭"
        Me.Button1关闭.Size = New System.Drawing.Size(75, 25)
        Me.Button1关闭.Text = "关闭"
        Me.Button1关闭.UseVisualStyleBackColor = True
        '
        'Form2_打印入库单参数
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 380)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2_打印入库单参数"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "系统调用参数"
        Me.CancelButton = Me.Button1关闭
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1参数)
        Me.Controls.Add(Me.Button1关闭)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1参数 As System.Windows.Forms.TextBox
    Friend WithEvents Button1关闭 As System.Windows.Forms.Button
End Class
