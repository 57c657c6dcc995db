<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_利润分析打印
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_利润分析打印))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1进货支出 = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.AxGRDesigner1进货支出 = New AxgrdesLib.AxGRDesigner
        Me.TabPage2自费支出 = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.AxGRDesigner1自费支出 = New AxgrdesLib.AxGRDesigner
        Me.TabPage3出货收入 = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.AxGRDesigner1出货收入 = New AxgrdesLib.AxGRDesigner
        Me.TabPage4自费收入 = New System.Windows.Forms.TabPage
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.AxGRDesigner1自费收入 = New AxgrdesLib.AxGRDesigner
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.CheckBox1打印自费收入 = New System.Windows.Forms.CheckBox
        Me.CheckBox1打印出货收入 = New System.Windows.Forms.CheckBox
        Me.CheckBox1打印自费支出 = New System.Windows.Forms.CheckBox
        Me.CheckBox1打印进货支出 = New System.Windows.Forms.CheckBox
        Me.Button1编辑模板 = New System.Windows.Forms.Button
        Me.Button1开始打印 = New System.Windows.Forms.Button
        Me.Button1打印预览 = New System.Windows.Forms.Button
        Me.Button1保存模板 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1进货支出.SuspendLayout()
        CType(Me.AxGRDesigner1进货支出, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2自费支出.SuspendLayout()
        CType(Me.AxGRDesigner1自费支出, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3出货收入.SuspendLayout()
        CType(Me.AxGRDesigner1出货收入, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4自费收入.SuspendLayout()
        CType(Me.AxGRDesigner1自费收入, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1进货支出)
        Me.TabControl1.Controls.Add(Me.TabPage2自费支出)
        Me.TabControl1.Controls.Add(Me.TabPage3出货收入)
        Me.TabControl1.Controls.Add(Me.TabPage4自费收入)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1001, 554)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1进货支出
        '
        Me.TabPage1进货支出.Controls.Add(Me.Panel3)
        Me.TabPage1进货支出.Controls.Add(Me.AxGRDesigner1进货支出)
        Me.TabPage1进货支出.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1进货支出.Name = "TabPage1进货支出"
        Me.TabPage1进货支出.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1进货支出.Size = New System.Drawing.Size(993, 528)
        Me.TabPage1进货支出.TabIndex = 0
        Me.TabPage1进货支出.Text = "进货支出"
        Me.TabPage1进货支出.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(712, 501)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(275, 21)
        Me.Panel3.TabIndex = 8
        '
        'AxGRDesigner1进货支出
        '
        Me.AxGRDesigner1进货支出.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxGRDesigner1进货支出.Enabled = True
        Me.AxGRDesigner1进货支出.Location = New System.Drawing.Point(3, 3)
        Me.AxGRDesigner1进货支出.Name = "AxGRDesigner1进货支出"
        Me.AxGRDesigner1进货支出.OcxState = CType(resources.GetObject("AxGRDesigner1进货支出.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGRDesigner1进货支出.Size = New System.Drawing.Size(987, 522)
        Me.AxGRDesigner1进货支出.TabIndex = 9
        '
        'TabPage2自费支出
        '
        Me.TabPage2自费支出.Controls.Add(Me.Panel4)
        Me.TabPage2自费支出.Controls.Add(Me.AxGRDesigner1自费支出)
        Me.TabPage2自费支出.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2自费支出.Name = "TabPage2自费支出"
        Me.TabPage2自费支出.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2自费支出.Size = New System.Drawing.Size(993, 528)
        Me.TabPage2自费支出.TabIndex = 1
        Me.TabPage2自费支出.Text = "自费支出"
        Me.TabPage2自费支出.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(712, 501)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(275, 21)
        Me.Panel4.TabIndex = 10
        '
        'AxGRDesigner1自费支出
        '
        Me.AxGRDesigner1自费支出.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxGRDesigner1自费支出.Enabled = True
        Me.AxGRDesigner1自费支出.Location = New System.Drawing.Point(3, 3)
        Me.AxGRDesigner1自费支出.Name = "AxGRDesigner1自费支出"
        Me.AxGRDesigner1自费支出.OcxState = CType(resources.GetObject("AxGRDesigner1自费支出.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGRDesigner1自费支出.Size = New System.Drawing.Size(987, 522)
        Me.AxGRDesigner1自费支出.TabIndex = 11
        '
        'TabPage3出货收入
        '
        Me.TabPage3出货收入.Controls.Add(Me.Panel5)
        Me.TabPage3出货收入.Controls.Add(Me.AxGRDesigner1出货收入)
        Me.TabPage3出货收入.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3出货收入.Name = "TabPage3出货收入"
        Me.TabPage3出货收入.Size = New System.Drawing.Size(993, 528)
        Me.TabPage3出货收入.TabIndex = 2
        Me.TabPage3出货收入.Text = "出货收入"
        Me.TabPage3出货收入.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel5.Location = New System.Drawing.Point(712, 501)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(275, 21)
        Me.Panel5.TabIndex = 10
        '
        'AxGRDesigner1出货收入
        '
        Me.AxGRDesigner1出货收入.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxGRDesigner1出货收入.Enabled = True
        Me.AxGRDesigner1出货收入.Location = New System.Drawing.Point(3, 3)
        Me.AxGRDesigner1出货收入.Name = "AxGRDesigner1出货收入"
        Me.AxGRDesigner1出货收入.OcxState = CType(resources.GetObject("AxGRDesigner1出货收入.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGRDesigner1出货收入.Size = New System.Drawing.Size(987, 522)
        Me.AxGRDesigner1出货收入.TabIndex = 11
        '
        'TabPage4自费收入
        '
        Me.TabPage4自费收入.Controls.Add(Me.Panel6)
        Me.TabPage4自费收入.Controls.Add(Me.AxGRDesigner1自费收入)
        Me.TabPage4自费收入.Location = New System.Drawing.Point(4, 4)
        Me.TabPage4自费收入.Name = "TabPage4自费收入"
        Me.TabPage4自费收入.Size = New System.Drawing.Size(993, 528)
        Me.TabPage4自费收入.TabIndex = 3
        Me.TabPage4自费收入.Text = "自费收入"
        Me.TabPage4自费收入.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel6.Location = New System.Drawing.Point(712, 501)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(275, 21)
        Me.Panel6.TabIndex = 10
        '
        'AxGRDesigner1自费收入
        '
        Me.AxGRDesigner1自费收入.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxGRDesigner1自费收入.Enabled = True
        Me.AxGRDesigner1自费收入.Location = New System.Drawing.Point(3, 3)
        Me.AxGRDesigner1自费收入.Name = "AxGRDesigner1自费收入"
        Me.AxGRDesigner1自费收入.OcxState = CType(resources.GetObject("AxGRDesigner1自费收入.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGRDesigner1自费收入.Size = New System.Drawing.Size(987, 522)
        Me.AxGRDesigner1自费收入.TabIndex = 11
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Location = New System.Drawing.Point(2, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1004, 554)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackgroundImage = Global.norrivan.My.Resources.Resources.背景
        Me.Panel2.Controls.Add(Me.CheckBox1打印自费收入)
        Me.Panel2.Controls.Add(Me.CheckBox1打印出货收入)
        Me.Panel2.Controls.Add(Me.CheckBox1打印自费支出)
        Me.Panel2.Controls.Add(Me.CheckBox1打印进货支出)
        Me.Panel2.Controls.Add(Me.Button1编辑模板)
        Me.Panel2.Controls.Add(Me.Button1开始打印)
        Me.Panel2.Controls.Add(Me.Button1打印预览)
        Me.Panel2.Controls.Add(Me.Button1保存模板)
        Me.Panel2.Location = New System.Drawing.Point(2, 561)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1004, 46)
        Me.Panel2.TabIndex = 2
        '
        'CheckBox1打印自费收入
        '
        Me.CheckBox1打印自费收入.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CheckBox1打印自费收入.AutoSize = True
        Me.CheckBox1打印自费收入.Location = New System.Drawing.Point(884, 25)
        Me.CheckBox1打印自费收入.Name = "CheckBox1打印自费收入"
        Me.CheckBox1打印自费收入.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1打印自费收入.TabIndex = 16
        Me.CheckBox1打印自费收入.Text = "打印自费收入"
        Me.CheckBox1打印自费收入.UseVisualStyleBackColor = True
        '
        'CheckBox1打印出货收入
        '
        Me.CheckBox1打印出货收入.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CheckBox1打印出货收入.AutoSize = True
        Me.CheckBox1打印出货收入.Location = New System.Drawing.Point(782, 25)
        Me.CheckBox1打印出货收入.Name = "CheckBox1打印出货收入"
        Me.CheckBox1打印出货收入.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1打印出货收入.TabIndex = 15
        Me.CheckBox1打印出货收入.Text = "打印出货收入"
        Me.CheckBox1打印出货收入.UseVisualStyleBackColor = True
        '
        'CheckBox1打印自费支出
        '
        Me.CheckBox1打印自费支出.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CheckBox1打印自费支出.AutoSize = True
        Me.CheckBox1打印自费支出.Location = New System.Drawing.Point(884, 3)
        Me.CheckBox1打印自费支出.Name = "CheckBox1打印自费支出"
        Me.CheckBox1打印自费支出.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1打印自费支出.TabIndex = 14
        Me.CheckBox1打印自费支出.Text = "打印自费支出"
        Me.CheckBox1打印自费支出.UseVisualStyleBackColor = True
        '
        'CheckBox1打印进货支出
        '
        Me.CheckBox1打印进货支出.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CheckBox1打印进货支出.AutoSize = True
        Me.CheckBox1打印进货支出.Location = New System.Drawing.Point(782, 3)
        Me.CheckBox1打印进货支出.Name = "CheckBox1打印进货支出"
        Me.CheckBox1打印进货支出.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1打印进货支出.TabIndex = 13
        Me.CheckBox1打印进货支出.Text = "打印进货支出"
        Me.CheckBox1打印进货支出.UseVisualStyleBackColor = True
        '
        'Button1编辑模板
        '
        Me.Button1编辑模板.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1编辑模板.BackgroundImage = Global.norrivan.My.Resources.Resources.button_bg
        Me.Button1编辑模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1编辑模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1编辑模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1编辑模板.Image = Global.norrivan.My.Resources.Resources._32
        Me.Button1编辑模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1编辑模板.Location = New System.Drawing.Point(229, 2)
        Me.Button1编辑模板.Name = "Button1编辑模板"
        Me.Button1编辑模板.Size = New System.Drawing.Size(136, 42)
        Me.Button1编辑模板.TabIndex = 12
        Me.Button1编辑模板.Text = "编辑模板"
        Me.Button1编辑模板.UseVisualStyleBackColor = True
        '
        'Button1开始打印
        '
        Me.Button1开始打印.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1开始打印.BackgroundImage = Global.norrivan.My.Resources.Resources.button
        Me.Button1开始打印.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始打印.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1开始打印.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1开始打印.Image = Global.norrivan.My.Resources.Resources.Untitled_1
        Me.Button1开始打印.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1开始打印.Location = New System.Drawing.Point(640, 2)
        Me.Button1开始打印.Name = "Button1开始打印"
        Me.Button1开始打印.Size = New System.Drawing.Size(136, 42)
        Me.Button1开始打印.TabIndex = 11
        Me.Button1开始打印.Text = "开始打印"
        Me.Button1开始打印.UseVisualStyleBackColor = True
        '
        'Button1打印预览
        '
        Me.Button1打印预览.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1打印预览.BackgroundImage = Global.norrivan.My.Resources.Resources.button
        Me.Button1打印预览.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1打印预览.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1打印预览.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1打印预览.Image = Global.norrivan.My.Resources.Resources._47
        Me.Button1打印预览.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1打印预览.Location = New System.Drawing.Point(503, 2)
        Me.Button1打印预览.Name = "Button1打印预览"
        Me.Button1打印预览.Size = New System.Drawing.Size(136, 42)
        Me.Button1打印预览.TabIndex = 10
        Me.Button1打印预览.Text = "打印预览"
        Me.Button1打印预览.UseVisualStyleBackColor = True
        '
        'Button1保存模板
        '
        Me.Button1保存模板.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1保存模板.BackgroundImage = Global.norrivan.My.Resources.Resources.button_bg1
        Me.Button1保存模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1保存模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1保存模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1保存模板.Image = Global.norrivan.My.Resources.Resources._181
        Me.Button1保存模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1保存模板.Location = New System.Drawing.Point(366, 2)
        Me.Button1保存模板.Name = "Button1保存模板"
        Me.Button1保存模板.Size = New System.Drawing.Size(136, 42)
        Me.Button1保存模板.TabIndex = 9
        Me.Button1保存模板.Text = "保存模板"
        Me.Button1保存模板.UseVisualStyleBackColor = True
        '
        'Form_利润分析打印
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 608)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form_利润分析打印"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "利润分析打印"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1进货支出.ResumeLayout(False)
        CType(Me.AxGRDesigner1进货支出, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2自费支出.ResumeLayout(False)
        CType(Me.AxGRDesigner1自费支出, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3出货收入.ResumeLayout(False)
        CType(Me.AxGRDesigner1出货收入, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4自费收入.ResumeLayout(False)
        CType(Me.AxGRDesigner1自费收入, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1进货支出 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2自费支出 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabPage3出货收入 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4自费收入 As System.Windows.Forms.TabPage
    Friend WithEvents Button1编辑模板 As System.Windows.Forms.Button
    Friend WithEvents Button1开始打印 As System.Windows.Forms.Button
    Friend WithEvents Button1打印预览 As System.Windows.Forms.Button
    Friend WithEvents Button1保存模板 As System.Windows.Forms.Button
    Friend WithEvents AxGRDesigner1进货支出 As AxgrdesLib.AxGRDesigner
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents AxGRDesigner1自费支出 As AxgrdesLib.AxGRDesigner
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents AxGRDesigner1出货收入 As AxgrdesLib.AxGRDesigner
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents AxGRDesigner1自费收入 As AxgrdesLib.AxGRDesigner
    Friend WithEvents CheckBox1打印自费收入 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1打印出货收入 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1打印自费支出 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1打印进货支出 As System.Windows.Forms.CheckBox
End Class
