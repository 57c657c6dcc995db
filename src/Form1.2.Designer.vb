Partial Class Form1
    Inherits System.Windows.Forms.Form


    Friend WithEvents Button1库存报警 As System.Windows.Forms.Button
    Friend WithEvents Panel1库存报警 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1库存报警 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2分类 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1分类id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1分类名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1库存报警查找条件 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1库存报警分类 As System.Windows.Forms.ComboBox
    Friend WithEvents Button2库存报警开始查找 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1报警入库 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 入库ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1导航背景 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1导航动态蝴蝶 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1导航标题 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label单又好 As System.Windows.Forms.Label
    Friend WithEvents Label简 As System.Windows.Forms.Label
    Friend WithEvents Labele用 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton1库存盘点 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage1库存盘点 As System.Windows.Forms.TabPage
    Friend WithEvents Button1库存盘点 As System.Windows.Forms.Button
    Friend WithEvents Panel2库存盘点 As System.Windows.Forms.Panel
    Friend WithEvents Panel2库存盘点DGV As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1库存盘点 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1本周盘点 As System.Windows.Forms.Button
    Friend WithEvents Button1本月盘点 As System.Windows.Forms.Button
    Friend WithEvents Button1本季盘点 As System.Windows.Forms.Button
    Friend WithEvents Button1本年盘点 As System.Windows.Forms.Button
    Friend WithEvents TextBox1盘点商品名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1开始盘点搜索 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1盘点分类 As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePicker1盘点开始时间 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1盘点结束时间 As System.Windows.Forms.DateTimePicker
End Class
