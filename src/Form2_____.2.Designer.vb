<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_打印标签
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2_打印标签))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Button按数量份数打印 = New System.Windows.Forms.Button
        Me.Button页面设置 = New System.Windows.Forms.Button
        Me.Button1编辑模板 = New System.Windows.Forms.Button
        Me.Button1开始打印 = New System.Windows.Forms.Button
        Me.Button1打印预览 = New System.Windows.Forms.Button
        Me.Button1保存模板 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.AxGRDesigner1 = New AxgrdesLib.AxGRDesigner
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1055, 582)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(3, 523)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1049, 55)
        Me.Panel2.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = Global.norrivan.My.Resources.Resources.button_bg
        Me.Panel3.Controls.Add(Me.Button按数量份数打印)
        Me.Panel3.Controls.Add(Me.Button页面设置)
        Me.Panel3.Controls.Add(Me.Button1编辑模板)
        Me.Panel3.Controls.Add(Me.Button1开始打印)
        Me.Panel3.Controls.Add(Me.Button1打印预览)
        Me.Panel3.Controls.Add(Me.Button1保存模板)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1049, 52)
        Me.Panel3.TabIndex = 7
        '
        'Button按数量份数打印
        '
        Me.Button按数量份数打印.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button按数量份数打印.BackgroundImage = Global.norrivan.My.Resources.Resources.button_bg_01
        Me.Button按数量份数打印.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button按数量份数打印.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button按数量份数打印.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button按数量份数打印.Image = Global.norrivan.My.Resources.Resources.套打模板_005
        Me.Button按数量份数打印.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button按数量份数打印.Location = New System.Drawing.Point(752, 9)
        Me.Button按数量份数打印.Name = "Button按数量份数打印"
        Me.Button按数量份数打印.Size = New System.Drawing.Size(154, 42)
        Me.Button按数量份数打印.TabIndex = 40
        Me.Button按数量份数打印.Text = "按数量份数打印"
        Me.Button按数量份数打印.UseVisualStyleBackColor = True
        Me.Button按数量份数打印.Visible = False
        '
        'Button页面设置
        '
        Me.Button页面设置.BackColor = System.Drawing.Color.Blue
        Me.Button页面设置.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button页面设置.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button页面设置.Location = New System.Drawing.Point(931, 5)
        Me.Button页面设置.Name = "Button页面设置"
        Me.Button页面设置.Size = New System.Drawing.Size(113, 24)
        Me.Button页面设置.TabIndex = 39
        Me.Button页面设置.Text = "页面设置"
        Me.Button页面设置.UseVisualStyleBackColor = False
        '
        'Button1编辑模板
        '
        Me.Button1编辑模板.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1编辑模板.BackgroundImage = Global.norrivan.My.Resources.Resources.button_bg_02
        Me.Button1编辑模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1编辑模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1编辑模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1编辑模板.Image = Global.norrivan.My.Resources.Resources.编辑
        Me.Button1编辑模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1编辑模板.Location = New System.Drawing.Point(203, 9)
        Me.Button1编辑模板.Name = "Button1编辑模板"
        Me.Button1编辑模板.Size = New System.Drawing.Size(136, 42)
        Me.Button1编辑模板.TabIndex = 8
        Me.Button1编辑模板.Text = "编辑模板"
        Me.Button1编辑模板.UseVisualStyleBackColor = True
        '
        'Button1开始打印
        '
        Me.Button1开始打印.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1开始打印.BackgroundImage = Global.norrivan.My.Resources.Resources.button_bg_04
        Me.Button1开始打印.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始打印.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1开始打印.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1开始打印.Image = Global.norrivan.My.Resources.Resources.套打模板_005
        Me.Button1开始打印.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1开始打印.Location = New System.Drawing.Point(614, 9)
        Me.Button1开始打印.Name = "Button1开始打印"
        Me.Button1开始打印.Size = New System.Drawing.Size(136, 42)
        Me.Button1开始打印.TabIndex = 7
        Me.Button1开始打印.Text = "开始打印"
        Me.Button1开始打印.UseVisualStyleBackColor = True
        '
        'Button1打印预览
        '
        Me.Button1打印预览.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1打印预览.BackgroundImage = Global.norrivan.My.Resources.Resources.button_bg_04
        Me.Button1打印预览.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1打印预览.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1打印预览.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1打印预览.Image = Global.norrivan.My.Resources.Resources.左指
        Me.Button1打印预览.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1打印预览.Location = New System.Drawing.Point(477, 9)
        Me.Button1打印预览.Name = "Button1打印预览"
        Me.Button1打印预览.Size = New System.Drawing.Size(136, 42)
        Me.Button1打印预览.TabIndex = 6
        Me.Button1打印预览.Text = "打印预览"
        Me.Button1打印预览.UseVisualStyleBackColor = True
        '
        'Button1保存模板
        '
        Me.Button1保存模板.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1保存模板.BackgroundImage = Global.norrivan.My.Resources.Resources.button_bg_03
        Me.Button1保存模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1保存模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1保存模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1保存模板.Image = Global.norrivan.My.Resources.Resources.保存
        Me.Button1保存模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1保存模板.Location = New System.Drawing.Point(340, 9)
        Me.Button1保存模板.Name = "Button1保存模板"
        Me.Button1保存模板.Size = New System.Drawing.Size(136, 42)
        Me.Button1保存模板.TabIndex = 5
        Me.Button1保存模板.Text = "保存模板"
        Me.Button1保存模板.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Controls.Add(Me.AxGRDesigner1)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1052, 522)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(714, 495)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(332, 21)
        Me.Panel4.TabIndex = 4
        '
        'AxGRDesigner1
        '
        Me.AxGRDesigner1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxGRDesigner1.Enabled = True
        Me.AxGRDesigner1.Location = New System.Drawing.Point(6, 14)
        Me.AxGRDesigner1.Name = "AxGRDesigner1"
        Me.AxGRDesigner1.OcxState = CType(resources.GetObject("AxGRDesigner1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGRDesigner1.Size = New System.Drawing.Size(1040, 502)
        Me.AxGRDesigner1.TabIndex = 0
        '
        'Form2_打印标签
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1055, 582)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form2_打印标签"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "打印标签"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents AxGRDesigner1 As AxgrdesLib.AxGRDesigner
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button1编辑模板 As System.Windows.Forms.Button
    Friend WithEvents Button1开始打印 As System.Windows.Forms.Button
    Friend WithEvents Button1打印预览 As System.Windows.Forms.Button
    Friend WithEvents Button1保存模板 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Button页面设置 As System.Windows.Forms.Button
    Friend WithEvents Button按数量份数打印 As System.Windows.Forms.Button

End Class
