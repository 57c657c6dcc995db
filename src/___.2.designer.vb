Partial Class 入库单
    Inherits System.Windows.Forms.Form

    Friend WithEvents Timer2 As Timer
End Class
