<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_打印入库单2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2_打印入库单2))
        Me.AxGRDesigner1 = New AxgrdesLib.AxGRDesigner
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1编辑模板 = New System.Windows.Forms.Button
        Me.Button1开始打印 = New System.Windows.Forms.Button
        Me.Button1打印预览 = New System.Windows.Forms.Button
        Me.Button1保存模板 = New System.Windows.Forms.Button
        Me.Panel档 = New System.Windows.Forms.Panel
        Me.Button1系统调用参数 = New System.Windows.Forms.Button
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'AxGRDesigner1
        '
        Me.AxGRDesigner1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxGRDesigner1.Enabled = True
        Me.AxGRDesigner1.Location = New System.Drawing.Point(0, 0)
        Me.AxGRDesigner1.Name = "AxGRDesigner1"
        Me.AxGRDesigner1.OcxState = CType(resources.GetObject("AxGRDesigner1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGRDesigner1.Size = New System.Drawing.Size(1054, 531)
        Me.AxGRDesigner1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(723, 508)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(332, 21)
        Me.Panel2.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackgroundImage = My.Resources.Resources.back
        Me.Panel1.Controls.Add(Me.Button1系统调用参数)
        Me.Panel1.Controls.Add(Me.Button1编辑模板)
        Me.Panel1.Controls.Add(Me.Button1开始打印)
        Me.Panel1.Controls.Add(Me.Button1打印预览)
        Me.Panel1.Controls.Add(Me.Button1保存模板)
        Me.Panel1.Location = New System.Drawing.Point(0, 534)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1054, 50)
        Me.Panel1.TabIndex = 6
        '
        'Button1编辑模板
        '
        Me.Button1编辑模板.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1编辑模板.BackgroundImage = My.Resources.Resources.button1
        Me.Button1编辑模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1编辑模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1编辑模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1编辑模板.Image = My.Resources.Resources._editor
        Me.Button1编辑模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1编辑模板.Location = New System.Drawing.Point(254, 3)
        Me.Button1编辑模板.Name = "Button1编辑模板"
        Me.Button1编辑模板.Size = New System.Drawing.Size(136, 42)
        Me.Button1编辑模板.TabIndex = 8
        Me.Button1编辑模板.Text = "显示模板编辑器"
        Me.Button1编辑模板.UseVisualStyleBackColor = True
        '
        'Button1开始打印
        '
        Me.Button1开始打印.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1开始打印.BackgroundImage = My.Resources.Resources.button
        Me.Button1开始打印.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始打印.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1开始打印.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1开始打印.Image = My.Resources.Resources.print
        Me.Button1开始打印.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1开始打印.Location = New System.Drawing.Point(665, 3)
        Me.Button1开始打印.Name = "Button1开始打印"
        Me.Button1开始打印.Size = New System.Drawing.Size(136, 42)
        Me.Button1开始打印.TabIndex = 7
        Me.Button1开始打印.Text = "开始(装订)打印"
        Me.Button1开始打印.UseVisualStyleBackColor = True
        '
        'Button1打印预览
        '
        Me.Button1打印预览.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1打印预览.BackgroundImage = My.Resources.Resources.button
        Me.Button1打印预览.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1打印预览.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1打印预览.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1打印预览.Image = My.Resources.Resources.Printer_32x32
        Me.Button1打印预览.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1打印预览.Location = New System.Drawing.Point(528, 3)
        Me.Button1打印预览.Name = "Button1打印预览"
        Me.Button1打印预览.Size = New System.Drawing.Size(136, 42)
        Me.Button1打印预览.TabIndex = 6
        Me.Button1打印预览.Text = "打印预览"
        Me.Button1打印预览.UseVisualStyleBackColor = True
        '
        'Button1保存模板
        '
        Me.Button1保存模板.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1保存模板.BackgroundImage = My.Resources.Resources.button2
        Me.Button1保存模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1保存模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1保存模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1保存模板.Image = My.Resources.Resources.Save_16x16
        Me.Button1保存模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1保存模板.Location = New System.Drawing.Point(391, 3)
        Me.Button1保存模板.Name = "Button1保存模板"
        Me.Button1保存模板.Size = New System.Drawing.Size(136, 42)
        Me.Button1保存模板.TabIndex = 5
        Me.Button1保存模板.Text = "保存模板报表"
        Me.Button1保存模板.UseVisualStyleBackColor = True
        '
        'Panel档
        '
        Me.Panel档.BackColor = System.Drawing.Color.White
        Me.Panel档.Location = New System.Drawing.Point(422, 246)
        Me.Panel档.Name = "Panel档"
        Me.Panel档.Size = New System.Drawing.Size(200, 29)
        Me.Panel档.TabIndex = 7
        '
        'Button1系统调用参数
        '
        Me.Button1系统调用参数.Location = New System.Drawing.Point(3, 3)
        Me.Button1系统调用参数.Name = "Button1系统调用参数"
        Me.Button1系统调用参数.Size = New System.Drawing.Size(94, 23)
        Me.Button1系统调用参数.TabIndex = 9
        Me.Button1系统调用参数.Text = "系统调用参数"
        Me.Button1系统调用参数.UseVisualStyleBackColor = True
        '
        'Form2_打印入库单2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1055, 582)
        Me.Controls.Add(Me.Panel档)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.AxGRDesigner1)
        Me.Name = "Form2_打印入库单2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "打印入库单"
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AxGRDesigner1 As AxgrdesLib.AxGRDesigner
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1编辑模板 As System.Windows.Forms.Button
    Friend WithEvents Button1开始打印 As System.Windows.Forms.Button
    Friend WithEvents Button1打印预览 As System.Windows.Forms.Button
    Friend WithEvents Button1保存模板 As System.Windows.Forms.Button
    Friend WithEvents Panel档 As System.Windows.Forms.Panel
    Friend WithEvents Button1系统调用参数 As System.Windows.Forms.Button
End Class
