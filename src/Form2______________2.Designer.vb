<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_出入库客户方式付加详细数据2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2_出入库客户方式付加详细数据2))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1编辑模板 = New System.Windows.Forms.Button()
        Me.Button1开始打印 = New System.Windows.Forms.Button()
        Me.Button1保存模板 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.AxGRDesigner1 = New AxgrdesLib.AxGRDesigner()
        Me.cmbExportType = New System.Windows.Forms.ComboBox()
        Me.Panel1.SuspendLayout()
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.cmbExportType)
        Me.Panel1.Controls.Add(Me.Button1编辑模板)
        Me.Panel1.Controls.Add(Me.Button1开始打印)
        Me.Panel1.Controls.Add(Me.Button1保存模板)
        Me.Panel1.Location = New System.Drawing.Point(-1, 473)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1046, 50)
        Me.Panel1.TabIndex = 11
        '
        'Button1编辑模板
        '
        Me.Button1编辑模板.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1编辑模板.BackgroundImage = Global.norrivan.My.Resources.Resources._4
        Me.Button1编辑模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1编辑模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1编辑模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1编辑模板.Image = Global.norrivan.My.Resources.Resources._9
        Me.Button1编辑模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1编辑模板.Location = New System.Drawing.Point(316, 3)
        Me.Button1编辑模板.Name = "Button1编辑模板"
        Me.Button1编辑模板.Size = New System.Drawing.Size(136, 42)
        Me.Button1编辑模板.TabIndex = 8
        Me.Button1编辑模板.Text = "3.编辑模板"
        Me.Button1编辑模板.UseVisualStyleBackColor = True
        '
        'Button1开始打印
        '
        Me.Button1开始打印.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1开始打印.BackgroundImage = Global.norrivan.My.Resources.Resources._4
        Me.Button1开始打印.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始打印.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1开始打印.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1开始打印.Image = Global.norrivan.My.Resources.Resources._19
        Me.Button1开始打印.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1开始打印.Location = New System.Drawing.Point(594, 3)
        Me.Button1开始打印.Name = "Button1开始打印"
        Me.Button1开始打印.Size = New System.Drawing.Size(136, 42)
        Me.Button1开始打印.TabIndex = 7
        Me.Button1开始打印.Text = "5.导出数据"
        Me.Button1开始打印.UseVisualStyleBackColor = True
        '
        'Button1保存模板
        '
        Me.Button1保存模板.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1保存模板.BackgroundImage = Global.norrivan.My.Resources.Resources._4
        Me.Button1保存模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1保存模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1保存模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1保存模板.Image = Global.norrivan.My.Resources.Resources._23
        Me.Button1保存模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1保存模板.Location = New System.Drawing.Point(455, 3)
        Me.Button1保存模板.Name = "Button1保存模板"
        Me.Button1保存模板.Size = New System.Drawing.Size(136, 42)
        Me.Button1保存模板.TabIndex = 5
        Me.Button1保存模板.Text = "4.保存模板"
        Me.Button1保存模板.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(767, 447)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(275, 21)
        Me.Panel2.TabIndex = 10
        '
        'AxGRDesigner1
        '
        Me.AxGRDesigner1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxGRDesigner1.Enabled = True
        Me.AxGRDesigner1.Location = New System.Drawing.Point(-1, 0)
        Me.AxGRDesigner1.Name = "AxGRDesigner1"
        Me.AxGRDesigner1.OcxState = CType(resources.GetObject("AxGRDesigner1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGRDesigner1.Size = New System.Drawing.Size(1046, 470)
        Me.AxGRDesigner1.TabIndex = 9
        '
        'cmbExportType
        '
        Me.cmbExportType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExportType.Location = New System.Drawing.Point(736, 16)
        Me.cmbExportType.Name = "cmbExportType"
        Me.cmbExportType.Size = New System.Drawing.Size(104, 20)
        Me.cmbExportType.TabIndex = 14
        Me.cmbExportType.Visible = False
        '
        'Form2_出入库客户方式付加详细数据2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1045, 521)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.AxGRDesigner1)
        Me.Name = "Form2_出入库客户方式付加详细数据2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "出入库客户方式付加详细数据"
        Me.Panel1.ResumeLayout(False)
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1编辑模板 As System.Windows.Forms.Button
    Friend WithEvents Button1开始打印 As System.Windows.Forms.Button
    Friend WithEvents Button1保存模板 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents AxGRDesigner1 As AxgrdesLib.AxGRDesigner
    Friend WithEvents cmbExportType As System.Windows.Forms.ComboBox
End Class
