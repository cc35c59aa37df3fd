Partial Class frmTab杭条件
    Inherits System.Windows.Forms.Form

    Friend WithEvents AeC_GRID土層 As WindowsApplication1.AEC_GRID
End Class
