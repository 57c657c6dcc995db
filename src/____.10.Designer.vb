<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 状态窗口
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
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label122222 = New System.Windows.Forms.Label()
        Me.Label1状态 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Controls.Add(Me.Label122222)
        Me.Panel1.Controls.Add(Me.Label1状态)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(386, 137)
        Me.Panel1.TabIndex = 0
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(11, 111)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(365, 12)
        Me.ProgressBar1.TabIndex = 2
        '
        'Label122222
        '
        Me.Label122222.AutoSize = True
        Me.Label122222.ForeColor = System.Drawing.Color.White
        Me.Label122222.Location = New System.Drawing.Point(36, 68)
        Me.Label122222.Name = "Label122222"
        Me.Label122222.Size = New System.Drawing.Size(41, 12)
        Me.Label122222.TabIndex = 1
        Me.Label122222.Text = "label1"
        '
        'Label1状态
        '
        Me.Label1状态.AutoSize = True
        Me.Label1状态.ForeColor = System.Drawing.Color.White
        Me.Label1状态.Location = New System.Drawing.Point(36, 36)
        Me.Label1状态.Name = "Label1状态"
        Me.Label1状态.Size = New System.Drawing.Size(41, 12)
        Me.Label1状态.TabIndex = 0
        Me.Label1状态.Text = "label1"
        '
        '状态窗口
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.进度节点1
        Me.ClientSize = New System.Drawing.Size(386, 137)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "状态窗口"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "状态窗口"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1状态 As System.Windows.Forms.Label
    Friend WithEvents Label122222 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
