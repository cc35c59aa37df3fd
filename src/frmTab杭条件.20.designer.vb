Partial Class frmTab杭条件
    Inherits System.Windows.Forms.Form

End Class
