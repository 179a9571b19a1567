Partial Class frmGoodsInfo
    Inherits System.Windows.Forms.Form

End Class
