<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_打印出入库客户方式
    Inherits System.Windows.Forms.Form

    'Form1 重写 Dispose，以清理组件列表。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2_打印出入库客户方式))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1开始打印 = New System.Windows.Forms.Button
        Me.Button1编辑设计模板 = New System.Windows.Forms.Button
        Me.AxGRPrintViewer1 = New AxgrproLib.AxGRPrintViewer
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        CType(Me.AxGRPrintViewer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackgroundImage = Global.norrivan.My.Resources.Resources.样式_任务栏按钮_标准_正常
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Button1开始打印)
        Me.Panel1.Location = New System.Drawing.Point(1, 477)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1043, 46)
        Me.Panel1.TabIndex = 2
        '
        'Button1开始打印
        '
        Me.Button1开始打印.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1开始打印.BackgroundImage = Global.norrivan.My.Resources.Resources.样式_任务栏按钮_标准_正常
        Me.Button1开始打印.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始打印.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1开始打印.ForeColor = System.Drawing.Color.White
        Me.Button1开始打印.Image = Global.norrivan.My.Resources.Resources.qh_打印
        Me.Button1开始打印.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1开始打印.Location = New System.Drawing.Point(445, 1)
        Me.Button1开始打印.Name = "Button1开始打印"
        Me.Button1开始打印.Size = New System.Drawing.Size(153, 43)
        Me.Button1开始打印.TabIndex = 0
        Me.Button1开始打印.Text = "打印(&A)"
        Me.Button1开始打印.UseVisualStyleBackColor = True
        '
        'Button1编辑设计模板
        '
        Me.Button1编辑设计模板.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1编辑设计模板.BackgroundImage = Global.norrivan.My.Resources.Resources.样式_任务栏按钮_标准_正常
        Me.Button1编辑设计模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1编辑设计模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1编辑设计模板.ForeColor = System.Drawing.Color.White
        Me.Button1编辑设计模板.Location = New System.Drawing.Point(924, 3)
        Me.Button1编辑设计模板.Name = "Button1编辑设计模板"
        Me.Button1编辑设计模板.Size = New System.Drawing.Size(119, 29)
        Me.Button1编辑设计模板.TabIndex = 3
        Me.Button1编辑设计模板.Text = "编辑设计模板"
        Me.Button1编辑设计模板.UseVisualStyleBackColor = True
        '
        'AxGRPrintViewer1
        '
        Me.AxGRPrintViewer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxGRPrintViewer1.Enabled = True
        Me.AxGRPrintViewer1.Location = New System.Drawing.Point(1, 0)
        Me.AxGRPrintViewer1.Name = "AxGRPrintViewer1"
        Me.AxGRPrintViewer1.OcxState = CType(resources.GetObject("AxGRPrintViewer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGRPrintViewer1.Size = New System.Drawing.Size(1043, 481)
        Me.AxGRPrintViewer1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(673, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(359, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "温馨提示：请确保电脑已安装打印机并且打印机接通电源！"
        '
        'Form2_打印出入库客户方式
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1045, 521)
        Me.Controls.Add(Me.Button1编辑设计模板)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.AxGRPrintViewer1)
        Me.Name = "Form2_打印出入库客户方式"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "打印出入库单"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.AxGRPrintViewer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AxGRPrintViewer1 As AxgrproLib.AxGRPrintViewer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1开始打印 As System.Windows.Forms.Button
    Friend WithEvents Button1编辑设计模板 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
