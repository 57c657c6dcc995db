<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_出入库客户方式付加详细数据
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2_出入库客户方式付加详细数据))
        Me.Button1编辑设计模板 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmbExportType = New System.Windows.Forms.ComboBox
        Me.Button1开始导出 = New System.Windows.Forms.Button
        Me.AxGRPrintViewer1 = New AxgrproLib.AxGRPrintViewer
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        CType(Me.AxGRPrintViewer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1编辑设计模板
        '
        Me.Button1编辑设计模板.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1编辑设计模板.BackgroundImage = Global.norrivan.My.Resources.Resources.百纳格基调_58_
        Me.Button1编辑设计模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1编辑设计模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1编辑设计模板.ForeColor = System.Drawing.Color.White
        Me.Button1编辑设计模板.Location = New System.Drawing.Point(924, 2)
        Me.Button1编辑设计模板.Name = "Button1编辑设计模板"
        Me.Button1编辑设计模板.Size = New System.Drawing.Size(119, 29)
        Me.Button1编辑设计模板.TabIndex = 6
        Me.Button1编辑设计模板.Text = "编辑设计模板"
        Me.Button1编辑设计模板.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackgroundImage = Global.norrivan.My.Resources.Resources.deep_blue_panel
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmbExportType)
        Me.Panel1.Controls.Add(Me.Button1开始导出)
        Me.Panel1.Location = New System.Drawing.Point(1, 476)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1043, 46)
        Me.Panel1.TabIndex = 5
        '
        'cmbExportType
        '
        Me.cmbExportType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExportType.Location = New System.Drawing.Point(635, 13)
        Me.cmbExportType.Name = "cmbExportType"
        Me.cmbExportType.Size = New System.Drawing.Size(104, 20)
        Me.cmbExportType.TabIndex = 13
        Me.cmbExportType.Visible = False
        '
        'Button1开始导出
        '
        Me.Button1开始导出.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1开始导出.BackgroundImage = Global.norrivan.My.Resources.Resources.take_off_button
        Me.Button1开始导出.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始导出.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1开始导出.ForeColor = System.Drawing.Color.White
        Me.Button1开始导出.Image = Global.norrivan.My.Resources.Resources.excel_icon
        Me.Button1开始导出.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1开始导出.Location = New System.Drawing.Point(445, 1)
        Me.Button1开始导出.Name = "Button1开始导出"
        Me.Button1开始导出.Size = New System.Drawing.Size(153, 43)
        Me.Button1开始导出.TabIndex = 0
        Me.Button1开始导出.Text = "开始导出"
        Me.Button1开始导出.UseVisualStyleBackColor = True
        '
        'AxGRPrintViewer1
        '
        Me.AxGRPrintViewer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxGRPrintViewer1.Enabled = True
        Me.AxGRPrintViewer1.Location = New System.Drawing.Point(1, -1)
        Me.AxGRPrintViewer1.Name = "AxGRPrintViewer1"
        Me.AxGRPrintViewer1.OcxState = CType(resources.GetObject("AxGRPrintViewer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGRPrintViewer1.Size = New System.Drawing.Size(1043, 481)
        Me.AxGRPrintViewer1.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(11, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(359, 16)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "信息收藏复合客户资料  数据库正常  采用  UTF-16LE  编码通信"
        '
        'Form2_出入库客户方式付加详细数据
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1045, 521)
        Me.Controls.Add(Me.Button1编辑设计模板)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.AxGRPrintViewer1)
        Me.Name = "Form2_出入库客户方式付加详细数据"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form4出入库客户方式付加详细数据"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.AxGRPrintViewer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1编辑设计模板 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1开始导出 As System.Windows.Forms.Button
    Friend WithEvents AxGRPrintViewer1 As AxgrproLib.AxGRPrintViewer
    Friend WithEvents cmbExportType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
