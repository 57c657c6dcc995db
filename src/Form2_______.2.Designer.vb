<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_即将过期商品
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2_即将过期商品))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1产品名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1过期时间 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1商品ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button1到商品中心查看 = New System.Windows.Forms.Button
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1产品名称, Me.Column1过期时间, Me.Column1商品ID})
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(560, 320)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1产品名称
        '
        Me.Column1产品名称.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1产品名称.HeaderText = "商品名称"
        Me.Column1产品名称.Name = "Column1产品名称"
        Me.Column1产品名称.ReadOnly = True
        '
        'Column1过期时间
        '
        Me.Column1过期时间.HeaderText = "过期时间"
        Me.Column1过期时间.MinimumWidth = 180
        Me.Column1过期时间.Name = "Column1过期时间"
        Me.Column1过期时间.ReadOnly = True
        Me.Column1过期时间.Width = 180
        '
        'Column1商品ID
        '
        Me.Column1商品ID.HeaderText = "商品ID"
        Me.Column1商品ID.MinimumWidth = 80
        Me.Column1商品ID.Name = "Column1商品ID"
        Me.Column1商品ID.ReadOnly = True
        Me.Column1商品ID.Width = 80
        '
        'Button1到商品中心查看
        '
        Me.Button1到商品中心查看.BackgroundImage = Global.norrivan.My.Resources.Resources.button1_Skin
        Me.Button1到商品中心查看.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1到商品中心查看.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1到商品中心查看.ForeColor = System.Drawing.Color.White
        Me.Button1到商品中心查看.Image = Global.norrivan.My.Resources.Resources.Search
        Me.Button1到商品中心查看.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1到商品中心查看.Location = New System.Drawing.Point(193, 325)
        Me.Button1到商品中心查看.Name = "Button1到商品中心查看"
        Me.Button1到商品中心查看.Size = New System.Drawing.Size(174, 50)
        Me.Button1到商品中心查看.TabIndex = 1
        Me.Button1到商品中心查看.Text = "到商品库查看"
        Me.Button1到商品中心查看.UseVisualStyleBackColor = True
        '
        'Form2_即将过期商品
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.form1
        Me.ClientSize = New System.Drawing.Size(560, 376)
        Me.Controls.Add(Me.Button1到商品中心查看)
        Me.Controls.Add(Me.DataGridView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2_即将过期商品"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "即将过期商品"
        Me.TopMost = True
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1产品名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1过期时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1商品ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1到商品中心查看 As System.Windows.Forms.Button
End Class
