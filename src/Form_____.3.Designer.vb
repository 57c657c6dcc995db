Partial Class Form_利润分析
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label支出计算 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1自定义费用支出 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1自定义费用支出_序号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义费用支出_日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义费用支出_状态 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义费用支出_金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义费用支出_备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义费用支出_自定义费用ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1自定义费用收入 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1自定义费用收入_序号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义费用收入_日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义费用收入_状态 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义费用收入_金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义费用收入_备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义费用收入_自定义费用ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBox1同时使用自定义费用 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1自定义费用 As System.Windows.Forms.Button
    Friend WithEvents Button1打印 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button入库_上月 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox付款状态 As System.Windows.Forms.ComboBox
End Class
