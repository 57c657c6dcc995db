Partial Class 入库单
    Inherits System.Windows.Forms.Form

End Class
