Partial Class frmTab支持力
    Inherits System.Windows.Forms.Form

End Class
