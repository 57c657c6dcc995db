<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_打印出入库客户方式2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2_打印出入库客户方式2))
        Me.AxGRDesigner1 = New AxgrdesLib.AxGRDesigner()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1编辑模板 = New System.Windows.Forms.Button()
        Me.Button1开始打印 = New System.Windows.Forms.Button()
        Me.Button1打印预览 = New System.Windows.Forms.Button()
        Me.Button1保存模板 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'AxGRDesigner1
        '
        Me.AxGRDesigner1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxGRDesigner1.Enabled = True
        Me.AxGRDesigner1.Location = New System.Drawing.Point(0, 0)
        Me.AxGRDesigner1.Name = "AxGRDesigner1"
        Me.AxGRDesigner1.OcxState = CType(resources.GetObject("AxGRDesigner1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGRDesigner1.Size = New System.Drawing.Size(939, 456)
        Me.AxGRDesigner1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Button1编辑模板)
        Me.Panel1.Controls.Add(Me.Button1开始打印)
        Me.Panel1.Controls.Add(Me.Button1打印预览)
        Me.Panel1.Controls.Add(Me.Button1保存模板)
        Me.Panel1.Location = New System.Drawing.Point(0, 462)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(939, 50)
        Me.Panel1.TabIndex = 8
        '
        'Button1编辑模板
        '
        Me.Button1编辑模板.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1编辑模板.BackgroundImage = Global.norrivan.My.Resources.Resources.V06a_蓝色带浅边
        Me.Button1编辑模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1编辑模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1编辑模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1编辑模板.Image = Global.norrivan.My.Resources.Resources.编辑
        Me.Button1编辑模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1编辑模板.Location = New System.Drawing.Point(196, 3)
        Me.Button1编辑模板.Name = "Button1编辑模板"
        Me.Button1编辑模板.Size = New System.Drawing.Size(136, 42)
        Me.Button1编辑模板.TabIndex = 8
        Me.Button1编辑模板.Text = "编辑模板"
        Me.Button1编辑模板.UseVisualStyleBackColor = True
        '
        'Button1开始打印
        '
        Me.Button1开始打印.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1开始打印.BackgroundImage = Global.norrivan.My.Resources.Resources.V08
        Me.Button1开始打印.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始打印.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1开始打印.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1开始打印.Image = Global.norrivan.My.Resources.Resources.print__2_
        Me.Button1开始打印.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1开始打印.Location = New System.Drawing.Point(607, 3)
        Me.Button1开始打印.Name = "Button1开始打印"
        Me.Button1开始打印.Size = New System.Drawing.Size(136, 42)
        Me.Button1开始打印.TabIndex = 7
        Me.Button1开始打印.Text = "开始打印"
        Me.Button1开始打印.UseVisualStyleBackColor = True
        '
        'Button1打印预览
        '
        Me.Button1打印预览.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1打印预览.BackgroundImage = Global.norrivan.My.Resources.Resources.V08
        Me.Button1打印预览.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1打印预览.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1打印预览.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1打印预览.Image = Global.norrivan.My.Resources.Resources.sum__1_
        Me.Button1打印预览.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1打印预览.Location = New System.Drawing.Point(470, 3)
        Me.Button1打印预览.Name = "Button1打印预览"
        Me.Button1打印预览.Size = New System.Drawing.Size(136, 42)
        Me.Button1打印预览.TabIndex = 6
        Me.Button1打印预览.Text = "配置版面"
        Me.Button1打印预览.UseVisualStyleBackColor = True
        '
        'Button1保存模板
        '
        Me.Button1保存模板.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1保存模板.BackgroundImage = Global.norrivan.My.Resources.Resources.V06b_蓝色
        Me.Button1保存模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1保存模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1保存模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1保存模板.Image = Global.norrivan.My.Resources.Resources.save
        Me.Button1保存模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1保存模板.Location = New System.Drawing.Point(333, 3)
        Me.Button1保存模板.Name = "Button1保存模板"
        Me.Button1保存模板.Size = New System.Drawing.Size(136, 42)
        Me.Button1保存模板.TabIndex = 5
        Me.Button1保存模板.Text = "保存模板"
        Me.Button1保存模板.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(664, 435)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(275, 21)
        Me.Panel2.TabIndex = 7
        '
        'Form2_打印出入库客户方式2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 508)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.AxGRDesigner1)
        Me.Name = "Form2_打印出入库客户方式2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "自定义打印版面"
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AxGRDesigner1 As AxgrdesLib.AxGRDesigner
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1编辑模板 As System.Windows.Forms.Button
    Friend WithEvents Button1开始打印 As System.Windows.Forms.Button
    Friend WithEvents Button1打印预览 As System.Windows.Forms.Button
    Friend WithEvents Button1保存模板 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
