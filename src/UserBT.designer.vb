<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserBT
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox1关闭标签 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        CType(Me.PictureBox1关闭标签, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1关闭标签
        '
        Me.PictureBox1关闭标签.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1关闭标签.Image = Global.norrivan.My.Resources.Resources.SVG_X1
        Me.PictureBox1关闭标签.Location = New System.Drawing.Point(93, 9)
        Me.PictureBox1关闭标签.Name = "PictureBox1关闭标签"
        Me.PictureBox1关闭标签.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox1关闭标签.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1关闭标签.TabIndex = 1
        Me.PictureBox1关闭标签.TabStop = False
        Me.PictureBox1关闭标签.Visible = False
        '
        'Button1
        '
        Me.Button1.BackgroundImage = Global.norrivan.My.Resources.Resources.SVG
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(111, 33)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'UserBT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PictureBox1关闭标签)
        Me.Controls.Add(Me.Button1)
        Me.Name = "UserBT"
        Me.Size = New System.Drawing.Size(111, 33)
        CType(Me.PictureBox1关闭标签, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1关闭标签 As System.Windows.Forms.PictureBox

End Class
